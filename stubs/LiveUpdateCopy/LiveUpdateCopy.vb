' Stand-in for LiveUpdateCopy.exe, the updater's companion: waits for the LiveUpdate process whose
' PID it is given to end, moves the downloaded LiveUpdate.exe.new over LiveUpdate.exe, then starts
' the main program.
Module LiveUpdateCopy

    Sub Main(ByVal args() As String)
        Try
            Process.GetProcessById(CInt(args(0))).WaitForExit()
        Catch ex As ArgumentException
            ' That process has already ended.
        End Try
        ' Started as "folder\LiveUpdateCopy.exe" under Mono, the backslash is part of the file name.
        Dim strFolder As String = IO.Path.GetDirectoryName(Reflection.Assembly.GetExecutingAssembly().Location.Replace("\", "/"))
        Dim strExe As String = IO.Path.Combine(strFolder, "LiveUpdate.exe")
        IO.File.Delete(strExe)
        IO.File.Move(strExe & ".new", strExe)
        Shell(IO.Path.Combine(strFolder, "VistaManager.exe"), AppWinStyle.NormalFocus)
    End Sub
End Module
