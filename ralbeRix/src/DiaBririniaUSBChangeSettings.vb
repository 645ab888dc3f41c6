' Edits a clock station's name and six-digit admin password, loading and saving them through cloud
' properties in remote mode or the local 4520 table adapter otherwise. Load fills the text boxes
' and registers the QueryCancelAutoPlay message that WndProc answers to suppress AutoPlay while
' the form is open. Next validates the password, stores the values, writes a change-settings file,
' sets the global file name and flag, then closes with OK.
Imports tpClockMod
Imports System.Security.AccessControl
Imports System.Runtime.InteropServices
Imports System.Runtime.InteropServices.Marshal

Public Class DiaBririniaUSBChangeSettings
    Private tpNofDrives2 As Integer
    Private ta4520 As New alvovexNetworkTableAdapters.tbl4520TableAdapter
    Private VStn As New BririniaStnRec

#Region "Autoplay Disable"
    <DllImport("user32.dll", CharSet:=CharSet.Unicode, SetLastError:=True)> _
    Private Shared Function RegisterWindowMessage(ByVal lpString As String) As UInt32
    End Function

    Private g_QueryCanceLAutoPlay As UInt32 = 0
    ''' <summary>
    ''' Until Load registers the message, the id it compares against is 0.
    ''' </summary>
    Protected Overrides Sub WndProc(ByRef m As Message)
        ' Trap QueryCanceLAutoPlay

        If m.Msg = g_QueryCanceLAutoPlay Then
            m.Result = 1 ' Disable AutoPlay
        Else
            MyBase.WndProc(m)
        End If
    End Sub
#End Region

    Private Sub DiaBririniaUSBChangeSettings_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If tpSysInfo.Remote Then
            VStn.SN = ClockStns(ClkIndex).Number
            ' If the cloud properties cannot be read, the form shows these defaults instead.
            If GetBririniaCloudProperties(VStn) = False Then
                VStn.Name = "Bririnia Clock"
                VStn.Password = "123456"
            End If
            TxtStationName.Text = VStn.Name
            txtAdminPassword.Text = VStn.Password
        Else
            TxtStationName.Text = ta4520.GetLogicalName(ClockStns(ClkIndex).Number)
            txtAdminPassword.Text = ta4520.GetPassword(ClockStns(ClkIndex).Number)
        End If

        Try
            g_QueryCanceLAutoPlay = RegisterWindowMessage("QueryCancelAutoPlay")
        Catch ex As TypeLoadException
            ' No user32.dll here (DllNotFound or EntryPointNotFound): no message is registered, the id stays 0.
        End Try

    End Sub
    Private Sub btnNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNext.Click
        ' The pattern matches any text holding a non-digit, so "12a456" is rejected. An empty box
        ' passes here and is caught by the length check.
        If txtAdminPassword.Text Like "*[!0-9]*" Then
            MsgBox("The password must be all numeric.", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        If txtAdminPassword.Text.Length <> 6 Then
            MsgBox("The password must be a 6 digit number.", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        Dim k As String = ClockStns(ClkIndex).Number
        If Not tpSysInfo.Remote Then

            ta4520.SetLogicalName(TxtStationName.Text, k)
            ta4520.SetPassword(txtAdminPassword.Text, k)
        Else
            VStn.Name = TxtStationName.Text
            VStn.Password = txtAdminPassword.Text
            tpWriteBririniaPropertiesFile(VStn)
        End If
        ' This keeps the in-memory station list in step with the saved name.
        ClockStns(ClkIndex).Name = TxtStationName.Text

        tpCreateChangeSettingsFile(TxtStationName.Text.Trim, txtAdminPassword.Text.Trim)
        ' For example, number "4520-0017" gives "V0017.TPI".
        tpFileName = "V" & ClockStns(ClkIndex).Number.Replace("4520-", "") & ".TPI"
        tpBririniaSettings_F = True

        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()

    End Sub
End Class
