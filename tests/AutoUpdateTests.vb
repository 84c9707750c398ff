Public Class AutoUpdateTests
    Inherits UpdaterTest

    <Fact>
    Public Sub CheckListsOnlyNewerAndMissingFiles()
        ' Versions compare by number, not as text: 1.10 beats 1.9 because 10 > 9, 2.0 equals 2.0,
        ' 2.5 is below 3.0, and missing.txt has no "\missing.txt" line in Versions.txt.
        My.Settings.UpdateServer = MakeServer("newer.txt,1.10,\,False", "same.txt,2.0,\,False", "older.txt,2.5,\,False", "missing.txt,1.0,\,False")
        File.WriteAllLines(Path.Combine(Application.StartupPath, "Versions.txt"), {"\newer.txt=1.9", "\same.txt=2.0", "\older.txt=3.0"})
        Dim livFiles As New ListView
        ' This stale item must be gone after the check, which proves the list is cleared first.
        livFiles.Items.Add("left over from an earlier check")

        Call New LiveUpdate.Module1.AutoUpdate().GetServerUpdateFileName(livFiles, New Label)

        Assert.Equal("newer.txt missing.txt", Listed(livFiles))
        ' The columns are name, size, version, path and comreg. The size 20 is the length of
        ' "content of newer.txt", which is 11 + 9 characters.
        Assert.Equal({"newer.txt", "20", "1.10", "\", "False"}, livFiles.Items(0).SubItems.Cast(Of ListViewItem.ListViewSubItem).Select(Function(s) s.Text))
    End Sub

    <Fact>
    Public Sub DownloadPlacesFilesRegistersAndHandsOnTheUpdatersOwnExe()
        My.Settings.UpdateServer = MakeServer("readme.txt,1.1,\,False", "Shell.dll,2.0,\plugins\,True", "LiveUpdate.exe,1.1,\,False")
        ' The regsvr32.log read below is a relative path, so it resolves against this directory.
        Environment.CurrentDirectory = Application.StartupPath
        Dim livFiles As New ListView, pbCurrent As New ProgressBar, pbTotal As New ProgressBar, lblTotal As New Label
        Dim objAutoUpdate As New LiveUpdate.Module1.AutoUpdate
        objAutoUpdate.GetServerUpdateFileName(livFiles, New Label)

        objAutoUpdate.DownloadFiles(livFiles, pbCurrent, pbTotal, New Label, lblTotal, Nothing)

        Assert.Equal("content of readme.txt", File.ReadAllText(Application.StartupPath & "\readme.txt"))
        Assert.Equal("content of Shell.dll", File.ReadAllText(Application.StartupPath & "\plugins\Shell.dll"))
        ' DownloadFiles compares each name with the file name of the assembly it runs from.
        ' LiveUpdate.exe matches, so that file is saved with ".new" and the flag is set.
        Assert.Equal("content of LiveUpdate.exe", File.ReadAllText(Application.StartupPath & "\LiveUpdate.exe.new"))
        Assert.True(LiveUpdate.PublicArg.HaveLiveUpdateFile)
        Assert.Equal("/s " & Application.StartupPath & "\plugins\Shell.dll", File.ReadAllText("regsvr32.log").Trim())
        ' Both bars reach 100 because each file's downloaded bytes equal the size listed for it in
        ' update.xml.
        Assert.Equal({100, 100}, {pbCurrent.Value, pbTotal.Value})
        Assert.Equal("Downloading file 3 of 3", lblTotal.Text)
        ' A second check lists nothing, because DownloadFiles wrote each new version into
        ' Versions.txt.
        objAutoUpdate.GetServerUpdateFileName(livFiles, New Label)
        Assert.Equal(0, livFiles.Items.Count)
    End Sub
End Class
