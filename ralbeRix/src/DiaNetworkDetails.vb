''' <summary>
''' Form whose only handler closes the form when OK is clicked.
''' </summary>
Public Class DiaNetworkDetails

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        Me.Close()
    End Sub
End Class
