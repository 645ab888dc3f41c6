''' <summary>
''' Dialog form whose Continue button click handler does nothing.
''' </summary>
Public Class DiaServiceInfo


    Private Sub btnContinue_Click(sender As Object, e As EventArgs) Handles btnContinue.Click

    End Sub
End Class
