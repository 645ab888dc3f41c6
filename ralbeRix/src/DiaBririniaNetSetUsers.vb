' Pushes the user setup to the clock whose serial is in BririniaNew.SN, doing the work from a
' one-shot timer rather than in Load. Load hides the progress bar and starts tmrTransfer. The
' first tick disables the timer, counts users, writes the SET USERS command file and blocks in
' tpTimeOut. Meanwhile fswResponse_Changed sets the shared Gotit_F flag when the clock's response
' file appears. The outcome is shown through the text and colour of lblSuccessMsg, with a message
' box on timeout, on rejection or when the command cannot be written.
Imports tpClockMod.TPUtilityMod
Imports System.IO

''' <summary>
''' Dialog that sends SET USERS to the clock in BririniaNew as soon as it opens and shows the outcome
''' in lblSuccessMsg.
''' </summary>
Public Class DiaBririniaNetSetUsers

    ''---------------------------------------------------------------------
    ''       ¦ DiaNetSetUsers_Load       06/10/09
    ''       ¦--------------------------------------------------------------
    ''       ¦ Sends the SET USERS command.
    ''       ¦--------------------------------------------------------------
    ''       ¦
    ''       ¦
    ''       L______________________________________________________________
    Private Sub DiaNetSetUsers_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        pbarProgress.Enabled = False
        pbarProgress.Visible = False
        lblSuccessMsg.Text = "...."
        ' Starting the timer here, instead of sending directly, lets Load return so the dialog is
        ' shown before the blocking wait begins.
        tmrTransfer.Enabled = True

    End Sub
   
    Private Sub fswResponse_Changed(ByVal sender As Object, ByVal e As System.IO.FileSystemEventArgs) Handles fswResponse.Changed
        Dim sRmt As String = "", sResponseFile As String = ""

        ' Same serial cleanup as in the tick handler: 4520-123456 becomes 123456, giving the file
        ' name 123456Response.txt checked below.
        sRmt = BririniaNew.SN
        sRmt = sRmt.Replace("4520", "")
        sRmt = sRmt.Replace("-", "")

        sResponseFile = ""

        sResponseFile = Path.Combine(tpSysInfo.NetResponsePath, sRmt & "Response.txt")
        ' This handler only sets Gotit_F; the tick handler reads it after tpTimeOut returns.
        If File.Exists(sResponseFile) Then
            Gotit_F = True
        End If

    End Sub

    ''---------------------------------------------------------------------
    ''       ¦ btnClose_Click       06/16/09
    ''       ¦--------------------------------------------------------------
    ''       ¦ Closes the form
    ''       ¦--------------------------------------------------------------
    ''       ¦
    ''       ¦
    ''       L______________________________________________________________
    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub
    ''---------------------------------------------------------------------
    ''       ¦ btnCancel_Click       06/16/09
    ''       ¦--------------------------------------------------------------
    ''       ¦ Closes the form
    ''       ¦--------------------------------------------------------------
    ''       ¦
    ''       ¦
    ''       L______________________________________________________________
    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        
        ' After a successful transfer this button reads Close, but it still closes the dialog with
        ' Cancel.
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    ''---------------------------------------------------------------------
    ''       ¦ tmrTransfer_Tick       06/16/09
    ''       ¦--------------------------------------------------------------
    ''       ¦ Sends the SET USERS command to the Bririnia
    ''       ¦ Timer should not be enabled at load
    ''       ¦--------------------------------------------------------------
    ''       ¦
    ''       ¦
    ''       L______________________________________________________________
    Private Sub tmrTransfer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrTransfer.Tick
        ' SET USERS carries nothing after the tab.
        Dim sCmd As String = "SET USERS" & vbTab
        Dim sRmt As String = ""

        Dim nCount As Integer = 0

        pbarProgress.Enabled = True
        pbarProgress.Visible = True
        lblSuccessMsg.Text = "Transferring User Setup to Clock..."
        ' Disabled at once so the tick runs a single time; another tick would send the command
        ' again.
        tmrTransfer.Enabled = False

        'Get profile count for user length
        If tpSysInfo.Remote Then 'If Remote is our path
            ' Remote mode counts each CSV file in the cloud root as one user; locally the count is
            ' the number of active profiles.
            Dim userfiles() As String = Directory.GetFiles(tpCloudPath.Root, "*.CSV")
            nCount = userfiles.Length

        Else 'We are writing to the local database
            Dim ta As New alvovexDataTableAdapters.tblProfileTableAdapter
            nCount = ta.GetActiveProfileCount
        End If


        ' We need to strip off any non-numeric characters(i.e. 4520-)
        sRmt = BririniaNew.SN
        sRmt = sRmt.Replace("4520", "")
        sRmt = sRmt.Replace("-", "")

        'Wait for a response
        tpDeleteResponseFile(sRmt)

        Try
            fswResponse.Path = tpSysInfo.NetResponsePath.Replace("\"c, IO.Path.DirectorySeparatorChar) ' the watcher takes no backslashes (Mono)
            fswResponse.EnableRaisingEvents = True
            TimeOut_F = False

            If tpWriteNetCommandFile(sRmt, sCmd) Then
                Gotit_F = False
                ' Each user adds 250 ms to a 10 s base: 40 users give 40 * 250 + 10000 = 20000 ms,
                ' and zero users leave 10000 ms.
                If tpTimeOut((nCount * 250) + 10000) Then 'wait for response, longer for more users
                    MsgBox("Timed out!  The Bririnia Service is either not running or this particular clock is not connected.", MsgBoxStyle.Exclamation)
                    ' A timeout marks the transfer failed but does not return; the result block
                    ' below still runs if Gotit_F was set.
                    lblSuccessMsg.Text = "Tranfers failed!"
                    lblSuccessMsg.ForeColor = Color.Red
                    pbarProgress.Visible = False
                    pbarProgress.Enabled = False
                End If
                If Gotit_F Then
                    Dim ErrMsg As String = ""
                    If tpExtractResponse(sRmt, "SET USERS", ErrMsg) Then
                        lblSuccessMsg.Text = "All Users have been transferred successfully!"
                        lblSuccessMsg.ForeColor = Color.Green
                        pbarProgress.Visible = False
                        pbarProgress.Enabled = False
                        Me.btnCancel.Text = "Close"
                    Else
                        lblSuccessMsg.Text = "Tranfers failed!"
                        lblSuccessMsg.ForeColor = Color.Red
                        pbarProgress.Visible = False
                        pbarProgress.Enabled = False
                        MsgBox(ErrMsg, MsgBoxStyle.Exclamation)
                    End If
                End If


            Else
                ' Reached when tpWriteNetCommandFile returns False, so there is no reply to wait
                ' for.
                MsgBox("Unable to send the command to the Bririnia Service.", MsgBoxStyle.Exclamation)
                lblSuccessMsg.Text = "Tranfers failed!"
                lblSuccessMsg.ForeColor = Color.Red
                pbarProgress.Visible = False
                pbarProgress.Enabled = False
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
        ' Turned off after the Try on every path, so later changes in the response folder no
        ' longer set Gotit_F.
        fswResponse.EnableRaisingEvents = False

    End Sub
End Class
