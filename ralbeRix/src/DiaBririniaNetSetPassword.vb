' Lets the user view and change a clock's six-digit admin password by sending a SET PASSWORD
' command as a file and waiting for the service's reply. On load the current password comes from
' the cloud properties record when tpSysInfo.Remote is set, or from the 4520 table otherwise. OK
' checks the entry, writes the command file, arms fswResponse and blocks in tpTimeOut. Meanwhile
' the Changed handler sets the shared Gotit_F flag once this clock's response file exists. The new
' password is stored back to the place it was read from only when tpExtractResponse accepts the
' reply.
Option Strict Off
Imports tpClockMod.TPUtilityMod
Imports System.IO


Public Class DiaBririniaNetSetPassword
    ''' <summary>
    ''' Table adapter used both to read the password on load and to save it after success when not
    ''' in remote mode.
    ''' </summary>
    Private ta4520 As New alvovexNetworkTableAdapters.tbl4520TableAdapter
    Private V As BririniaStnRec
    ''---------------------------------------------------------------------
    ''       ¦ DiaNetSetPassword_Load       06/17/09
    ''       ¦--------------------------------------------------------------
    ''       ¦ Populates the fields on load
    ''       ¦--------------------------------------------------------------
    ''       ¦ 
    ''       ¦
    ''       L______________________________________________________________
    Private Sub DiaNetSetPassword_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) _
            Handles MyBase.Load

        ' In remote mode the properties record in V is filled here and rewritten after a
        ' successful change, so Load must run before OK.
        If tpSysInfo.Remote Then
            V.SN = ClockStns(ClkIndex).Number
            GetBririniaCloudProperties(V)
            txtAdminPassword.Text = V.Password
        Else
            'Get current password for the 4520
            txtAdminPassword.Text = ta4520.GetPassword(ClockStns(ClkIndex).Number)
        End If
    End Sub
    ''---------------------------------------------------------------------
    ''       ¦ OK_Button_Click       06/17/09
    ''       ¦--------------------------------------------------------------
    ''       ¦ Sends the SET PASSWORD command
    ''       ¦--------------------------------------------------------------
    ''       ¦ 
    ''       ¦
    ''       L______________________________________________________________
    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
            Handles OK_Button.Click

        ' In a Like pattern each # matches exactly one digit, so 123456 passes while 12345,
        ' 1234567 and 12345a are rejected.
        If Not txtAdminPassword.Text Like "######" Then
            MsgBox("The password must be a 6 digit number.", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        If txtAdminPassword.Text.Length <> 6 Then
            MsgBox("The password must be a 6 digit number.", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        ' The command text is the keyword, a tab, then the trimmed password, for example SET
        ' PASSWORD, a tab and 123456.
        Dim sCmd As String = "SET PASSWORD" & vbTab
        Dim sRmt As String = ""

        ' We need to strip off any non-numeric characters(i.e. 4520-)
        sRmt = ClockStns(ClkIndex).Number
        ' Example: station 4520-123456 becomes -123456 here and 123456 on the next line; that
        ' value names both the command file and the response file.
        sRmt = sRmt.Replace("4520", "")
        sRmt = sRmt.Replace("-", "")

        Try
            sCmd &= txtAdminPassword.Text.Trim

            'Wait for a response
            tpDeleteResponseFile(sRmt)
            fswResponse.Path = tpSysInfo.NetResponsePath.Replace("\"c, IO.Path.DirectorySeparatorChar) ' the watcher takes no backslashes (Mono)
            fswResponse.EnableRaisingEvents = True
            TimeOut_F = False

            If tpWriteNetCommandFile(sRmt, sCmd) Then
                Gotit_F = False
                ' A timeout shows its message but does not leave the method; the result block
                ' below runs only if the watcher set Gotit_F.
                If tpTimeOut(10000) Then 'wait 10 sec for response
                    MsgBox("Timed out!  The Bririnia Service is either not running or this particular clock is not connected.", MsgBoxStyle.Exclamation)
                End If

                If Gotit_F Then
                    Dim ErrMsg As String = ""
                    If tpExtractResponse(sRmt, "SET PASSWORD", ErrMsg) Then
                        MsgBox("The Password was set successfully.", MsgBoxStyle.Information)
                        ' The save target matches the source Load used: the cloud properties file
                        ' when remote, the 4520 table otherwise.
                        If tpSysInfo.Remote Then
                            V.Password = txtAdminPassword.Text.Trim
                            tpWriteBririniaPropertiesFile(V)
                        Else
                            'Update the table
                            ta4520.SetPassword(txtAdminPassword.Text.Trim, ClockStns(ClkIndex).Number)
                        End If

                    Else
                        MsgBox(ErrMsg, MsgBoxStyle.Exclamation)
                    End If
                End If

            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
        ' Turned off after the Try on every path, including after an exception, so later file
        ' changes no longer set Gotit_F.
        fswResponse.EnableRaisingEvents = False

        ' Once the entry has passed the checks above, the dialog closes with OK whether or not the
        ' clock accepted the password.
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()


    End Sub
    ''---------------------------------------------------------------------
    ''       ¦ fswResponse_Changed       06/19/09
    ''       ¦--------------------------------------------------------------
    ''       ¦ Triggers when the Response file is created by the BririniaNetService.
    ''       ¦--------------------------------------------------------------
    ''       ¦ 
    ''       ¦
    ''       L______________________________________________________________
    Private Sub fswResponse_Changed(ByVal sender As Object, ByVal e As System.IO.FileSystemEventArgs) _
        Handles fswResponse.Changed
        Dim sRmt As String = "", sResponseFile As String = ""

        sRmt = ClockStns(ClkIndex).Number
        sRmt = sRmt.Replace("4520", "")
        sRmt = sRmt.Replace("-", "")

        sResponseFile = ""

        ' The event can come from any file change the watcher sees, so the flag is set only when
        ' this clock's own file, such as 123456Response.txt, is present.
        sResponseFile = Path.Combine(tpSysInfo.NetResponsePath, sRmt & "Response.txt")
        If File.Exists(sResponseFile) Then
            Gotit_F = True
        End If

    End Sub
End Class
