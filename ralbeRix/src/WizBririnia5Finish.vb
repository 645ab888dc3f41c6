' On Next, when the service flag is set and the response folder exists, deletes the fixed response
' file there and closes the form.
Imports System.IO

Public Class WizBririnia5Finish

    Private Sub btnNext_Click(sender As System.Object, e As System.EventArgs) Handles btnNext.Click

        If tpClockMod.tpService_F = True AndAlso Directory.Exists(tpClockMod.tpSysInfo.NetResponsePath) Then
            Dim SendPath As String = ""
            SendPath = Path.Combine(tpClockMod.tpSysInfo.NetResponsePath, "000000Response.txt")
            If File.Exists(SendPath) Then File.Delete(SendPath)
            ' Otherwise the form stays open.
            Me.Close()
        End If

    End Sub

    Private Sub WizBririnia5Finish_Load(sender As System.Object, e As System.EventArgs) Handles Me.Load

    End Sub
End Class
