' Shows the service log text file from tpSysInfo.ServicePath in a text box. Refresh reloads it
' from disk, and Clear empties it on disk. Load sets FN, which Clear then writes to.
Imports System.IO

Public Class DiaServiceLog

    Private FN As String

    Private Sub btnClose_Click(sender As Object, e As EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

    Private Sub btnClear_Click(sender As Object, e As EventArgs) Handles btnClear.Click

        txtServiceLog.Text = ""
        ' Writing the now-empty text truncates the file; File.WriteAllText creates the file if it
        ' is missing.
        File.WriteAllText(FN, txtServiceLog.Text)
    End Sub

    Private Sub DiaServiceLog_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' FN set here is what Clear overwrites; a missing or unreadable file shows an empty log.
        FN = Path.Combine(tpSysInfo.ServicePath, "tpServiceLog.txt")
        Try
            txtServiceLog.Text = File.ReadAllText(FN)
        Catch ex As IOException
            txtServiceLog.Text = ""
        End Try
        btnClose.Focus()
        ' Putting the caret after the last character leaves the cursor at the end of the log.
        txtServiceLog.SelectionStart = txtServiceLog.Text.Length
    End Sub

    Private Sub btnRefresh_Click(sender As Object, e As EventArgs) Handles btnRefresh.Click

        txtServiceLog.Text = ""
        ' FN is rebuilt and the file reread the same way as in Load, so changes made since the
        ' dialog opened appear.
        FN = Path.Combine(tpSysInfo.ServicePath, "tpServiceLog.txt")
        Try
            txtServiceLog.Text = File.ReadAllText(FN)
        Catch ex As IOException
            txtServiceLog.Text = ""
        End Try
        btnClose.Focus()
        txtServiceLog.SelectionStart = txtServiceLog.Text.Length
    End Sub
End Class
