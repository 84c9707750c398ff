Namespace LiveUpdate
Module Module1

    ''' <summary>
    ''' Reads the command line into PublicArg, then runs the wizard. "/silent" updates from the tray.
    ''' </summary>
    Public Sub Main()
        PublicArg.Arg = My.Application.CommandLineArgs.Contains("/silent")
        Application.Run(New frmLiveUpdate)
    End Sub

    Public Class AutoUpdate
        ' The installed version of each file, one "Target Path & File Name=Version" a line.
        Private ReadOnly VersionFile As String = Application.StartupPath & "\Versions.txt"

        ''' <summary>
        ''' Lists each file of the server's update.xml that is newer than the installed one, or not
        ''' installed. An unreachable server or a broken list throws.
        ''' </summary>
        Public Sub GetServerUpdateFileName(ByVal livFiles As ListView, ByVal lblTip As Label)
            livFiles.Items.Clear()
            lblTip.Text = "Connecting to " & My.Settings.UpdateServer & " ..."
            Application.DoEvents()
            Dim xmlList As New Xml.XmlDocument
            xmlList.LoadXml(New Net.WebClient().DownloadString(My.Settings.UpdateServer & "update.xml"))
            Dim installed As Dictionary(Of String, String) = ReadVersions()
            For Each xmlFile As Xml.XmlElement In xmlList.SelectNodes("/files/file")
                Dim strKey As String = xmlFile.GetAttribute("path") & xmlFile.GetAttribute("name")
                If Not installed.ContainsKey(strKey) OrElse New Version(xmlFile.GetAttribute("version")) > New Version(installed(strKey)) Then
                    livFiles.Items.Add(New ListViewItem(New String() {xmlFile.GetAttribute("name"), xmlFile.GetAttribute("size"), xmlFile.GetAttribute("version"), xmlFile.GetAttribute("path"), xmlFile.GetAttribute("comreg")}))
                End If
            Next
            lblTip.Text = livFiles.Items.Count & " file(s) to update."
        End Sub

        ''' <summary>
        ''' Downloads each listed file below Application.StartupPath, registers those marked ComReg,
        ''' and records the new versions. niTray may be Nothing.
        ''' </summary>
        Public Sub DownloadFiles(ByVal livFiles As ListView, ByVal pbCurrent As ProgressBar, ByVal pbTotal As ProgressBar, ByVal lblCurrent As Label, ByVal lblTotal As Label, ByVal niTray As NotifyIcon)
            Dim installed As Dictionary(Of String, String) = ReadVersions()
            Dim lngTotal As Long = 0, lngDone As Long = 0
            For Each item As ListViewItem In livFiles.Items
                lngTotal += CLng(item.SubItems(1).Text)
            Next
            Dim strSelf As String = IO.Path.GetFileName(Reflection.Assembly.GetExecutingAssembly().Location)
            For i As Integer = 0 To livFiles.Items.Count - 1
                Dim item As ListViewItem = livFiles.Items(i)
                Dim strName As String = item.Text, lngSize As Long = CLng(item.SubItems(1).Text)
                Dim strFolder As String = Application.StartupPath & item.SubItems(3).Text
                Dim strTarget As String = strFolder & strName
                If String.Compare(strName, strSelf, True) = 0 Then
                    ' The running exe is not written over: LiveUpdateCopy.exe moves it into place.
                    strTarget &= ".new"
                    PublicArg.HaveLiveUpdateFile = True
                End If
                lblTotal.Text = "Downloading file " & (i + 1) & " of " & livFiles.Items.Count
                If niTray IsNot Nothing Then niTray.Text = lblTotal.Text
                IO.Directory.CreateDirectory(strFolder)
                Using stmIn As IO.Stream = New Net.WebClient().OpenRead(My.Settings.UpdateServer & strName), stmOut As New IO.FileStream(strTarget, IO.FileMode.Create)
                    Dim bytBlock(4095) As Byte, lngRead As Long = 0
                    Dim intRead As Integer = stmIn.Read(bytBlock, 0, bytBlock.Length)
                    While intRead > 0
                        stmOut.Write(bytBlock, 0, intRead)
                        lngRead += intRead
                        lngDone += intRead
                        pbCurrent.Value = CInt(Math.Min(100, lngRead * 100 \ Math.Max(lngSize, 1)))
                        pbTotal.Value = CInt(Math.Min(100, lngDone * 100 \ Math.Max(lngTotal, 1)))
                        lblCurrent.Text = strName & ": " & lngRead & " of " & lngSize & " bytes"
                        Application.DoEvents()
                        intRead = stmIn.Read(bytBlock, 0, bytBlock.Length)
                    End While
                End Using
                If CBool(item.SubItems(4).Text) Then
                    Process.Start("regsvr32", "/s """ & strTarget & """").WaitForExit()
                End If
                installed(item.SubItems(3).Text & strName) = item.SubItems(2).Text
                IO.File.WriteAllLines(VersionFile, installed.Select(Function(kv) kv.Key & "=" & kv.Value))
            Next
        End Sub

        Private Function ReadVersions() As Dictionary(Of String, String)
            Dim installed As New Dictionary(Of String, String)
            If IO.File.Exists(VersionFile) Then
                For Each strLine As String In IO.File.ReadAllLines(VersionFile)
                    Dim strParts() As String = strLine.Split("="c)
                    installed(strParts(0)) = strParts(1)
                Next
            End If
            Return installed
        End Function
    End Class
End Module

''' <summary>
''' What the command line and the download tell the form.
''' </summary>
Public Class PublicArg
    ' True when started with /silent.
    Public Shared Arg As Boolean
    Public Shared WebUrl As String = My.Settings.WebUrl
    ' Set by DownloadFiles when it saved a new LiveUpdate.exe for LiveUpdateCopy.exe.
    Public Shared HaveLiveUpdateFile As Boolean
End Class
End Namespace
