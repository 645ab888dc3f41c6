''' <summary>
''' Wizard step that reports the radio choice as Yes or No in DialogResult; Button1 ends the whole
''' program instead.
''' </summary>
Public Class WizCMCloudExplanation
    Private Sub BtnNext_Click(sender As System.Object, e As System.EventArgs) Handles BtnNext.Click
        ' Any state other than rbYes checked, including no selection, yields No.
        If rbYes.Checked Then
            Me.DialogResult = Windows.Forms.DialogResult.Yes
        Else
            Me.DialogResult = Windows.Forms.DialogResult.No
        End If
        Me.Close()
    End Sub
    Private Sub Button1_Click(sender As System.Object, e As System.EventArgs) Handles Button1.Click
        End
    End Sub

End Class
