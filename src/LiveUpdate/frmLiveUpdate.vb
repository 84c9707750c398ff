' Runs a live-update wizard that first fetches the list of update files into livUpdateFile, then
' stops the running VistaManager program, downloads the files, and launches either
' LiveUpdateCopy.exe or VistaManager.exe. When PublicArg.Arg is set, the form stays invisible and
' jumps to page 1, and the PageChanged handler runs the check and the download itself, showing
' only a tray balloon. The AutoUpdate object created by the check is reused by the download, so
' the page-2 download depends on Next having run on page 0.
Namespace LiveUpdate
Public Class frmLiveUpdate
    ''' <summary>
    ''' Replaced on each server check; the download uses whichever instance the last check created.
    ''' </summary>
    Dim objAutoUpdate As Module1.AutoUpdate
    Dim leftLogo As Image

#Region "窗体事件"
    Private Sub frmLiveUpdate_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Opacity 0 keeps the silent-mode form from flashing before PageChanged hides it.
        If PublicArg.Arg Then
            Me.Opacity = 0
        End If
        ' Version 2.5.x gives the title "<ProductName> 2.5", dropping build and revision; the
        ' title is reused for the tray text and balloon.
        Me.Text = My.Application.Info.ProductName & " " & My.Application.Info.Version.Major & "." & My.Application.Info.Version.Minor
        leftLogo = My.Resources.leftLogo
        PictureBox1.Image = leftLogo
        PictureBox2.Image = leftLogo
        PictureBox3.Image = leftLogo
        llWebsite.Text = PublicArg.WebUrl
        If PublicArg.Arg Then
            ' Going to page 1 raises PageChanged, where silent mode runs the whole update.
            AdvancedWizard1.GoToPage(1)
        End If
    End Sub

    Private Sub llWebsite_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles llWebsite.LinkClicked
        ' Opens whatever the label holds, set from PublicArg.WebUrl at load, with the system's
        ' default handler.
        System.Diagnostics.Process.Start(llWebsite.Text)
    End Sub

    ''' <summary>
    ''' Ending the process here means every Me.Close in this form terminates the updater.
    ''' </summary>
    Private Sub frmLiveUpdate_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        End
    End Sub
#End Region

#Region "按键"
    Private Sub AdvancedWizard1_Next(ByVal sender As System.Object, ByVal e As ScbSoftware.Windows.Forms.WizardEventArgs) Handles AdvancedWizard1.Next
        Me.Cursor = Cursors.WaitCursor
        ' Disabling Next and pumping messages makes the wait cursor and disabled button appear
        ' before the blocking server call.
        AdvancedWizard1.NextButtonEnabled = False
        Application.DoEvents()
        Try
            ' Only the first page does work on Next; other pages change without extra steps.
            Select Case e.CurrentTabIndex
                Case 0
                    ' If the check throws, this stays False, so the wizard remains on page 0 and
                    ' the tip shows the error.
                    e.AllowPageChange = False
                    picConSer.Visible = True
                    lblConnectTip.Visible = True
                    Application.DoEvents()
                    objAutoUpdate = New Module1.AutoUpdate
                    ' The label is passed so the call can report progress in it; the resulting
                    ' list is read from livUpdateFile.
                    objAutoUpdate.GetServerUpdateFileName(livUpdateFile, lblConnectTip)
                    ' An empty list means nothing to download, so the user is told and the updater
                    ' closes.
                    If livUpdateFile.Items.Count = 0 Then
                        MessageBox.Show("No updates available!", "Finish", MessageBoxButtons.OK, MessageBoxIcon.Information)
                        Me.Close()
                    End If
                    picConSer.Visible = False
                    lblConnectTip.Visible = False
                    e.AllowPageChange = True
            End Select
        Catch ex As Exception
            ' The check failed: the connecting indicator goes and the tip says why.
            picConSer.Visible = False
            ' Next is re-enabled below, so the user can retry the check.
            lblConnectTip.Text = ex.Message
        End Try
        AdvancedWizard1.NextButtonEnabled = True
        Application.DoEvents()
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub AdvancedWizard1_PageChanged(ByVal sender As Object, ByVal e As ScbSoftware.Windows.Forms.PageChangedEventArgs) Handles AdvancedWizard1.PageChanged
        Try
            ' Page 1 does work only in silent mode; in the interactive flow, the download starts
            ' on page 2.
            If e.TabIndex = 1 Then
                If PublicArg.Arg Then
                    Me.Hide()
                    NotifyIcon1.Text = Me.Text & " Updating..."
                    NotifyIcon1.BalloonTipIcon = ToolTipIcon.Info
                    NotifyIcon1.BalloonTipText = "Updating..."
                    NotifyIcon1.BalloonTipTitle = Me.Text
                    NotifyIcon1.Icon = Me.Icon
                    NotifyIcon1.Visible = True
                    NotifyIcon1.ShowBalloonTip(1000)

                    objAutoUpdate = New Module1.AutoUpdate

                    objAutoUpdate.GetServerUpdateFileName(livUpdateFile, lblConnectTip)
                    If livUpdateFile.Items.Count = 0 Then
                        NotifyIcon1.Visible = False
                        Me.Close()
                    End If

                    Try
                        ' The main program is stopped before its files are replaced. Indexing (0)
                        ' throws when no such process exists, and the empty catch treats that as
                        ' nothing to stop. The loop pumps messages until the process has exited.
                        Dim objP As Process = Process.GetProcessesByName("VistaManager")(0)
                        objP.Kill()
                        While objP.HasExited = False
                            Application.DoEvents()
                        End While
                    Catch ex As Exception
                    End Try

                    ' The tray icon is passed so progress can be shown while the form is hidden.
                    objAutoUpdate.DownloadFiles(livUpdateFile, PBCurrent, PBTotal, lblCurrentState, lblTotalStatus, NotifyIcon1)
                    ' If the flag is set, the helper gets this process's id as its only argument;
                    ' otherwise, the main program is started again directly.
                    If PublicArg.HaveLiveUpdateFile Then
                        Dim p As New Process
                        p.StartInfo.FileName = Application.StartupPath & "\LiveUpdateCopy.exe"
                        p.StartInfo.Arguments = Process.GetCurrentProcess.Id.ToString()
                        p.Start()
                    Else
                        Shell(Application.StartupPath & "\VistaManager.exe", AppWinStyle.NormalFocus)
                    End If
                    NotifyIcon1.Visible = False
                    Me.Close()
                    ' Leaves the Try so the page-2 block is skipped.
                    Exit Try
                End If
            End If

            If e.TabIndex = 2 Then
                Me.Cursor = Cursors.WaitCursor
                ' Next and Back are both disabled so the user cannot leave the page during the
                ' download.
                AdvancedWizard1.NextButtonEnabled = False
                AdvancedWizard1.BackButtonEnabled = False
                Application.DoEvents()
                Try
                    Dim objP As Process = Process.GetProcessesByName("VistaManager")(0)
                    objP.Kill()
                    While objP.HasExited = False
                        Application.DoEvents()
                    End While
                Catch ex As Exception

                End Try


                ' No tray icon is passed because the form is visible and shows progress itself.
                objAutoUpdate.DownloadFiles(livUpdateFile, PBCurrent, PBTotal, lblCurrentState, lblTotalStatus, Nothing)
                If PublicArg.HaveLiveUpdateFile Then
                    Dim p As New Process
                    p.StartInfo.FileName = Application.StartupPath & "\LiveUpdateCopy.exe"
                    p.StartInfo.Arguments = Process.GetCurrentProcess.Id.ToString()
                    p.Start()
                Else
                    Shell(Application.StartupPath & "\VistaManager.exe", AppWinStyle.NormalFocus)
                End If
                Me.Close()
                Exit Try
            End If
        Catch ex As Exception
            ' The update failed, and in silent mode the hidden form cannot be closed by the user: the
            ' main program, stopped for the download, is started again, the error is shown and the
            ' updater ends.
            If Process.GetProcessesByName("VistaManager").Length = 0 Then Shell(Application.StartupPath & "\VistaManager.exe", AppWinStyle.NormalFocus)
            NotifyIcon1.Visible = False
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Me.Close()
        End Try
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub AdvancedWizard1_Help(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AdvancedWizard1.Help
        ' The Help button opens the options dialog modally.
        Dim fOption As New frmOption
        fOption.ShowDialog()
    End Sub

    Private Sub AdvancedWizard1_Cancel(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AdvancedWizard1.Cancel
        ' Closing ends the process, so Cancel quits the updater at any page.
        Me.Close()
    End Sub
#End Region

End Class
End Namespace
