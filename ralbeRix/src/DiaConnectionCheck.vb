' Runs a one-shot connection check against the Bririnia Service and reports failure if no reply
' appears. Load sets FN and deletes any old response file, so Timer1_Tick, which relies on FN,
' must run after it. The tick writes a command file, waits about 9.8 seconds while turning
' thirteen dot labels green, then treats the response file's presence as success. The dialog
' closes either way.
Imports System.IO.StringWriter
Imports System.Xml.XPath
Imports System.Windows.Forms

Public Class DiaConnectionCheck

    ''' <summary>
    ''' Full path of the response file for reference "000000", set in Load and checked in
    ''' Timer1_Tick.
    ''' </summary>
    Private FN As String

    Private Sub DiaConnectionCheck_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        FN = IO.Path.Combine(tpSysInfo.NetResponsePath, "000000Response.txt")
        ' Removing a leftover file means only a reply written during this check can count as
        ' success.
        If IO.File.Exists(FN) Then IO.File.Delete(FN)
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' Disabling the timer first makes the check run once per dialog.
        Timer1.Enabled = False
        Dim tmpStr As String = "CONNECTION CHECK" & vbTab
        ' The same reference names the response file FN, which is "000000Response.txt".
        Dim tmpRef As String = "000000"

        tmpStr &= "0.0.0.0" & vbTab
        If tpWriteNetCommandFile(tmpRef, tmpStr) Then
            ' Each Sleep blocks the UI thread, so Refresh forces the green dot to paint; 14 sleeps
            ' × 700 ms gives the service 9.8 s to reply.
            System.Threading.Thread.Sleep(700)
            lblDot1.ForeColor = Color.Green
            Me.Refresh()
            System.Threading.Thread.Sleep(700)
            lblDot2.ForeColor = Color.Green
            Me.Refresh()
            System.Threading.Thread.Sleep(700)
            lblDot3.ForeColor = Color.Green
            Me.Refresh()
            System.Threading.Thread.Sleep(700)
            lblDot4.ForeColor = Color.Green
            Me.Refresh()
            System.Threading.Thread.Sleep(700)
            lblDot5.ForeColor = Color.Green
            Me.Refresh()
            System.Threading.Thread.Sleep(700)
            lblDot6.ForeColor = Color.Green
            Me.Refresh()
            System.Threading.Thread.Sleep(700)
            lblDot7.ForeColor = Color.Green
            Me.Refresh()
            System.Threading.Thread.Sleep(700)
            lblDot8.ForeColor = Color.Green
            Me.Refresh()
            System.Threading.Thread.Sleep(700)
            lblDot9.ForeColor = Color.Green
            Me.Refresh()
            System.Threading.Thread.Sleep(700)
            lblDot10.ForeColor = Color.Green
            Me.Refresh()
            System.Threading.Thread.Sleep(700)
            lblDot11.ForeColor = Color.Green
            Me.Refresh()
            System.Threading.Thread.Sleep(700)
            lblDot12.ForeColor = Color.Green
            Me.Refresh()
            System.Threading.Thread.Sleep(700)
            lblDot13.ForeColor = Color.Green
            Me.Refresh()
            System.Threading.Thread.Sleep(700)
            Me.Refresh()

            ' A reply file appearing is the only success test.
            If IO.File.Exists(FN) Then
                tmpStr = ""
                If tpExtractResponse(tmpRef, "WHO IS OUT THERE", tmpStr) Then
                End If
            Else
                MsgBox("Communication Failure with the Bririnia Service." & vbCrLf & vbCrLf & "Check the Bririnia Service on this computer and try again.", MsgBoxStyle.Exclamation)
            End If

            Me.Close()
        Else
            MsgBox("Communication Failure with the Bririnia Service." & vbCrLf & vbCrLf & "Check the Bririnia Service on this computer and try again.", MsgBoxStyle.Exclamation)
            Me.Close()
        End If
    End Sub

End Class
