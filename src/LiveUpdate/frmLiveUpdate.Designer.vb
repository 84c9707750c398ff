Namespace LiveUpdate
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmLiveUpdate
    Inherits System.Windows.Forms.Form

    'Form 重写 Dispose，以清理组件列表。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Windows 窗体设计器所必需的
    Private components As System.ComponentModel.IContainer

    '注意: 以下过程是 Windows 窗体设计器所必需的
    '可以使用 Windows 窗体设计器修改它。  
    '不要使用代码编辑器修改它。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmLiveUpdate))
        Me.AdvancedWizard1 = New ScbSoftware.Windows.Forms.AdvancedWizard()
        Me.WPCheckServer = New ScbSoftware.Windows.Forms.WizardPage()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.llWebsite = New System.Windows.Forms.LinkLabel()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.picConSer = New System.Windows.Forms.PictureBox()
        Me.lblConnectTip = New System.Windows.Forms.Label()
        Me.WPNewVersionInfo = New ScbSoftware.Windows.Forms.WizardPage()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.livUpdateFile = New System.Windows.Forms.ListView()
        Me.CHName = New System.Windows.Forms.ColumnHeader()
        Me.CHSize = New System.Windows.Forms.ColumnHeader()
        Me.CHVersion = New System.Windows.Forms.ColumnHeader()
        Me.WPDownload = New ScbSoftware.Windows.Forms.WizardPage()
        Me.PictureBox3 = New System.Windows.Forms.PictureBox()
        Me.PicDownload = New System.Windows.Forms.PictureBox()
        Me.PBTotal = New System.Windows.Forms.ProgressBar()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.lblTotalStatus = New System.Windows.Forms.Label()
        Me.lblCurrentState = New System.Windows.Forms.Label()
        Me.PBCurrent = New System.Windows.Forms.ProgressBar()
        Me.NotifyIcon1 = New System.Windows.Forms.NotifyIcon(Me.components)
        Me.CHTargetPath = New System.Windows.Forms.ColumnHeader()
        Me.CHComReg = New System.Windows.Forms.ColumnHeader()
        Me.AdvancedWizard1.SuspendLayout()
        Me.WPCheckServer.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picConSer, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.WPNewVersionInfo.SuspendLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.WPDownload.SuspendLayout()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicDownload, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'AdvancedWizard1
        '
        Me.AdvancedWizard1.AutoValidate = System.Windows.Forms.AutoValidate.EnableAllowFocusChange
        Me.AdvancedWizard1.BackButtonEnabled = True
        Me.AdvancedWizard1.BackButtonText = "< Back"
        Me.AdvancedWizard1.ButtonLayout = ScbSoftware.Windows.Forms.ButtonLayoutKind.[Default]
        Me.AdvancedWizard1.CancelButtonText = "&Cancel"
        Me.AdvancedWizard1.Controls.Add(Me.WPNewVersionInfo)
        Me.AdvancedWizard1.Controls.Add(Me.WPCheckServer)
        Me.AdvancedWizard1.Controls.Add(Me.WPDownload)
        Me.AdvancedWizard1.CurrentPageIsFinishPage = False
        Me.AdvancedWizard1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.AdvancedWizard1.FinishButton = False
        Me.AdvancedWizard1.FinishButtonEnabled = True
        Me.AdvancedWizard1.FinishButtonText = "&Finish"
        Me.AdvancedWizard1.FlatStyle = System.Windows.Forms.FlatStyle.Standard
        Me.AdvancedWizard1.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(134, Byte))
        Me.AdvancedWizard1.HelpButton = True
        Me.AdvancedWizard1.HelpButtonText = "Options"
        Me.AdvancedWizard1.Location = New System.Drawing.Point(0, 0)
        Me.AdvancedWizard1.Margin = New System.Windows.Forms.Padding(2, 5, 2, 5)
        Me.AdvancedWizard1.Name = "AdvancedWizard1"
        Me.AdvancedWizard1.NextButtonEnabled = True
        Me.AdvancedWizard1.NextButtonText = "Next >"
        Me.AdvancedWizard1.ProcessKeys = False
        Me.AdvancedWizard1.Size = New System.Drawing.Size(472, 291)
        Me.AdvancedWizard1.TabIndex = 13
        Me.AdvancedWizard1.WizardPages.Add(Me.WPCheckServer)
        Me.AdvancedWizard1.WizardPages.Add(Me.WPNewVersionInfo)
        Me.AdvancedWizard1.WizardPages.Add(Me.WPDownload)
        '
        'WPCheckServer
        '
        Me.WPCheckServer.BackColor = System.Drawing.SystemColors.Window
        Me.WPCheckServer.Controls.Add(Me.Label2)
        Me.WPCheckServer.Controls.Add(Me.llWebsite)
        Me.WPCheckServer.Controls.Add(Me.Label3)
        Me.WPCheckServer.Controls.Add(Me.PictureBox1)
        Me.WPCheckServer.Controls.Add(Me.Label1)
        Me.WPCheckServer.Controls.Add(Me.picConSer)
        Me.WPCheckServer.Controls.Add(Me.lblConnectTip)
        Me.WPCheckServer.Dock = System.Windows.Forms.DockStyle.Fill
        Me.WPCheckServer.Header = False
        Me.WPCheckServer.HeaderBackgroundColor = System.Drawing.Color.White
        Me.WPCheckServer.HeaderFont = New System.Drawing.Font("Segoe UI", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel)
        Me.WPCheckServer.HeaderImage = CType(resources.GetObject("WPCheckServer.HeaderImage"), System.Drawing.Image)
        Me.WPCheckServer.HeaderImageVisible = True
        Me.WPCheckServer.HeaderTitle = "Welcome to Advanced Wizard"
        Me.WPCheckServer.Location = New System.Drawing.Point(0, 0)
        Me.WPCheckServer.Margin = New System.Windows.Forms.Padding(2, 5, 2, 5)
        Me.WPCheckServer.Name = "WPCheckServer"
        Me.WPCheckServer.PreviousPage = 0
        Me.WPCheckServer.Size = New System.Drawing.Size(472, 251)
        Me.WPCheckServer.SubTitle = "Your page description goes here"
        Me.WPCheckServer.SubTitleFont = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.WPCheckServer.TabIndex = 0
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(155, 53)
        Me.Label2.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(183, 15)
        Me.Label2.TabIndex = 7
        Me.Label2.Text = "Check for updates at our website."
        '
        'llWebsite
        '
        Me.llWebsite.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.llWebsite.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.llWebsite.Location = New System.Drawing.Point(157, 133)
        Me.llWebsite.Name = "llWebsite"
        Me.llWebsite.Size = New System.Drawing.Size(295, 21)
        Me.llWebsite.TabIndex = 11
        Me.llWebsite.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(155, 77)
        Me.Label3.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(306, 51)
        Me.Label3.TabIndex = 10
        Me.Label3.Text = "Note: If you are having problems with Vista Manager,  you may want to download an" & _
            "d re-install the entire program from our website."
        '
        'PictureBox1
        '
        Me.PictureBox1.Dock = System.Windows.Forms.DockStyle.Left
        Me.PictureBox1.Location = New System.Drawing.Point(0, 0)
        Me.PictureBox1.Margin = New System.Windows.Forms.Padding(2, 5, 2, 5)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(137, 251)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox1.TabIndex = 2
        Me.PictureBox1.TabStop = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Segoe UI", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(149, 17)
        Me.Label1.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(160, 19)
        Me.Label1.TabIndex = 6
        Me.Label1.Text = "Check the Update Files"
        '
        'picConSer
        '
        Me.picConSer.Image = CType(resources.GetObject("picConSer.Image"), System.Drawing.Image)
        Me.picConSer.Location = New System.Drawing.Point(286, 166)
        Me.picConSer.Margin = New System.Windows.Forms.Padding(2, 5, 2, 5)
        Me.picConSer.Name = "picConSer"
        Me.picConSer.Size = New System.Drawing.Size(34, 34)
        Me.picConSer.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picConSer.TabIndex = 8
        Me.picConSer.TabStop = False
        Me.picConSer.Visible = False
        '
        'lblConnectTip
        '
        Me.lblConnectTip.AutoSize = True
        Me.lblConnectTip.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.lblConnectTip.Location = New System.Drawing.Point(144, 220)
        Me.lblConnectTip.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lblConnectTip.Name = "lblConnectTip"
        Me.lblConnectTip.Size = New System.Drawing.Size(318, 15)
        Me.lblConnectTip.TabIndex = 9
        Me.lblConnectTip.Text = "Checking for any updates.  This may take several minutes..."
        Me.lblConnectTip.Visible = False
        '
        'WPNewVersionInfo
        '
        Me.WPNewVersionInfo.BackColor = System.Drawing.SystemColors.Window
        Me.WPNewVersionInfo.Controls.Add(Me.PictureBox2)
        Me.WPNewVersionInfo.Controls.Add(Me.Label4)
        Me.WPNewVersionInfo.Controls.Add(Me.livUpdateFile)
        Me.WPNewVersionInfo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.WPNewVersionInfo.Header = False
        Me.WPNewVersionInfo.HeaderBackgroundColor = System.Drawing.Color.White
        Me.WPNewVersionInfo.HeaderFont = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel)
        Me.WPNewVersionInfo.HeaderImage = CType(resources.GetObject("WPNewVersionInfo.HeaderImage"), System.Drawing.Image)
        Me.WPNewVersionInfo.HeaderImageVisible = True
        Me.WPNewVersionInfo.HeaderTitle = "Welcome to Advanced Wizard"
        Me.WPNewVersionInfo.Location = New System.Drawing.Point(0, 0)
        Me.WPNewVersionInfo.Margin = New System.Windows.Forms.Padding(2, 5, 2, 5)
        Me.WPNewVersionInfo.Name = "WPNewVersionInfo"
        Me.WPNewVersionInfo.PreviousPage = 0
        Me.WPNewVersionInfo.Size = New System.Drawing.Size(472, 251)
        Me.WPNewVersionInfo.SubTitle = "Your page description goes here"
        Me.WPNewVersionInfo.SubTitleFont = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.WPNewVersionInfo.TabIndex = 1
        '
        'PictureBox2
        '
        Me.PictureBox2.Dock = System.Windows.Forms.DockStyle.Left
        Me.PictureBox2.Location = New System.Drawing.Point(0, 0)
        Me.PictureBox2.Margin = New System.Windows.Forms.Padding(2, 5, 2, 5)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(137, 251)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox2.TabIndex = 2
        Me.PictureBox2.TabStop = False
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Segoe UI", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel, CType(134, Byte))
        Me.Label4.Location = New System.Drawing.Point(157, 17)
        Me.Label4.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(119, 19)
        Me.Label4.TabIndex = 10
        Me.Label4.Text = "The Update Files"
        '
        'livUpdateFile
        '
        Me.livUpdateFile.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.CHName, Me.CHSize, Me.CHVersion, Me.CHTargetPath, Me.CHComReg})
        Me.livUpdateFile.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.livUpdateFile.Location = New System.Drawing.Point(144, 41)
        Me.livUpdateFile.Margin = New System.Windows.Forms.Padding(3, 5, 3, 5)
        Me.livUpdateFile.Name = "livUpdateFile"
        Me.livUpdateFile.Size = New System.Drawing.Size(318, 200)
        Me.livUpdateFile.TabIndex = 17
        Me.livUpdateFile.UseCompatibleStateImageBehavior = False
        Me.livUpdateFile.View = System.Windows.Forms.View.Details
        '
        'CHName
        '
        Me.CHName.Text = "File Name"
        Me.CHName.Width = 145
        '
        'CHSize
        '
        Me.CHSize.Text = "Size(Byte)"
        Me.CHSize.Width = 89
        '
        'CHVersion
        '
        Me.CHVersion.Text = "Version"
        Me.CHVersion.Width = 56
        '
        'WPDownload
        '
        Me.WPDownload.BackColor = System.Drawing.SystemColors.Window
        Me.WPDownload.Controls.Add(Me.PictureBox3)
        Me.WPDownload.Controls.Add(Me.PicDownload)
        Me.WPDownload.Controls.Add(Me.PBTotal)
        Me.WPDownload.Controls.Add(Me.Label7)
        Me.WPDownload.Controls.Add(Me.lblTotalStatus)
        Me.WPDownload.Controls.Add(Me.lblCurrentState)
        Me.WPDownload.Controls.Add(Me.PBCurrent)
        Me.WPDownload.Dock = System.Windows.Forms.DockStyle.Fill
        Me.WPDownload.Header = False
        Me.WPDownload.HeaderBackgroundColor = System.Drawing.Color.White
        Me.WPDownload.HeaderFont = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel)
        Me.WPDownload.HeaderImage = CType(resources.GetObject("WPDownload.HeaderImage"), System.Drawing.Image)
        Me.WPDownload.HeaderImageVisible = True
        Me.WPDownload.HeaderTitle = "Welcome to Advanced Wizard"
        Me.WPDownload.Location = New System.Drawing.Point(0, 0)
        Me.WPDownload.Margin = New System.Windows.Forms.Padding(2, 5, 2, 5)
        Me.WPDownload.Name = "WPDownload"
        Me.WPDownload.PreviousPage = 0
        Me.WPDownload.Size = New System.Drawing.Size(472, 251)
        Me.WPDownload.SubTitle = "Your page description goes here"
        Me.WPDownload.SubTitleFont = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.WPDownload.TabIndex = 3
        '
        'PictureBox3
        '
        Me.PictureBox3.Dock = System.Windows.Forms.DockStyle.Left
        Me.PictureBox3.Location = New System.Drawing.Point(0, 0)
        Me.PictureBox3.Margin = New System.Windows.Forms.Padding(2, 5, 2, 5)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(137, 251)
        Me.PictureBox3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox3.TabIndex = 4
        Me.PictureBox3.TabStop = False
        '
        'PicDownload
        '
        Me.PicDownload.Image = CType(resources.GetObject("PicDownload.Image"), System.Drawing.Image)
        Me.PicDownload.Location = New System.Drawing.Point(164, 50)
        Me.PicDownload.Margin = New System.Windows.Forms.Padding(2, 5, 2, 5)
        Me.PicDownload.Name = "PicDownload"
        Me.PicDownload.Size = New System.Drawing.Size(272, 40)
        Me.PicDownload.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PicDownload.TabIndex = 24
        Me.PicDownload.TabStop = False
        '
        'PBTotal
        '
        Me.PBTotal.Location = New System.Drawing.Point(158, 182)
        Me.PBTotal.Margin = New System.Windows.Forms.Padding(2, 5, 2, 5)
        Me.PBTotal.Name = "PBTotal"
        Me.PBTotal.Size = New System.Drawing.Size(294, 16)
        Me.PBTotal.TabIndex = 26
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Segoe UI", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel, CType(134, Byte))
        Me.Label7.Location = New System.Drawing.Point(160, 13)
        Me.Label7.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(184, 19)
        Me.Label7.TabIndex = 13
        Me.Label7.Text = "Downloading Update Files"
        '
        'lblTotalStatus
        '
        Me.lblTotalStatus.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.lblTotalStatus.Location = New System.Drawing.Point(158, 205)
        Me.lblTotalStatus.Name = "lblTotalStatus"
        Me.lblTotalStatus.Size = New System.Drawing.Size(294, 15)
        Me.lblTotalStatus.TabIndex = 27
        Me.lblTotalStatus.Text = "Total Progress"
        Me.lblTotalStatus.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblCurrentState
        '
        Me.lblCurrentState.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.lblCurrentState.Location = New System.Drawing.Point(158, 113)
        Me.lblCurrentState.Margin = New System.Windows.Forms.Padding(12, 0, 2, 0)
        Me.lblCurrentState.Name = "lblCurrentState"
        Me.lblCurrentState.Size = New System.Drawing.Size(294, 15)
        Me.lblCurrentState.TabIndex = 8
        Me.lblCurrentState.Text = "Downloading"
        Me.lblCurrentState.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PBCurrent
        '
        Me.PBCurrent.Location = New System.Drawing.Point(158, 133)
        Me.PBCurrent.Margin = New System.Windows.Forms.Padding(2, 5, 2, 5)
        Me.PBCurrent.Name = "PBCurrent"
        Me.PBCurrent.Size = New System.Drawing.Size(294, 16)
        Me.PBCurrent.TabIndex = 22
        '
        'NotifyIcon1
        '
        Me.NotifyIcon1.Text = "NotifyIcon1"
        Me.NotifyIcon1.Visible = True
        '
        'CHTargetPath
        '
        Me.CHTargetPath.Text = "Target Path"
        Me.CHTargetPath.Width = 0
        '
        'CHComReg
        '
        Me.CHComReg.Text = "ComReg"
        Me.CHComReg.Width = 0
        '
        'frmLiveUpdate
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(472, 291)
        Me.Controls.Add(Me.AdvancedWizard1)
        Me.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(134, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(2, 5, 2, 5)
        Me.MaximizeBox = False
        Me.Name = "frmLiveUpdate"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.AdvancedWizard1.ResumeLayout(False)
        Me.WPCheckServer.ResumeLayout(False)
        Me.WPCheckServer.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picConSer, System.ComponentModel.ISupportInitialize).EndInit()
        Me.WPNewVersionInfo.ResumeLayout(False)
        Me.WPNewVersionInfo.PerformLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.WPDownload.ResumeLayout(False)
        Me.WPDownload.PerformLayout()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicDownload, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents AdvancedWizard1 As ScbSoftware.Windows.Forms.AdvancedWizard
    Friend WithEvents WPCheckServer As ScbSoftware.Windows.Forms.WizardPage
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents WPNewVersionInfo As ScbSoftware.Windows.Forms.WizardPage
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents lblConnectTip As System.Windows.Forms.Label
    Friend WithEvents picConSer As System.Windows.Forms.PictureBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents WPDownload As ScbSoftware.Windows.Forms.WizardPage
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents lblCurrentState As System.Windows.Forms.Label
    Friend WithEvents PBCurrent As System.Windows.Forms.ProgressBar
    Friend WithEvents PicDownload As System.Windows.Forms.PictureBox
    Friend WithEvents lblTotalStatus As System.Windows.Forms.Label
    Friend WithEvents PBTotal As System.Windows.Forms.ProgressBar
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents llWebsite As System.Windows.Forms.LinkLabel
    Friend WithEvents livUpdateFile As System.Windows.Forms.ListView
    Friend WithEvents CHName As System.Windows.Forms.ColumnHeader
    Friend WithEvents CHSize As System.Windows.Forms.ColumnHeader
    Friend WithEvents CHVersion As System.Windows.Forms.ColumnHeader
    Friend WithEvents NotifyIcon1 As System.Windows.Forms.NotifyIcon
    Friend WithEvents CHTargetPath As System.Windows.Forms.ColumnHeader
    Friend WithEvents CHComReg As System.Windows.Forms.ColumnHeader
End Class
End Namespace
