''' <summary>
''' Drives frmOption as a user would and checks the result through a real check. OK must save the
''' typed address, so that GetServerUpdateFileName reads from the new server. Cancel must leave the
''' saved address as it was. The finally block restores and saves the original address, because OK
''' has already saved the new one and the Reload in Dispose would bring it back.
''' </summary>
Public Class OptionsTests
    Inherits UpdaterTest

    <Fact>
    Public Sub OptionsOkSavesTheAddressTheNextCheckUsesAndCancelKeepsIt()
        Dim strServer As String = MakeServer("readme.txt,1.1,\,False")
        Dim strSaved As String = My.Settings.UpdateServer
        Try
            Dim fOption As New LiveUpdate.frmOption
            fOption.Show()
            Assert.Equal(strSaved, fOption.txtUpdateServer.Text)
            fOption.txtUpdateServer.Text = strServer
            fOption.btnOK.PerformClick()
            Dim livFiles As New ListView
            Call New LiveUpdate.Module1.AutoUpdate().GetServerUpdateFileName(livFiles, New Label)
            Assert.Equal("readme.txt", Listed(livFiles))

            fOption = New LiveUpdate.frmOption
            fOption.Show()
            fOption.txtUpdateServer.Text = "file:///nowhere/"
            fOption.btnCancel.PerformClick()
            Assert.Equal(strServer, My.Settings.UpdateServer)
        Finally
            My.Settings.UpdateServer = strSaved
            My.Settings.Save()
        End Try
    End Sub
End Class
