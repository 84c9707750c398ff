Public Class SilentTests
    Inherits UpdaterTest

    ''' <summary>
    ''' Runs a copy of the program with /silent in a process of its own, since it ends with End;
    ''' returns once it has ended by itself.
    ''' </summary>
    Private Shared Sub RunSilent(ByVal strProgram As String)
        Assert.True(Process.Start(Path.Combine(strProgram, "LiveUpdate.exe"), "/silent").WaitForExit(60000))
    End Sub

    ''' <summary>
    ''' Copies the program to a folder of its own; returns the folder.
    ''' </summary>
    Private Shared Function CopyProgram() As String
        Dim strProgram As String = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
        Directory.CreateDirectory(strProgram)
        For Each strFile As String In Directory.GetFiles(Application.StartupPath)
            File.Copy(strFile, Path.Combine(strProgram, Path.GetFileName(strFile)))
        Next
        Return strProgram
    End Function

    ''' <summary>
    ''' Waits up to 10 s for a file, such as the log the main program's stand-in writes when it starts.
    ''' </summary>
    Private Shared Sub WaitFor(ByVal strFile As String)
        For i As Integer = 1 To 100
            If File.Exists(strFile) Then Exit Sub
            Threading.Thread.Sleep(100)
        Next
    End Sub

    <Fact>
    Public Sub SilentStartUpdatesRestartsTheMainProgramAndEnds()
        Dim strProgram As String = CopyProgram()
        Dim strLog As String = Path.Combine(strProgram, "VistaManager.log")
        ' Mono reads no user setting from LiveUpdate.exe.config, so the copy checks the server at
        ' the settings' default address: the update server stand-in serves the test's folder there.
        Dim strFolder As String = New Uri(MakeServer("readme.txt,1.1,\,False")).LocalPath
        Dim uriServer As New Uri(My.Settings.UpdateServer)
        Dim prcServer As Process = Process.Start(New ProcessStartInfo("python3", "-m http.server " & uriServer.Port & " --bind " & uriServer.Host & " --directory " & strFolder) With {.UseShellExecute = False, .RedirectStandardOutput = True, .RedirectStandardError = True})
        Try
            For i As Integer = 1 To 100
                Try
                    Call New Net.WebClient().DownloadString(My.Settings.UpdateServer & "update.xml")
                    Exit For
                Catch ex As Net.WebException
                    Threading.Thread.Sleep(100)
                End Try
            Next

            RunSilent(strProgram)
            Assert.Equal("content of readme.txt", File.ReadAllText(Path.Combine(strProgram, "readme.txt")))
            WaitFor(strLog)
            RunSilent(strProgram)

            Assert.Single(File.ReadAllLines(strLog))
        Finally
            prcServer.Kill()
        End Try
    End Sub

    <Fact>
    Public Sub SilentStartWithNoServerRestartsTheMainProgram()
        Dim strProgram As String = CopyProgram()
        Dim strLog As String = Path.Combine(strProgram, "VistaManager.log")
        Dim prcUpdater As Process = Process.Start(Path.Combine(strProgram, "LiveUpdate.exe"), "/silent")
        Try
            WaitFor(strLog)

            Assert.True(File.Exists(strLog))
        Finally
            ' The updater waits on its error message.
            If Not prcUpdater.HasExited Then prcUpdater.Kill()
        End Try
    End Sub
End Class
