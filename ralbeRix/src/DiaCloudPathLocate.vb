Imports System.IO

''' <summary>
''' Locates the ZalvaRex Cloud folder, starting at the folder given. OK takes an existing folder as
''' tpCloudPath.Root, saves it in the registry (CloudPath) and builds the product paths under it.
''' </summary>
Public Class DiaCloudPathLocate

    Public Sub New(ByVal CloudRoot As String)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        txtCloudPath.Text = CloudRoot
    End Sub

    Private Sub btnBrowse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBrowse.Click
        fbdCloudPath.SelectedPath = txtCloudPath.Text
        If fbdCloudPath.ShowDialog() = Windows.Forms.DialogResult.OK Then
            txtCloudPath.Text = fbdCloudPath.SelectedPath
        End If
    End Sub

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        If txtCloudPath.Text.Trim = "" OrElse Not Directory.Exists(txtCloudPath.Text.Trim) Then
            MsgBox("The folder " & vbCrLf & vbCrLf & txtCloudPath.Text & vbCrLf & vbCrLf & "could not be found.", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        tpCloudPath.Root = txtCloudPath.Text.Trim
        tpCloudWizardMod.tpSetZalvaRexCloudPath(tpCloudPath.Root)
        tpCloudWizardMod.GetProductCloudPaths()

        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

End Class
