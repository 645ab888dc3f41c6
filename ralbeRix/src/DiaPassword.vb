''' <summary>
''' Sets the remote password through a dialog. On OK, it checks that the entry is not blank, that
''' both boxes match after trimming, and that the first box holds no space, in that order, putting
''' focus back in the first box after any failure. A mismatch also clears both boxes. Only when
''' every check passes is the trimmed password stored through the tblSys table adapter's
''' SetRemotePassword and the dialog closed with OK, while Cancel closes it without saving.
''' </summary>
Public Class DiaPassword


    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click

        If txtPassword.Text.Trim = "" Then
            MessageBox.Show("You must enter a Password.", "Required field missing", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            txtPassword.Select()
            Exit Sub
        End If

        If txtPassword.Text.Trim <> txtPassword2.Text.Trim Then
            MsgBox("The two password entries do not match." & vbCrLf & vbCrLf & "Enter the passwords and try again.", MsgBoxStyle.Exclamation)
            txtPassword.Text = ""
            txtPassword2.Text = ""
            txtPassword.Select()
            Exit Sub
        End If

        If txtPassword.Text.Contains(" ") Then
            MessageBox.Show("Passwords amy not contain a space.", "Password Error", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            txtPassword.Select()
            Exit Sub
        End If

        Dim ltblSysTA As New alvovexNetworkTableAdapters.tblSysTableAdapter
        ltblSysTA.SetRemotePassword(txtPassword.Text.Trim)

        DialogResult = Windows.Forms.DialogResult.OK

        Me.Close()

    End Sub
End Class
