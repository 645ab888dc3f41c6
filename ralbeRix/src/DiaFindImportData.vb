Imports System.IO
Public Class DiaFindImportData
    'Variables for holding the registry path
    Dim RegPath As String

    ''' <summary>
    ''' Saves the chosen path to tpImportFile and remembers its folder under ImportFilePath. The
    ''' button's DialogResult is OK, so the caller sees OK.
    ''' </summary>
    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnImport.Click
        tpImportFile = txtDataLocation.Text
        Dim ext As String = IO.Path.GetExtension(txtDataLocation.Text)
        ' GetExtension returns an empty string when there is no extension, so only a file name is
        ' cut back to its folder. "C:\Data\V01.CSV" saves "C:\Data", while "C:\Data" is saved as
        ' it is.
        If ext.Contains(".") = True Then
            ext = IO.Path.GetDirectoryName(txtDataLocation.Text)
        Else
            ext = txtDataLocation.Text
        End If

        TPRegistryMod.tpSetRegEntry("CurrentUser", RegPath, "ImportFilePath", ext)
        Me.Close()
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub

    Private Sub DiaFindImportData_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Shown when the registry is not read.
        txtDataLocation.Text = "C:\"
        'Set up the registry path for this program once
        RegPath = "Software\ZalvaRex Corporation\Time and Attendance IV\LanriLin\"
        'Now go check the registry to see if the first two levels exist. If not, create them
        Dim retVal As Boolean = TPRegistryMod.CreateRegistryPathKeys("Software\ZalvaRex Corporation\Time and Attendance IV\LanriLin", "CurrentUser")
        If retVal Then
            'If we created this path then retrieve the settings, otherwise just display the
            'contents of the form
            txtDataLocation.Text = CStr(TPRegistryMod.GetRegEntry("CurrentUser", RegPath, "ImportFilePath", TPRegistryMod.TPDataPath.Root, "String"))

        End If
    End Sub

    Private Sub btnBrowse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBrowse.Click
        ofdBrowse.InitialDirectory = txtDataLocation.Text
        ofdBrowse.ShowDialog()
        If ofdBrowse.FileName <> "" Then
            txtDataLocation.Text = ofdBrowse.FileName
            tpImportFile = ofdBrowse.FileName
            ' Import stays disabled until a file is picked here. Typing a path never enables it.
            btnImport.Enabled = True
        End If
    End Sub
End Class
