<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' An update server folder that a test makes, read over file://, and the clean-up of what the
''' updater leaves in Application.StartupPath.
''' </summary>
Public MustInherit Class UpdaterTest
    Implements IDisposable

    ''' <summary>
    ''' Writes one small file for each entry ("name,version,target path,comreg") and the
    ''' update.xml that lists them; returns the folder's address.
    ''' </summary>
    Protected Shared Function MakeServer(ByVal ParamArray entries() As String) As String
        Dim folder As String = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
        Directory.CreateDirectory(folder)
        Dim xml As String = "<files>"
        For Each entry As String In entries
            Dim f() As String = entry.Split(","c)
            Dim content As String = "content of " & f(0)
            File.WriteAllText(Path.Combine(folder, f(0)), content)
            xml &= String.Format("<file name=""{0}"" size=""{1}"" version=""{2}"" path=""{3}"" comreg=""{4}"" />", f(0), content.Length, f(1), f(2), f(3))
        Next
        File.WriteAllText(Path.Combine(folder, "update.xml"), xml & "</files>")
        Return New Uri(folder & "/").AbsoluteUri
    End Function

    Protected Shared Function Listed(ByVal livFiles As ListView) As String
        Return String.Join(" ", livFiles.Items.Cast(Of ListViewItem).Select(Function(item) item.Text))
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        For Each strFile As String In {"Versions.txt", "readme.txt", "LiveUpdate.exe.new", "regsvr32.log"}
            File.Delete(Path.Combine(Application.StartupPath, strFile))
        Next
        If Directory.Exists(Path.Combine(Application.StartupPath, "plugins")) Then Directory.Delete(Path.Combine(Application.StartupPath, "plugins"), True)
        My.Settings.Reload()
        LiveUpdate.PublicArg.HaveLiveUpdateFile = False
    End Sub
End Class
