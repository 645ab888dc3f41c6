' Guides the user through a USB drive exchange: a timer repeatedly scans for a removable drive
' holding a V4520 file, writes tpRecords to it once, waits for the drive to be removed, then waits
' for it to come back with an X*.DAT or X*.XBD file before enabling Next. Three flags shared
' between Load and the Tick handler record how far the sequence has got. While the form is active,
' it answers the shell's QueryCancelAutoPlay message so that AutoPlay is cancelled for the
' inserted drive.
Imports System.IO
Imports System.Runtime.InteropServices
Public Class DiaExtremeGetPastTransfer

#Region "Declares"

    ''' <summary>
    ''' Registered id of the QueryCancelAutoPlay message, filled in by Load.
    ''' </summary>
    Private g_QueryCanceLAutoPlay As UInteger = &H0
    Private DriveLetter As String = ""
    ''' <summary>
    ''' Set once the file has been written to the first inserted drive.
    ''' </summary>
    Private Complete_F As Boolean = False
    ''' <summary>
    ''' Set once the returned drive holds a result file; after that, the Tick handler changes
    ''' nothing further.
    ''' </summary>
    Private Done_F As Boolean = False
    ''' <summary>
    ''' Set when the drive disappears after the write, so that a drive still inserted after the
    ''' write is not checked for results.
    ''' </summary>
    Private Removed_F As Boolean = False

#End Region


    ''' <summary>
    ''' Returning 1 for the registered message tells the shell to cancel AutoPlay; every other
    ''' message goes to the normal handling.
    ''' </summary>
    Protected Overrides Sub WndProc(ByRef m As Message)
        If m.Msg = g_QueryCanceLAutoPlay Then
            ' + tell Windows that we handled the message:
            m.Result = New IntPtr(1)
        Else
            ' Let the form's default window procedure 
            ' handle the message.
            MyBase.WndProc(m)
        End If

    End Sub

    Private Sub DiaExtremeGetPastTransfer_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            g_QueryCanceLAutoPlay = RegisterWindowMessage("QueryCancelAutoPlay")
        Catch ex As TypeLoadException
            ' No user32.dll here (DllNotFound or EntryPointNotFound): no message is registered, the id stays 0.
        End Try
        ' Resetting the flags makes each showing of the form start again at step 1.
        Complete_F = False
        Done_F = False
        Removed_F = False
    End Sub

    Private Declare Unicode Function RegisterWindowMessage Lib "user32.dll" Alias "RegisterWindowMessageW" _
    (ByVal lpString As String) As UInt32




    ''' <summary>
    ''' Each tick re-scans the drives and moves through step 1 (write), step 2 (remove) and step 3
    ''' (reinsert with results).
    ''' </summary>
    Private Sub tmrDrive_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrDrive.Tick
        DriveLetter = tpGetBririniaDrive()

        If Complete_F = False Then
            If DriveLetter <> "" Then
                LLInit.Visible = False
                picUSBDrive.Visible = True
                lblUSBdrive.Visible = True
                lblUSBdrive.Text = "Drive: " & DriveLetter
                lblChk1.Visible = True

                ' write send clock setup file
                tpExtremeGetPastSetting_F = False
                ' Runs only once, because Complete_F is set straight after it.
                TPWriteFile(DriveLetter & tpFileName, tpRecords)

                ' display instructions
                Complete_F = True
                lblStep1Text.Enabled = False
                lblStep2Text.Enabled = True
                lblNo1.Enabled = False
                lblNo2.Enabled = True
                lblStep2Bullets.Enabled = False

            Else
                btnNext.Enabled = False
                picUSBDrive.Visible = False
                lblUSBdrive.Visible = True
                lblUSBdrive.Text = "Insert USB Drive"
                lblChk1.Visible = False
                DriveLetter = ""
                LLInit.Visible = True
            End If
        Else
            If DriveLetter = "" Then
                If Done_F = False Then
                    Removed_F = True
                    lblChk2.Visible = True
                    lblStep2Text.Enabled = False
                    lblNo2.Enabled = False
                    lblStep2Bullets.Enabled = True
                    lblStep3Text.Enabled = True
                    lblNo3.Enabled = True
                    lblUSBdrive.Visible = True
                    lblUSBdrive.Text = "Insert USB Drive"
                    picUSBDrive.Visible = False
                End If
            Else
                ' Removed_F must be set, so the result check starts only after the drive has been
                ' taken out and reinserted.
                If Done_F = False And Removed_F Then
                    If Dir(DriveLetter & "X*******.DAT") <> "" _
                    Or Dir(DriveLetter & "X*******.XBD") <> "" Then
                        Done_F = True
                        lblStep2Bullets.Enabled = False
                        lblChk3.Visible = True
                        btnNext.Enabled = True
                        btnExit.Visible = False
                        lblStep3Text.Enabled = False
                        lblNo3.Enabled = False
                        lblStep4Text.Enabled = True
                        lblNo4.Enabled = True
                        lblUSBdrive.Visible = True
                        lblUSBdrive.Text = "Drive: " & DriveLetter
                        picUSBDrive.Visible = True
                    End If
                End If
            End If
        End If


    End Sub

    ''' <summary>
    ''' Returns the first qualifying drive root, or an empty string if none is found, and also
    ''' stores it in the DriveLetter field.
    ''' </summary>
    Public Function tpGetBririniaDrive() As String
        Dim TmpDRV As String
        DriveLetter = ""

        TmpDRV = ""

        For Each drv As String In Directory.GetLogicalDrives()
            ' An exception on one drive is swallowed, so the scan moves on to the next drive.
            Try

                ' Normalises the root to end in one separator, so "E:\" stays "E:\" and matches
                ' the floppy checks and the file path below.
                TmpDRV = drv.TrimEnd("\"c, "/"c) & IO.Path.DirectorySeparatorChar
                If TmpDRV <> "A:\" And TmpDRV <> "B:\" Then
                    If isRemoveableDrive(TmpDRV) Then
                        If (File.Exists(TmpDRV & "V4520") = True) Then
                            DriveLetter = TmpDRV
                            Exit For
                        End If
                    End If
                End If
            Catch
            End Try
        Next
        Return DriveLetter

    End Function

    Private Sub LLInit_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LLInit.LinkClicked
        ' The modal dialog is disposed after it closes, because ShowDialog does not dispose it.
        Dim dia As New FrmUSBDrive
        dia.ShowDialog()
        dia.Dispose()
    End Sub
End Class
