' Sends a SET DATE/TIME command to the selected clock through the same command-file and
' response-file exchange as the rename dialog. While the dialog is open, tmrTime keeps a label
' showing the local date and time. Clicking llDateTime reveals the radio buttons and pickers for
' choosing a custom value. OK_Button_Click builds the command, arms fswResponse and waits through
' tpTimeOut. fswResponse_Changed sets the shared Gotit_F flag when the matching response file
' appears. The dialog result tells only whether an exception occurred.
Imports System.IO

Public Class DiaBririniaNetSetDateTime

    Private Sub DiaNetSetDateTime_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        lblDateTime.Text = Now.ToLongDateString & "  -  " & Now.ToLongTimeString

        dtpDate.Value = Now
        dtpTime.Value = Now
        ' The timer refreshes the label on each tick so that the shown time stays current until OK
        ' or Cancel.
        tmrTime.Enabled = True
    End Sub

    Private Sub tmrTime_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrTime.Tick
        lblDateTime.Text = Now.ToLongDateString & "  -  " & Now.ToLongTimeString
    End Sub


    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click

        Dim tmpStr As String = "SET DATE/TIME" & vbTab
        Dim failed As Boolean = False
        Dim SN As String = ""
        SN = ClockStns(ClkIndex).Number
        ' Every "4520" and every hyphen are stripped in that order, giving the key used both for
        ' the command file and for the response file name.
        SN = SN.Replace("4520", "")
        SN = SN.Replace("-", "")

        Try
            If rbNow.Checked Then
                ' The value is in 24-hour form to the minute, so seconds are never sent.
                tmpStr &= Now.ToString("yyyy-MM-dd HH:mm")
            Else
                ' The date is taken only from dtpDate and the time of day only from dtpTime; the
                ' other half of each picker's value is ignored.
                tmpStr &= Format(dtpDate.Value, "yyyy-MM-dd") & " " & Format(dtpTime.Value, "HH:mm")
            End If
            If tpisAMPM() Then
                tmpStr = tmpStr
            Else
                tmpStr = tmpStr
            End If

            ' A stale response file must be removed first, because the watcher treats any existing
            ' file as the answer.
            tpDeleteResponseFile(SN)
            '------------------------------
            'Watch Response path for the answer back
            fswResponse.Path = tpSysInfo.NetResponsePath.Replace("\"c, IO.Path.DirectorySeparatorChar) ' the watcher takes no backslashes (Mono)
            fswResponse.EnableRaisingEvents = True
            TimeOut_F = False

            If tpWriteNetCommandFile(SN, tmpStr) Then

                Gotit_F = False
                If tpTimeOut(10000) Then MsgBox("Timed out!  The Bririnia Service is either not running or this particular clock is not connected.", MsgBoxStyle.Exclamation)
                If Gotit_F Then
                    Dim str As String = ""
                    ' The reply is processed only if the watcher set Gotit_F; on failure, str
                    ' carries the message that is displayed.
                    If tpExtractResponse(SN, "SET DATE/TIME", str) Then
                        MsgBox("The Date and Time was set successfully.", MsgBoxStyle.Information)
                    Else
                        MsgBox(str, MsgBoxStyle.Exclamation)
                    End If
                End If
            End If

        Catch ex As Exception
            failed = True
            MsgBox(ex.Message, MsgBoxStyle.Exclamation)
        End Try
        fswResponse.EnableRaisingEvents = False

        ' Unless an error was thrown, OK is returned whether or not the clock accepted the time.
        If failed Then
            Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Else
            Me.DialogResult = System.Windows.Forms.DialogResult.OK
        End If
        Me.Close()
    End Sub

    Public Function tpisAMPM() As Boolean
        ' The short time string follows the current culture, so "2:05 PM" gives True and "14:05"
        ' gives False.
        Dim ts As String = Now.ToShortTimeString

        If ts.Contains("AM") Or ts.Contains("PM") Or ts.Contains("am") Or ts.Contains("pm") Then
            Return True
        Else
            Return False
        End If

    End Function


    Private Sub fswResponse_Changed(ByVal sender As Object, ByVal e As System.IO.FileSystemEventArgs) Handles fswResponse.Changed

        ' Watch Response path for the answer back
        Dim filepath As String = ""
        Dim SN As String = ""
        SN = ClockStns(ClkIndex).Number
        SN = SN.Replace("4520", "")
        SN = SN.Replace("-", "")

        filepath = ""
        ' This path must match the file that tpDeleteResponseFile cleared for the same key.
        filepath = Path.Combine(tpSysInfo.NetResponsePath, SN & "Response.txt")
        If File.Exists(filepath) Then
            Gotit_F = True
        End If


    End Sub

Private Sub llDateTime_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles llDateTime.LinkClicked
    rbCustom.Visible = True
    rbNow.Visible = True
    llDateTime.Visible = False

    ' The second assignment builds on the first font, keeping its family and size and adding bold.
    lblDateTime.Font = New Font("Trebuchet MS", 9)
    lblDateTime.Font = New Font(lblDateTime.Font, FontStyle.Bold)
    ' The label is moved and left-aligned to make room for the pickers shown below.
    lblDateTime.Location = New Point(264, 64)
    lblDateTime.TextAlign = System.Drawing.ContentAlignment.TopLeft
    dtpDate.Visible = True
    dtpTime.Visible = True
End Sub
End Class
