' A wizard-style dialog that writes prepared records to a removable drive and waits for that drive
' to be removed and inserted again. A timer polls the drives through tpGetBririniaDrive and moves
' the on-screen steps forward using the flags Complete_F, Removed_F and Done_F, which only ever
' change from False to True. The Load handler registers the AutoPlay message, and WndProc then
' answers it so no AutoPlay prompt appears while drives go in and out. CreateNewStationFile
' separately builds fixed-width records from BririniaNew into Records.
Imports System.IO

Public Class DiaBririniaPastTrans

    Dim Records() As String
    Dim Complete_F As Boolean = False
    Dim Done_F As Boolean = False
    Dim Removed_F As Boolean = False
    Dim DriveLetter As String = ""

    ''' <summary>
    ''' Holds the id of the registered AutoPlay message and stays 0 until the Load handler sets it.
    ''' </summary>
    Dim g_QueryCanceLAutoPlay As UInteger = 0

    'Prevents the AutoPlay dialog from showing for USB and CD drives
    Protected Overrides Sub WndProc(ByRef m As System.Windows.Forms.Message)
        If m.Msg = g_QueryCanceLAutoPlay Then
            ' The shell reads a nonzero result to this message as a request to cancel AutoPlay.
            m.Result = New System.IntPtr(1)
        Else
            MyBase.WndProc(m)
        End If
    End Sub

    ''' <summary>
    ''' Each tick runs one of three phases: find the drive and write the file once, see that it was
    ''' removed, then see it again with a matching file.
    ''' </summary>
    Private Sub tmrDrive_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrDrive.Tick
        Dim fname As String

        DriveLetter = tpGetBririniaDrive()

        If Complete_F = False Then

            If DriveLetter <> "" Then
                lblUSBdrive.Visible = True
                picUSBDrive.Visible = True
                lblUSBdrive.Text = "Drive: " & DriveLetter
                lblChk1.Visible = True
                Complete_F = True
                ' This runs only once, because Complete_F blocks this branch afterwards, so the
                ' drive root is added to tpFileName a single time.
                tpFileName = Path.Combine(DriveLetter, tpFileName)
                TPWriteFile(tpFileName, tpRecords)
                lblStep1Text.Enabled = False
                lblNo1.Enabled = False
                lblStep2Text.Enabled = True
                lblNo2.Enabled = True
                LLInit.Visible = False
            Else
                btnNext.Enabled = False
                lblUSBdrive.Visible = True
                lblUSBdrive.Text = "Insert USB Drive"
                picUSBDrive.Visible = False
                lblChk1.Visible = False
                LLInit.Visible = True
                DriveLetter = ""
            End If
        ElseIf DriveLetter = "" Then
            ' The drive counts as removed only after the write, and only while the last step is
            ' still pending.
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
            ' This branch also runs on the ticks right after the write, while the drive is still
            ' inserted. The wait ends only after the drive has been removed and inserted again.
            If Done_F = False AndAlso Removed_F Then
                'File to upload. 1 per drive.
                fname = Dir(DriveLetter & "V******A.TPD")
                ' Dir returns an empty string when no file matches, so the form stays on step 3
                ' until the drive comes back with such a file.
                If fname <> "" Then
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

        If DriveLetter.Trim <> "" Then
        End If
    End Sub

    Private Sub DiaBririniaPastTrans_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' Windows returns the same id for the same string, which lets the shell and this form
            ' agree on the message.
            g_QueryCanceLAutoPlay = RegisterWindowMessage("QueryCancelAutoPlay")
        Catch ex As TypeLoadException
            ' No user32.dll here (DllNotFound or EntryPointNotFound): no message is registered, the id stays 0.
        End Try
    End Sub

    <System.Runtime.InteropServices.DllImport("user32.dll", EntryPoint:="RegisterWindowMessage", CharSet:=System.Runtime.InteropServices.CharSet.Unicode, SetLastError:=True)> _
          Private Shared Function RegisterWindowMessage(ByVal lpString As String) As UInt32
    End Function

    Private Declare Function GetDriveType Lib "kernel32" Alias "GetDriveTypeA" (ByVal nDrive As String) As Integer

    Private Sub btnNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNext.Click
        ' This button is enabled only after Done_F is set.
        Me.Close()
    End Sub

    Function tpGetBririniaDrive() As String
        Dim s As String

        Dim DriveList() As String            'Array of available local drive letters

        'Retrieve the removable drive that holds the clock marker file
        DriveLetter = ""
        DriveList = Directory.GetLogicalDrives()

        DriveLetter = ""
        For x = 0 To DriveList.GetUpperBound(0)
            ' Errors from one drive, such as a drive that is not ready, are ignored so the scan
            ' moves on to the next drive.
            Try
                ' This gives a consistent root form; "E:\" and "E:" both become "E:\" on Windows.
                s = DriveList(x).TrimEnd("\"c, "/"c) & IO.Path.DirectorySeparatorChar
                If s <> "A:\" And s <> "B:\" Then
                    If TPUtilityMod.isRemoveableDrive(s) Then
                        ' The first removable drive that has the marker file at its root is
                        ' returned, and an empty string is returned if none has it.
                        If IO.File.Exists(s & "V4520") Then
                            DriveLetter = s
                            Exit For
                        End If
                    End If
                End If
            Catch
            End Try
        Next

        Return DriveLetter

    End Function


    Sub CreateNewStationFile()
        Dim sRecord As String
        Dim ptempstr As String
        Dim pCompany As String
        Dim DHCP As String

        ' Each field is a two-digit code, a colon, the value padded to 29 characters and a "+";
        ' for example, the name "Ann" gives "24:Ann" followed by 26 spaces and a "+". PadRight
        ' never shortens a value, so only the company name is cut to 29.
        sRecord = "24:" & BririniaNew.Name.PadRight(29, " "c) & "+"

        pCompany = BririniaNew.CompanyName
        If pCompany.Length > 29 Then
            pCompany = pCompany.Substring(0, 29)
        End If
        sRecord = sRecord & "25:" & pCompany.PadRight(29, " "c) & "+"

        sRecord = sRecord & "27:" & BririniaNew.Password.PadRight(29, " "c) & "+"

        ' The formatted address is written back into BririniaNew, so the change lasts beyond this
        ' record.
        BririniaNew.IPAddress = FormatIPAddress(BririniaNew.IPAddress)      'fix any unformatted addresses
        sRecord = sRecord & "28:" & BririniaNew.IPAddress.PadRight(29, " "c) & "+"

        BririniaNew.SubnetMask = FormatIPAddress(BririniaNew.SubnetMask)
        sRecord = sRecord & "29:" & BririniaNew.SubnetMask.PadRight(29, " "c) & "+"

        If BririniaNew.DHCPEnabled Then
            DHCP = "Y"
            sRecord = sRecord & "31:" & DHCP.PadRight(29, " "c) & "+"
        Else
            DHCP = "N"
            sRecord = sRecord & "31:" & DHCP.PadRight(29, " "c) & "+"
        End If

        ptempstr = " "
        sRecord = sRecord & "04:" & ptempstr.PadRight(29, " "c) & "+"

        ptempstr = "Y"
        sRecord = sRecord & "99:" & ptempstr.PadRight(29, " "c) & "+"

        ' Because the text ends with "+", the 8 fields split into 9 elements, and the last one is
        ' empty.
        Records = sRecord.Split("+"c)
    End Sub

    Private Sub LLInit_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LLInit.LinkClicked
        Dim DiaUSB As FrmUSBDrive

        DiaUSB = New FrmUSBDrive
        DiaUSB.ShowDialog()
        ' A form shown with ShowDialog is not disposed when it closes, so it is disposed here.
        DiaUSB.Dispose()
    End Sub
End Class
