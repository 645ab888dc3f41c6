''' <summary>
''' Dialog whose two picture links open the Dropbox and SkyDrive websites in the default browser,
''' and whose cancel button ends the whole program.
''' </summary>
Public Class DiaCloudCheckList

    Private Sub picDropbox_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picDropbox.Click
        System.Diagnostics.Process.Start("https://www.dropbox.com")
    End Sub

    Private Sub picSkyDrive_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picSkyDrive.Click
        System.Diagnostics.Process.Start("https://www.skydrive.com")
    End Sub

    ''' <summary>
    ''' End stops the application at once, without raising Close or FormClosing on open forms,
    ''' rather than only closing this dialog.
    ''' </summary>
    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        End
    End Sub

    Private Sub btnContinue_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnContinue.Click

    End Sub

End Class
