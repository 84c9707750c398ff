Namespace LiveUpdate
Public Class frmOption

    ''' <summary>
    ''' Loads the saved address, which GetServerUpdateFileName joins directly with "update.xml", so
    ''' it has to end with its separator.
    ''' </summary>
    Private Sub frmOption_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        txtUpdateServer.Text = My.Settings.UpdateServer
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        ' OK saves to user settings before closing. Cancel closes without saving, so the next
        ' check keeps the old address.
        My.Settings.UpdateServer = txtUpdateServer.Text
        My.Settings.Save()
        Me.Close()
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub
End Class
End Namespace
