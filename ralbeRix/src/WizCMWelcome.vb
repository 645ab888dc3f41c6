''' <summary>
''' Welcome wizard step: Next hands OK back to the caller through DialogResult, while btnExit ends
''' the whole application at once.
''' </summary>
Public Class WizCMWelcome
    Private Sub BtnNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnNext.Click
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub btnExit_Click(sender As Object, e As EventArgs) Handles btnExit.Click
        End
    End Sub
End Class
