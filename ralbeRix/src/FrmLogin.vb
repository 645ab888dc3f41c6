''' <summary>
''' Asked at start (TPGetLogin) when the database holds an administrator's password: OK only with
''' that password from tblAccessUsers, and then logs in as the administrator, as TPGetLogin does
''' when no password is set.
''' </summary>
Public Class FrmLogin

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        Dim WAdpAccessUsers As New alvovexDataTableAdapters.tblAccessUsersTableAdapter
        Dim WAdminPassword As String

        WAdpAccessUsers.Connection.ConnectionString = My.Settings("TPDataConnectionString")
        WAdminPassword = WAdpAccessUsers.GetAdminPassword

        If WAdminPassword Is Nothing OrElse txtPassword.Text.Trim <> WAdminPassword.Trim Then
            MsgBox("Invalid password.", MsgBoxStyle.Exclamation)
            txtPassword.Text = ""
            txtPassword.Focus()
            Exit Sub
        End If

        TPDataPath.currentPayPeriod = True
        tpLogin.IdxUser = 1
        tpLogin.AccessSystemAdmin = True
        tpLogin.AccessAdmin = True
        tpLogin.UserName = "Administrator"
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

End Class
