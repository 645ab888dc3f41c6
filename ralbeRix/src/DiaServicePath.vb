''' <summary>
''' Asked when the service folder C:\tpService can not be made: OK makes the service's folders in
''' the folder chosen (CreateServiceDirectory, which also saves it as ServicePath in the registry).
''' </summary>
Public Class DiaServicePath

    Private Sub btnBrowse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBrowse.Click
        fbdServicePath.SelectedPath = txtServicePath.Text
        If fbdServicePath.ShowDialog() = Windows.Forms.DialogResult.OK Then
            txtServicePath.Text = fbdServicePath.SelectedPath
        End If
    End Sub

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        If txtServicePath.Text.Trim = "" OrElse CreateServiceDirectory(txtServicePath.Text.Trim) = False Then
            MsgBox("The folder " & vbCrLf & vbCrLf & txtServicePath.Text & vbCrLf & vbCrLf & "could not be created.", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

End Class
