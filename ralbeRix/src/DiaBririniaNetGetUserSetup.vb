' Runs a two-step query against the Bririnia Service by dropping command files and waiting for a
' matching response file. First it asks for the clock's user count, then, if that count is above
' zero, it asks for the user list with a longer wait. A FileSystemWatcher on the response folder
' sets the shared Gotit_F flag when this clock's response file appears, while tpTimeOut waits.
' Both commands build the same clock-specific file name from ClockStns(ClkIndex), and the count
' stored in tpNoUsers sets the second command's timeout.
Imports System.IO

Public Class DiaBririniaNetGetUserSetup

    ''' <summary>
    ''' User count parsed from the first reply; UpdateUseriButtons scales its timeout from it, so it
    ''' must be set before that call.
    ''' </summary>
    Dim tpNoUsers As Integer

    Private Sub DiaNetGetUserSetup_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load


    End Sub
    ''' <summary>
    ''' Fires on any change in the watched folder and only looks for this clock's file, so unrelated
    ''' changes are ignored; it only ever sets Gotit_F and never clears it.
    ''' </summary>
    Private Sub fswResponse_Changed(ByVal sender As Object, ByVal e As System.IO.FileSystemEventArgs) Handles fswResponse.Changed

        Dim tpRespPath As String
        Dim tpFileName As String = ""

        tpFileName = ClockStns(ClkIndex).Number
        ' A clock number such as "4520-12" becomes "-12", then "12" below, so the watched file is
        ' "12Response.txt"; the same derivation is repeated in both command methods and must stay
        ' in step with it.
        tpFileName = tpFileName.Replace("4520", "")
        tpFileName = tpFileName.Replace("-", "")

        tpRespPath = ""
        tpRespPath = Path.Combine(tpSysInfo.NetResponsePath, tpFileName & "Response.txt")
        If File.Exists(tpRespPath) Then
            Gotit_F = True
        End If

    End Sub

    Private Sub btnClose_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnClose.Click

        Me.Close()

    End Sub

    Private Sub tmrStartup_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles tmrStartup.Tick

        ' Disabling first makes each enable produce a single run; the retry path in
        ' UpdateUseriButtons re-enables it to start the whole sequence again from the count query.
        tmrStartup.Enabled = False
        GetNumberofUsers()

    End Sub
    Public Sub GetNumberofUsers()

        lblProgress.Text = "Updating iButton info in database..."
        lblProgress.ForeColor = Color.Black
        pBar.Visible = True
        Me.Refresh()

        Dim tpCmd As String = "GET NUMBER OF USERS" & vbTab
        Dim tpFileName As String = ""

' Both failure prompts jump back here, which repeats the file-name derivation, the deletion of the
' old response and the command write.
TRY_AGAIN:

        pBar.Visible = False
        tpFileName = ClockStns(ClkIndex).Number
        tpFileName = tpFileName.Replace("4520", "")
        tpFileName = tpFileName.Replace("-", "")

        Try

            ' Removing any earlier response before sending means the existence check in
            ' fswResponse_Changed can only match a reply to this command.
            tpDeleteResponseFile(tpFileName)
            ' The watcher must be pointed and enabled before the command file is written, or a
            ' quick reply could arrive unseen.
            fswResponse.Path = tpSysInfo.NetResponsePath.Replace("\"c, IO.Path.DirectorySeparatorChar) ' the watcher takes no backslashes (Mono)
            fswResponse.EnableRaisingEvents = True
            TimeOut_F = False

            If tpWriteNetCommandFile(tpFileName, tpCmd) Then

                Gotit_F = False

                'Measure the response time
                If tpTimeOut(10000) Then

                    'Does not get here unless the timer expires
                    pBar.Visible = False
                    Dim tpAnswer As Integer = MsgBox("The Bririnia Service didn't respond.  The service is not running, this particular clock is not connected or there was a communication.  " & vbCrLf & vbCrLf & _
                                                    "Do you want to try again?", _
                                                    MsgBoxStyle.YesNo + MsgBoxStyle.Question)
                    If tpAnswer = vbYes Then
                        GoTo TRY_AGAIN
                    End If
                    Me.Close()
                End If

                If Gotit_F Then
                    Dim tpMsg As String = ""

                    If tpExtractResponse(tpFileName, "GET NUMBER OF USERS", tpMsg) Then

                        ' Stripping the label and status words leaves only the count; for example
                        ' "Number of Users:12SUCCESS" becomes "12".
                        tpMsg = tpMsg.Replace("Number of Users:", "")
                        tpMsg = tpMsg.Replace("SUCCESS", "")

                        ' Text that is still not numeric ends the method silently, without a
                        ' message or label change.
                        If Not IsNumeric(tpMsg) Then Exit Sub

                        tpNoUsers = Val(tpMsg)
                        ' A zero count stops here, so "GET USERS" is never sent for an empty
                        ' clock.
                        If tpNoUsers = 0 Then
                            lblProgress.Text = "There are no users setup in this clock."
                            pBar.Visible = False
                            Exit Sub
                        Else
                            Threading.Thread.Sleep(1000)
                            UpdateUseriButtons()
                        End If

                    Else

                        pBar.Visible = False

                        Dim tpAnswer As Integer = MsgBox("The Bririnia Service didn't respond.  The service is not running, this particular clock is not connected or there was a communication.  " & vbCrLf & vbCrLf & _
                                                        "Do you want to try again?", _
                                                        MsgBoxStyle.YesNo + MsgBoxStyle.Question)
                        If tpAnswer = vbYes Then
                            GoTo TRY_AGAIN
                        Else
                            Me.Close()
                            Exit Sub
                        End If
                    End If
                End If
            End If
        Catch ex As Exception
            pBar.Visible = False
            lblProgress.Text = ex.Message
            lblProgress.ForeColor = Color.Red
            MsgBox(ex.Message)
        End Try

    End Sub
    Public Sub UpdateUseriButtons()

        Dim tpCmd As String = "GET USERS" & vbTab
        Dim tpFileName As String = ""

        tpFileName = ClockStns(ClkIndex).Number
        tpFileName = tpFileName.Replace("4520", "")
        tpFileName = tpFileName.Replace("-", "")

        pBar.Visible = True
        Me.Refresh()

        Try

            tpDeleteResponseFile(tpFileName)
            fswResponse.Path = tpSysInfo.NetResponsePath.Replace("\"c, IO.Path.DirectorySeparatorChar) ' the watcher takes no backslashes (Mono)
            fswResponse.EnableRaisingEvents = True
            TimeOut_F = False

            If tpWriteNetCommandFile(tpFileName, tpCmd) Then

                Gotit_F = False

                'Measure the response time
                If tpTimeOut((tpNoUsers * 1000) + 10000) Then

                    'Does not get here unless the timer expires
                    pBar.Visible = False
                    lblProgress.Text = "Updating was unsuccessful!"
                    lblProgress.ForeColor = Color.Red
                    Dim tpAnswer As Integer = MsgBox("Communication failed with the Bririnia Clock!  Updating user iButtons was not completed." & vbCrLf & vbCrLf & _
                                                    "Do you want to try again?", _
                                                    MsgBoxStyle.YesNo + MsgBoxStyle.Critical)
                    If tpAnswer = vbYes Then
                        ' Unlike the first method, which jumps back to its label, a retry here
                        ' goes through the startup timer and so re-queries the user count as well.
                        tmrStartup.Enabled = True
                        Exit Sub
                    End If
                    Me.Close()
                End If

                If Gotit_F Then

                    Dim tpMsg As String = ""

                    ' On failure tpMsg holds the text to show, which is displayed both in the
                    ' label and in a message box.
                    If tpExtractResponse(tpFileName, "GET USERS", tpMsg) Then

                        lblProgress.Text = "All Users have been updated!"
                        lblProgress.ForeColor = Color.Green
                        btnClose.Text = "Close"
                        pBar.Visible = False

                    Else

                        lblProgress.Text = tpMsg
                        lblProgress.ForeColor = Color.Red
                        pBar.Visible = False
                        MsgBox(tpMsg, MsgBoxStyle.Exclamation)

                    End If


                End If

            Else
                ' Reached when the command file could not be written, so no wait or response check
                ' takes place.
                MsgBox("Unable to send the command to the Bririnia Service.", MsgBoxStyle.Exclamation)
                lblProgress.Text = "Updating was unsuccessful!"
                lblProgress.ForeColor = Color.Red
                pBar.Visible = False
            End If

        Catch ex As Exception

            MsgBox(ex.Message)

        End Try


    End Sub

End Class
