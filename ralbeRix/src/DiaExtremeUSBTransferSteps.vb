' Windows Forms step screen for a two-step USB transfer that suppresses AutoPlay and reacts when a
' marked removable drive appears and is removed. Load registers the QueryCancelAutoPlay message
' and clears Complete_F. From then on, WndProc answers that message. The tmrDrive timer calls
' tpGetBririniaDrive on each tick. The first time a drive is found, the tick writes tpRecords to
' it for each pending setting flag and marks step one done. Later ticks wait until no such drive
' is found, then enable OK for step two.
Imports System.Runtime.InteropServices

Public Class DiaExtremeUSBTransferSteps

    <DllImportAttribute("user32.dll", CharSet:=CharSet.Unicode, EntryPoint:="RegisterWindowMessage", SetLastError:=True, ExactSpelling:=False)> _
    Private Shared Function RegisterWindowMessage(ByVal lpString As String) As UInt32
    End Function

    ''' <summary>
    ''' Registered message id, filled in by Load; it stays 0 until then or if registration fails.
    ''' </summary>
    Private g_QueryCanceLAutoPlay As UInt32 = 0

    Private DriveLetter As String = ""
    ''' <summary>
    ''' Starts True, so ticks before Load take the removal branch; Load sets it False so the tick
    ''' waits for insertion first.
    ''' </summary>
    Private Complete_F As Boolean = True

    ' This function adds the CancelAutoPlay Win32 message response to the Windows Message Loop.
    Protected Overrides Sub WndProc(ByRef m As Message)
        ' Setting Result to 1 and returning without calling the base handler tells Windows to
        ' cancel AutoPlay for the inserted media.
        If m.Msg = g_QueryCanceLAutoPlay Then
            m.Result = CType(1, IntPtr)
            Return
        End If

        MyBase.WndProc(m)
    End Sub

    Private Sub DiaExtremeUSBTransferSteps_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            g_QueryCanceLAutoPlay = RegisterWindowMessage("QueryCancelAutoPlay")
        Catch ex As TypeLoadException
            ' No user32.dll here (DllNotFound or EntryPointNotFound): no message is registered, the id stays 0.
        End Try
        Complete_F = False
        If ClockStns(ClkIndex).Number.Contains("2835-") = True Then
            picIcon.Image = My.Resources.Resources.Extreme_Blue_Icon
        End If
    End Sub

    Private Sub tmrDrive_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrDrive.Tick
        ' Refreshed on every tick, so both branches below see whether the drive is currently
        ' present.
        DriveLetter = tpGetBririniaDrive()
        If Complete_F = False Then
            If DriveLetter <> "" Then
                LLInit.Visible = False
                picUSBDrive.Visible = True
                lblUSBdrive.Visible = True
                lblUSBdrive.Text = "Drive: " & DriveLetter
                lblChk1.Visible = True

                ' Each pending flag is cleared before its write, and each one writes the same
                ' file, so several pending flags write it several times within one tick.
                If tpExtremeNameSetting_F = True Then
                    tpExtremeNameSetting_F = False
                    ' SetNameBySN runs only when tpSysInfo.Remote is False; the properties file is
                    ' written only when GetExtremeCloudProperties returns True.
                    If tpSysInfo.Remote = False Then
                        taExtreme.SetNameBySN(ClockStns(ClkIndex).Name, ClockStns(ClkIndex).Number)
                    End If
                    Dim tempRec As ExtremeStnRec
                    tempRec = New ExtremeStnRec
                    tempRec.SN = ClockStns(ClkIndex).Number
                    If GetExtremeCloudProperties(tempRec) = True Then
                        tempRec.Name = ClockStns(ClkIndex).Name.Trim
                        tpWriteExtremePropertiesFile(tempRec)
                    End If

                    TPWriteFile(DriveLetter & tpFileName, tpRecords)
                End If

                If tpExtremeDateTimeSetting_F = True Then
                    tpExtremeDateTimeSetting_F = False
                    TPWriteFile(DriveLetter & tpFileName, tpRecords)
                End If

                If tpExtremeGetPastSetting_F = True Then
                    tpExtremeGetPastSetting_F = False
                    TPWriteFile(DriveLetter & tpFileName, tpRecords)
                End If

                ' Later ticks skip this block and go to the removal branch, so the writes happen
                ' once per insertion.
                Complete_F = True
                lblStep1Text.Enabled = False
                lblStep2Text.Enabled = True
                lblNo1.Enabled = False
                lblNo2.Enabled = True
                lblStep2Bullet1.Enabled = False

            Else
                btnOK.Enabled = False
                picUSBDrive.Visible = False
                lblUSBdrive.Visible = True
                lblUSBdrive.Text = "Insert USB Drive"

                lblChk1.Visible = False

                DriveLetter = ""
                LLInit.Visible = True
            End If
        Else
            ' An empty DriveLetter here means the drive was taken out after the write, which
            ' finishes step two: OK is enabled and Cancel is disabled.
            If DriveLetter = "" Then
                LLInit.Visible = False
                lblChk2.Visible = True
                lblStep2Text.Enabled = False
                lblStep2Bullet1.Enabled = True
                btnOK.Enabled = True
                picUSBDrive.Visible = False
                lblUSBdrive.Visible = False
                lblUSBdrive.Text = "Insert USB Drive"

                btnCancel.Enabled = False

            End If

        End If

    End Sub
    Public Function tpGetBririniaDrive() As String

        DriveLetter = ""
        Dim s_drive As String
        Dim drives() As String = System.IO.Directory.GetLogicalDrives
        Dim i As Integer

        DriveLetter = ""
        For i = 0 To drives.GetUpperBound(0)
            Try
                ' Normalizes the root to one trailing separator, e.g. "E:\" becomes "E:" then
                ' "E:\" on Windows, so the comparisons and the file path below line up.
                s_drive = drives(i).TrimEnd("\"c, "/"c) & IO.Path.DirectorySeparatorChar
                ' Drive letters A and B are never probed.
                If s_drive <> "A:\" And s_drive <> "B:\" Then
                    If isRemoveableDrive(s_drive) Then
                        ' A removable drive qualifies only if a file named V4520 sits in its root.
                        If System.IO.File.Exists(s_drive & "V4520") = True Then
                            DriveLetter = s_drive
                            Exit For
                        End If
                    End If

                End If
            Catch

            End Try
        Next i

        ' Returns the first qualifying root, or "" when none matches.
        tpGetBririniaDrive = DriveLetter

    End Function

    Private Sub LLInit_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LLInit.LinkClicked
        ' Opens modal and is disposed once closed; the timer keeps checking drives afterwards.
        Dim InitDiag As FrmUSBDrive
        InitDiag = New FrmUSBDrive
        InitDiag.ShowDialog()
        InitDiag.Dispose()
    End Sub
End Class
