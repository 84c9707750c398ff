' Stand-in for the main program that LiveUpdate stops and restarts: it only records that it
' started, in VistaManager.log beside itself.
Module VistaManager

    Sub Main()
        IO.File.AppendAllText(IO.Path.Combine(OwnFolder(), "VistaManager.log"), "Started " & Now.ToString("s") & Environment.NewLine)
    End Sub

    ''' <summary>
    ''' Started as "folder\VistaManager.exe" under Mono, the backslash is part of the file name.
    ''' </summary>
    Private Function OwnFolder() As String
        Return IO.Path.GetDirectoryName(Reflection.Assembly.GetExecutingAssembly().Location.Replace("\", "/"))
    End Function
End Module
