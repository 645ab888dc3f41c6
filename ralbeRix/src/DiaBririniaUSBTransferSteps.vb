' A dialog polls on a timer for a removable drive that holds a "V4520" file, writes the pending
' settings or employee setup file to it once, then waits for that drive to disappear before
' enabling OK. Complete_F splits the tick handler into a write phase and a removal phase. The
' window also answers the registered QueryCancelAutoPlay message so AutoPlay stays quiet while it
' is open. Load registers that message id and resets Complete_F.
Imports System.Runtime.InteropServices
Public Class DiaBririniaUSBTransferSteps

    Private DriveLetter As String = ""
    ''' <summary>
    ''' Becomes True after the write; from then on each tick only watches for the drive to be
    ''' removed.
    ''' </summary>
    Private Complete_F As Boolean = False
    ''' <summary>
    ''' Message id from RegisterWindowMessage, compared against each incoming window message.
    ''' </summary>
    Private g_QueryCanceLAutoPlay As UInteger = 0

    Protected Overrides Sub WndProc(ByRef m As System.Windows.Forms.Message)

        ' A result of 1 to QueryCancelAutoPlay asks the shell to cancel AutoPlay; all other
        ' messages go to the base handler.
        If (m.Msg = g_QueryCanceLAutoPlay) Then
            ' Disable AutoPlay:
            m.Result = CType(1, System.IntPtr)
        Else
            MyBase.WndProc(m)
        End If
    End Sub
    <System.Runtime.InteropServices.DllImport("user32.dll", SetLastError:=True, CharSet:=System.Runtime.InteropServices.CharSet.Unicode)> _
                                Private Shared Function RegisterWindowMessage(ByVal lpString As String) As UInteger
    End Function

    Private Sub OK_Button_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnOK.Click
        Me.DialogResult = DialogResult.OK
        Me.Close()
    End Sub

    Private Sub DiaBririniaUSBTransferSteps_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            g_QueryCanceLAutoPlay = RegisterWindowMessage("QueryCancelAutoPlay")
        Catch ex As TypeLoadException
            ' No user32.dll here (DllNotFound or EntryPointNotFound): no message is registered, the id stays 0.
        End Try
        Complete_F = False
    End Sub
    Private Sub tmrDrive_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrDrive.Tick

        DriveLetter = tpGetBririniaDrive()

        ' Write phase: a found drive gets the files and sets Complete_F; otherwise the insert
        ' prompt is shown and OK stays disabled.
        If Not Complete_F Then
            If Not DriveLetter = "" Then
                LLInit.Visible = False
                picUSBDrive.Visible = True
                lblUSBdrive.Visible = True
                lblUSBdrive.Text = "Drive: " & DriveLetter
                lblChk1.Visible = True
                If tpBririniaWizardMod.tpBririniaSettings_F Then
                    TPWriteFile(DriveLetter & tpFileName, tpRecords)
                End If
                If tpBririniaWizardMod.tpBririniaGetPastSetting_F Then
                    ' Consumed here, unlike tpBririniaSettings_F above, which is left set.
                    tpBririniaGetPastSetting_F = False
                    TPWriteFile(DriveLetter & tpFileName, tpRecords)
                End If
                If tpBririniaWizardMod.tpBririniaEmployeeSetup_F Then
                    tpBririniaEmployeeSetup_F = False
                    Dim Fname As String = ""
                    ' With Number "4520-0012" and drive "E:\", the name becomes "E:\V0012.TPS".
                    Fname = DriveLetter & "V" & tpClockMod.ClockStns(tpClockMod.ClkIndex).Number.Replace("4520-", "") + ".TPS"
                    ' Remote selects whether the employee data is written from the cloud source or
                    ' the local one.
                    If Not tpSysInfo.Remote Then
                        tpWriteEmployeeSetupFile(Fname)
                    Else
                        tpWriteEmployeeSetupFileFromCloud(Fname)
                    End If
                End If
                Complete_F = True
                lblStep1Text.Enabled = False
                lblStep2Text.Enabled = True
                lblNo1.Enabled = False
                lblNo2.Enabled = True
                lblStep2Bullet1.Enabled = False
                lblStep2Bullet2.Enabled = False
            Else
                LLInit.Visible = True
                btnOK.Enabled = False
                picUSBDrive.Visible = False
                lblUSBdrive.Visible = True
                lblUSBdrive.Text = "Insert USB Drive"
                lblChk1.Visible = False
                DriveLetter = ""
            End If
        Else
            ' Removal phase: once no matching drive is found, step 2 is marked done, OK is enabled
            ' and Cancel disabled.
            If DriveLetter = "" Then
                LLInit.Visible = False    ' not need to verify the bririnia drive again
                lblChk2.Visible = True
                lblStep2Text.Enabled = False
                lblStep2Bullet1.Enabled = True
                lblStep2Bullet2.Enabled = True
                btnOK.Enabled = True

                picUSBDrive.Visible = False
                lblUSBdrive.Visible = False
                lblUSBdrive.Text = "Insert USB Drive"
                btnCancel.Enabled = False
            End If
        End If


    End Sub
    Public Function tpGetBririniaDrive() As String
        Dim ListOfDrives() As String
        ' The field is updated as a side effect as well as returned.
        DriveLetter = ""
        Dim DriveName As String = ""
        ListOfDrives = System.IO.Directory.GetLogicalDrives
        DriveLetter = ""
        Dim i As Integer
        ' Drives are checked in the order GetLogicalDrives returns them; the first match wins.
        For i = 0 To ListOfDrives.GetUpperBound(0)
            ' An error on one drive, such as one that is not ready, only skips that drive.
            Try
                ' Turns "E:\" or "E:/" into "E:\" with the platform separator.
                DriveName = ListOfDrives(i).TrimEnd("\"c, "/"c) & IO.Path.DirectorySeparatorChar
                If (Not DriveName = "A:\") And (Not DriveName = "B:\") Then
                    If isRemoveableDrive(DriveName) Then
                        If System.IO.File.Exists(DriveName + "V4520") Then
                            DriveLetter = DriveName
                            Exit For
                        End If
                    End If
                End If
            Catch ex As Exception
            End Try
        Next

        ' Returns "" when nothing matches, which the tick handler reads as no drive present.
        Return DriveLetter
    End Function

    Private Sub LinkLabel1_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LLInit.LinkClicked
        ' Using disposes the drive dialog once it closes.
        Using dlgUsbDrive As New FrmUSBDrive
            dlgUsbDrive.ShowDialog()
        End Using
    End Sub
End Class
