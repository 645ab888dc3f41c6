Imports System.IO
Public Class DiaGetNOfTrans

    Private Sub DiaGetNOfTrans_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim sCommand As String = "GET NUMBER OF TRANS" & vbTab
        Dim clkId As String = "" 'This holds the id of the clock to send and receive from
        ' The clock id drops "4520" and every hyphen, so "4520-17" becomes "17".
        ' fswResponse_Changed must build the same id or it will look for the wrong file.
        clkId = ClockStns(ClkIndex).Number
        clkId = clkId.Replace("4520", "")
        clkId = clkId.Replace("-", "")

        Try
            ' The watcher starts before the command is written so an early response is not missed.
            fswResponse.Path = tpSysInfo.NetResponsePath.Replace("\"c, IO.Path.DirectorySeparatorChar) ' the watcher takes no backslashes (Mono)
            fswResponse.EnableRaisingEvents = True

            If tpWriteNetCommandFile(clkId, sCommand) = True Then
                ' Gotit_F is set only by fswResponse_Changed once the response file exists.
                Gotit_F = False
                If tpTimeOut(10000) = True Then
                    txtResults.Text = "Timed out!  "
                End If
                If Gotit_F = True Then
                    Dim transAmount As String = ""
                    Dim retVal As Boolean = tpExtractResponse(clkId, "GET NUMBER OF TRANS", transAmount)
                    If retVal Then 'We got a response to the command
                        txtResults.Text = transAmount
                    Else
                        ' On failure transAmount holds the text to show.
                        MsgBox(transAmount, MsgBoxStyle.Exclamation)
                    End If
                End If
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.OkOnly)
        Finally
            fswResponse.EnableRaisingEvents = False
        End Try
    End Sub

    Private Sub fswResponse_Changed(ByVal sender As Object, ByVal e As System.IO.FileSystemEventArgs) Handles fswResponse.Changed
        'This just means that something has been changed in this directory. It may not be the file
        'we are waiting for, however. We are waiting for the appearance of a file in this dir or the 
        'expected modification to the file we wrote to it. In either case we convert this to a 
        'clock specific response path and check for the file.
        Dim RespFile As String
        Dim clkId As String = ""
        clkId = ClockStns(ClkIndex).Number
        clkId = clkId.Replace("4520", "")
        clkId = clkId.Replace("-", "")

        RespFile = "" 'This holds the response file
        ' For clock id "17" this is "17Response.txt" in the response folder.
        RespFile = Path.Combine(tpSysInfo.NetResponsePath, clkId & "Response.txt")
        If File.Exists(RespFile) Then
            Gotit_F = True
        End If
    End Sub
End Class
