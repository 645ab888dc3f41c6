''' <summary>
''' Both the Next and Exit buttons do the same thing here: each handler simply closes this form.
''' </summary>
Public Class WizPCInstructions

    Private Sub BtnNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnNext.Click
        Me.Close()
    End Sub
    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Me.Close()
    End Sub
End Class
