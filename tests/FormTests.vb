''' <summary>
''' The wizard as the program runs it. The form is never closed here: its FormClosed handler ends
''' the process.
''' </summary>
Public Class FormTests
    Inherits UpdaterTest

    Private ReadOnly frmMain As New LiveUpdate.frmLiveUpdate

    Private Sub ClickNext()
        ' The Next button is a private field of the wizard, so the test finds it by its Name among
        ' the wizard's child controls.
        CType(frmMain.AdvancedWizard1.Controls.Find("btnNext", True)(0), Button).PerformClick()
    End Sub

    <Fact>
    Public Sub OpensOnTheCheckPageWithTitleAndWebsite()
        frmMain.Show()

        Assert.Equal("LiveUpdate 1.0", frmMain.Text)
        Assert.Equal(My.Settings.WebUrl, frmMain.llWebsite.Text)
        Assert.True(frmMain.WPCheckServer.Visible)
        Assert.False(frmMain.WPNewVersionInfo.Visible)
    End Sub

    <Fact>
    Public Sub NextOnTheCheckPageListsTheUpdatesOnTheListPage()
        My.Settings.UpdateServer = MakeServer("readme.txt,1.1,\,False")
        frmMain.Show()

        ClickNext()

        Assert.Equal("readme.txt", Listed(frmMain.livUpdateFile))
        Assert.True(frmMain.WPNewVersionInfo.Visible)
        Assert.False(frmMain.WPCheckServer.Visible)
    End Sub

    <Fact>
    Public Sub UnreachableServerKeepsTheCheckPage()
        My.Settings.UpdateServer = New Uri(Path.Combine(Path.GetTempPath(), Path.GetRandomFileName()) & "/").AbsoluteUri
        frmMain.Show()

        ClickNext()

        ' After the failed check, the wizard stays on the check page with Next still enabled.
        Assert.True(frmMain.WPCheckServer.Visible)
        Assert.True(frmMain.AdvancedWizard1.NextButtonEnabled)
    End Sub
End Class
