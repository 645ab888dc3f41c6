''' <summary>
''' Asked at the first start: is this computer at the main location or a remote one? OK sets
''' tpSysInfo.Remote, which GetRemoteStatus then saves in the registry.
''' </summary>
Public Class DiaRemoteQuestion

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        tpSysInfo.Remote = rbRemote.Checked
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

End Class
