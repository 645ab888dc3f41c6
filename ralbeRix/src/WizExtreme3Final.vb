' Runs a wizard step that trades files with a clock through a USB stick. A timer polls for a
' removable drive that carries a V4520 marker file, writes a setup file of fixed-width records to
' it, waits for the stick to be pulled and put back, then reads the reply file into tpNewXStn. The
' fields DriveLetter, Complete_F, Removed_F and Done_F carry that progress from one tick to the
' next, so the steps must come in this order: write, removal, reinsertion, read. Next then saves
' tpNewXStn, either to the local database or as a properties file on remote systems, and closes
' with Yes. While the form is open, Windows AutoPlay prompts are cancelled through a registered
' window message.
Imports System.IO
Imports System.Runtime.InteropServices


Public Class WizExtreme3Final
    ''' <summary>
    ''' Root of the drive found on the last poll, such as "E:\", or "" when there is none;
    ''' tpGetBririniaDrive overwrites it on every tick.
    ''' </summary>
    Dim DriveLetter As String = ""
    ''' <summary>
    ''' Set once the setup file has been written; after that the timer only watches for the stick's
    ''' removal and reinsertion.
    ''' </summary>
    Dim Complete_F As Boolean = False
    ''' <summary>
    ''' Set once a reply file has been read; later ticks then leave the form as it is.
    ''' </summary>
    Dim Done_F As Boolean = False
    ' The stick has been pulled since the setup file was written, so a reply file found now is
    ' the clock's.
    Dim Removed_F As Boolean = False

    ''' <summary>
    ''' Id of the registered "QueryCancelAutoPlay" message; it stays 0 until the form loads.
    ''' </summary>
    Dim g_QueryCanceLAutoPlay As UInteger = 0

    <DllImport("user32.dll", CharSet:=CharSet.Unicode, SetLastError:=True)> _
    Private Shared Function RegisterWindowMessage(ByVal lpString As String) As UInteger
    End Function

    Protected Overrides Sub WndProc(ByRef m As System.Windows.Forms.Message)
        ' The shell sends this registered message to the foreground window before it starts
        ' AutoPlay, and a result of 1 cancels the prompt the inserted stick would raise.
        If (m.Msg = g_QueryCanceLAutoPlay) Then
            m.Result = CType(1, IntPtr)
            Return
        End If

        MyBase.WndProc(m)
    End Sub

    Private Sub BtnNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnNext.Click
        ' Local systems store the clock in the database; remote ones write a properties file
        ' instead.
        If tpSysInfo.Remote = False Then
            Dim tbl2830TA As New alvovexNetworkTableAdapters.tbl2830TableAdapter
            Dim xNum As Integer = CInt(tbl2830TA.ExtremeCount(tpNewXStn.SN))

            ' Rows are matched on serial number: a count of 0 means insert, otherwise the row is
            ' updated, with SN passed again as the last argument to pick the row.
            If xNum = 0 Then
                taExtreme.InsertExtreme(tpNewXStn.Name, _
                               tpNewXStn.SN, _
                               tpNewXStn.CompanyName, _
                               tpNewXStn.MfgDate, _
                               tpNewXStn.Version, _
                               tpNewXStn.ResetDate, _
                               tpNewXStn.LastImportdate, _
                               tpNewXStn.Head, _
                               tpNewXStn.Tail, "", tpNewXStn.Location, False)
            Else
                taExtreme.UpdateExtreme(tpNewXStn.Name, _
                                    tpNewXStn.SN, _
                                    tpNewXStn.CompanyName, _
                                    tpNewXStn.MfgDate, _
                                    tpNewXStn.Version, _
                                    tpNewXStn.ResetDate, _
                                    tpNewXStn.LastImportdate, _
                                    tpNewXStn.Head, _
                                    tpNewXStn.Tail, "", False, tpNewXStn.Location, tpNewXStn.SN)

            End If
        Else
            'CALL THE SUB-ROUTINE TO SAVE THE EXTREME PROPERTY FILE
            CreateExtremePropertiesFile(tpNewXStn)
        End If

        tpNewClock_F = True
        ' Each button closes with its own DialogResult: Yes for Next, No for Back and Cancel for
        ' Cancel.
        Me.DialogResult = Windows.Forms.DialogResult.Yes
        Me.Dispose()
        Me.Close()
    End Sub

    Private Sub BtnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnCancel.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub BtnPrev_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnPrev.Click
        Me.DialogResult = Windows.Forms.DialogResult.No
        Me.Close()
    End Sub

    Private Sub DiaWizFour_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' Registered message ids are the same in every process for the same string, so the
            ' shell and this form agree on the id.
            g_QueryCanceLAutoPlay = RegisterWindowMessage("QueryCancelAutoPlay")
        Catch ex As TypeLoadException
            ' No user32.dll here (DllNotFound or EntryPointNotFound): no message is registered, the id stays 0.
        End Try

        ' The blue variant swaps in its own icons; the same flag also changes the setup file's
        ' name and date format in CreateNewExtremeFile.
        If tpExtremeBlueWiz_F Then
            picIcon.Image = My.Resources.Extreme_Cloud_Blue_Icon
            picNewClock.Image = My.Resources.Extreme_Cloud_Blue_Icon

        End If

    End Sub

    Private Sub tmrDrive_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrDrive.Tick
        Dim tbl2830TA As New alvovexNetworkTableAdapters.tbl2830TableAdapter
        ' Polled on every tick; "" means no removable drive with the marker file is present.
        DriveLetter = tpGetBririniaDrive()

        If Complete_F = False Then
            If DriveLetter <> "" Then
                ' First sighting of the stick: the setup file is written at once and the wizard
                ' moves to step 2.
                CreateNewExtremeFile()
                lblUSBdrive.Visible = True
                picUSBDrive.Visible = True
                lblUSBdrive.Text = "Drive: " & DriveLetter
                lblChk1.Visible = True

                Complete_F = True
                lblStep1Text.Enabled = False : lblNo1.Enabled = False
                lblStep2Text.Enabled = True : lblNo2.Enabled = True

                LLInit.Visible = False
            Else
                ' Next stays disabled until a reply file has been read.
                BtnNext.Enabled = False
                lblUSBdrive.Visible = True
                lblUSBdrive.Text = "Insert USB Drive"
                picUSBDrive.Visible = False
                lblChk1.Visible = False

                LLInit.Visible = True

                DriveLetter = ""
            End If
        Else
            'The setup file has been created.
            'Now we want to know when the drive comes back so we can read the new file.

            If DriveLetter = "" Then
                ' Once a reply has been read, pulling the stick again changes nothing.
                If Done_F = False Then
                    Removed_F = True
                    lblChk2.Visible = True
                    lblStep2Text.Enabled = False : lblNo2.Enabled = False
                    lblStep2Bullet1.Enabled = True

                    lblStep3Text.Enabled = True : lblNo3.Enabled = True

                    lblUSBdrive.Visible = True
                    lblUSBdrive.Text = "Insert USB Drive"
                    picUSBDrive.Visible = False

                End If
            Else
                If Done_F = False AndAlso Removed_F Then
                    ' Dir returns only the first matching file name, so the drive root is put back
                    ' in front of it; the TPI reply is preferred, and the XBS pattern is tried
                    ' only when no TPI matches.
                    tpFileName = Dir(DriveLetter & "X*****AA.TPI") 'Make sure we get the right file
                    If tpFileName <> "" Then
                        Done_F = True
                        tpFileName = DriveLetter & tpFileName
                        FillXRec_DAT(tpFileName, tpNewXStn)
                    Else
                        tpFileName = Dir(DriveLetter & "X*******.XBS") 'Make sure we get the right file
                        If tpFileName <> "" Then
                            Done_F = True
                            tpFileName = DriveLetter & tpFileName
                            FillXRec_XBlue(tpFileName, tpNewXStn)
                        End If
                    End If

                    'Data is filled in. Now we can check to see if Clock is already registered in the system
                    'and if so, show user error message.
                    If Done_F Then
                        gboxNewClock.Visible = True

                        ' Remote systems count the subfolders of the cloud path whose names have
                        ' six characters and start with X; local ones count the rows with this
                        ' serial number.
                        Dim XtremeNum As Integer = 0
                        If tpSysInfo.Remote Then
                            If Not System.IO.Directory.Exists(tpCloudPath.ExtremePath) Then
                                System.IO.Directory.CreateDirectory(tpCloudPath.ExtremePath)
                            End If

                            Dim D() As String = System.IO.Directory.GetDirectories(tpCloudPath.ExtremePath)
                            Dim fName As String
                            For i As Integer = 0 To D.GetUpperBound(0)
                                fName = Path.GetFileName(D(i))
                                If fName.Substring(0, 1) = "X" And fName.Length = 6 Then
                                    XtremeNum = XtremeNum + 1
                                End If

                            Next
                        Else

                            XtremeNum = CInt(tbl2830TA.ExtremeCount(tpNewXStn.SN))
                        End If
                        If XtremeNum > 0 Then
                            MsgBox("This Extreme Clock is already registered in the system as Clock: " & vbCrLf & _
                                   vbCrLf & "         " & tpNewXStn.Name, vbExclamation)
                        End If

                        lblLogicalName.Text = tpNewXStn.Name
                        lblSN.Text = tpNewXStn.SN
                        ' The reply file is deleted once it has been read, so the stick no longer
                        ' carries it.
                        File.Delete(tpFileName)

                        BtnNext.Enabled = True
                        lblStep2Bullet1.Enabled = False
                        lblChk3.Visible = True
                        BtnNext.Enabled = True
                        BtnCancel.Visible = False

                        lblStep3Text.Enabled = True
                        lblUSBdrive.Visible = True
                        lblUSBdrive.Text = "Drive: " & DriveLetter
                        picUSBDrive.Visible = True

                        BtnCancel.Enabled = False
                        BtnPrev.Enabled = False
                    End If

                End If

            End If
        End If
    End Sub

    Public Function tpGetBririniaDrive() As String
        DriveLetter = ""
        Dim tpDrives As String

        Dim objDrives() As String = Directory.GetLogicalDrives
        DriveLetter = ""
        ' The first match in GetLogicalDrives order wins; A: and B: are skipped.
        For i As Integer = 0 To objDrives.GetUpperBound(0)
            ' Any exception raised while one drive is checked skips only that drive, and the loop
            ' goes on.
            Try
                ' Each root is brought to end in exactly one separator, so "E:\" and "E:" both
                ' become "E:\".
                tpDrives = objDrives(i).TrimEnd("\"c, "/"c) & IO.Path.DirectorySeparatorChar

                If tpDrives <> "A:\" And tpDrives <> "B:\" Then
                    If isRemoveableDrive(tpDrives) Then
                        If IO.File.Exists(tpDrives & "V4520") Then
                            DriveLetter = tpDrives
                            Exit For
                        End If
                    End If
                End If
            Catch
            End Try
        Next
        Return DriveLetter

    End Function

    Public Sub CreateNewExtremeFile()
        ' The name is cut to 17 characters, the width of each record's value. The company is cut
        ' to 14 when it has 15 or more, so a 20-character company keeps 14 and is padded with 3
        ' spaces.
        If tpNewXStn.Name.Length > 17 Then
            tpNewXStn.Name = tpNewXStn.Name.Substring(0, 17)
        End If

        Dim tpDateTime As Date
        ' Each record is a two-digit tag, a colon, a value padded to 17 and a "+" separator: 24
        ' name, 25 company, 03 reset time, 04 empty, 99 Y.
        Dim xTemp As String = "24:" & tpNewXStn.Name.PadRight(17, " "c) & "+"
        If tpNewXStn.CompanyName.Length >= 15 Then
            tpNewXStn.CompanyName = tpNewXStn.CompanyName.Substring(0, 14)
        End If
        xTemp = xTemp & "25:" & tpNewXStn.CompanyName.PadRight(17, " "c) & "+"

        Dim xDateTime As String
        ' A ResetDate of "Now" takes the current time; any other value must parse as a date, or
        ' CDate throws.
        If tpNewXStn.ResetDate = "Now" Then
            tpDateTime = CDate(tpAdjustforDayLightSavings(Format(Now(), "yyyy/MM/dd HH:mm"), -1))
        Else
            Dim xDate As Date = CDate(tpNewXStn.ResetDate)
            tpDateTime = CDate(tpAdjustforDayLightSavings(Format(xDate, "yyyy/MM/dd") & " " & _
                                                          Format(xDate, "HH:mm"), -1))
        End If

        ' Classic files get yyMMddHHmm, ten digits padded with seven spaces. The blue format is 19
        ' characters long, so PadRight adds nothing and that field is 19 wide.
        If tpExtremeBlueWiz_F Then
            xDateTime = Format(tpDateTime, "yyyy-MM-dd HH:mm:ss")
        Else
            xDateTime = Format(tpDateTime, "yyMMddHHmm")
        End If

        xTemp = xTemp & "03:" & xDateTime.PadRight(17, " "c) & "+"
        xTemp = xTemp & "04:                 " & "+"
        xTemp = xTemp & "99:Y                " & "+"

        ' The string ends with "+", so Split gives the five records plus an empty last element.
        tpRecords = xTemp.Split("+"c)

        'Let's now create the List file based on template.
        If tpExtremeBlueWiz_F Then
            ' DriveLetter already ends with a separator, so the name is added straight onto it.
            tpFileName = DriveLetter & "X0000000.XBI"
        Else
            tpFileName = DriveLetter & "X0000000.TPI"
        End If

        TPWriteFile(tpFileName, tpRecords)
    End Sub

    Private Sub LLInit_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LLInit.LinkClicked
        ' Shown modally and disposed as soon as it closes; the link is only visible while no stick
        ' is found.
        Dim tpFrm As New FrmUSBDrive

        tpFrm.ShowDialog()
        tpFrm.Dispose()

    End Sub
End Class
