Imports System.IO

Public Class DataLocationOptions

    Private Sub DataLocationOptions_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' A blank Root leaves the box empty.
        If TPDataPath.Root.Trim <> "" Then txtDataLocation.Text = TPDataPath.Root & "\tpData.mdb"
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub btnFindDataset_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFindDataset.Click
        ' Repeats until an allowed file is picked or the dialog is cancelled. Cancelling leaves
        ' the text box unchanged.
        Do While ofdFindDatabase.ShowDialog = Windows.Forms.DialogResult.OK
            ' Case-sensitive substring test on the folder only, so any path containing "ZalvaRex
            ' Applications" is refused and the dialog reopens.
            If Path.GetDirectoryName(ofdFindDatabase.FileName).Contains("ZalvaRex Applications") Then
                MsgBox("The database can not be located in the application path of the program!" & vbNewLine & vbNewLine & "This would cause the database to be deleted everytime an update was performed on this application.", MsgBoxStyle.Exclamation)
            Else
                txtDataLocation.Text = ofdFindDatabase.FileName
                Exit Do
            End If
        Loop
    End Sub

    ''' <summary>
    ''' Only the folder is stored, so "D:\Data\tpData.mdb" gives "D:\Data". Load adds the file name
    ''' back.
    ''' </summary>
    Private Sub btnOpen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOpen.Click
        Dim strDatabaseLocation As String = txtDataLocation.Text.Trim

        ' The box is editable, so typed paths are checked here, including the install-folder rule.
        If Not File.Exists(strDatabaseLocation) OrElse Not String.Equals(Path.GetFileName(strDatabaseLocation), "tpData.mdb", StringComparison.OrdinalIgnoreCase) Then
            MsgBox("The ZalvaRex database does not exist or is not accessible at the following location: " & vbNewLine & vbNewLine & _
                   strDatabaseLocation & vbNewLine & vbNewLine & _
                   "Check to be sure that you have access to the drive, folder and file.", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        If Path.GetDirectoryName(strDatabaseLocation).Contains("ZalvaRex Applications") Then
            MsgBox("The database can not be located in the application path of the program!" & vbNewLine & vbNewLine & "This would cause the database to be deleted everytime an update was performed on this application.", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        'Insert the database path of the selected database
        TPInsertTPDataPath(Path.GetDirectoryName(strDatabaseLocation))

        'Update the registry with the new database location
        TPUpdateDataPathRegistry()

        'Call the datapath registry function 
        If Not TPGetDataPath() Then
            'On error cancel the action and close the window
            Me.DialogResult = Windows.Forms.DialogResult.Cancel
            Me.Close()
            Exit Sub
        End If

        'Close the form
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub lboxDataSets_MouseDoubleClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        btnOpen.PerformClick()
    End Sub

    Private Sub lboxDataSets_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub
End Class
