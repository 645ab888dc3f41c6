' Runs a wizard page that sets up a new clock through a USB stick, polled by tmrDrive. On the
' first tick that finds a removable drive holding a V4520 file, it writes the station records and
' an employee setup file to the stick. Once the stick has been removed and later shows a reply
' file matching V******A.TPI, it parses that reply into BririniaNew. It then stores the clock in
' the local database or, when tpSysInfo.Remote is set, writes a properties file. Complete_F,
' Removed_F and Done_F carry progress across ticks, while DriveLetter and Records are shared
' between the tick handler and the helpers. The form also answers the QueryCancelAutoPlay message
' so Windows AutoPlay does not start for the stick.
Imports System.IO
Imports System.Runtime.InteropServices

Public Class WizBririnia4NewStationSteps


    Private Declare Function GetDriveType Lib "kernel32" Alias "GetDriveTypeA" (ByVal nDrive As String) As Integer

    ''' <summary>
    ''' Lines built by CreateNewStationFile and written to the stick by step one of the tick
    ''' handler, then set to Nothing once written.
    ''' </summary>
    Dim Records() As String
    ''' <summary>
    ''' Set once step one has written its files; from then on the tick handler skips step one.
    ''' </summary>
    Dim Complete_F As Boolean = False
    ''' <summary>
    ''' Set once the reply file has been found, so it is read and registered only once and later
    ''' removals no longer reset the step labels.
    ''' </summary>
    Dim Done_F As Boolean = False
    ''' <summary>
    ''' The stick has been pulled since step 1, so a reply file found now is the clock's.
    ''' </summary>
    Dim Removed_F As Boolean = False
    ''' <summary>
    ''' Holds a drive root with a trailing separator, such as E:\, or "". tpGetBririniaDrive
    ''' overwrites it on every call, and the file names below are built by appending to it.
    ''' </summary>
    Dim DriveLetter As String = ""

    ' Auto play change
    '06/21/2012
    'START***************
    <DllImport("user32.dll", CharSet:=CharSet.Unicode, SetLastError:=True)> _
    Private Shared Function RegisterWindowMessage(ByVal lpString As String) As UInt32
    End Function

    ''' <summary>
    ''' Message id obtained by RegisterWindowMessage in the Load handler; it stays 0 until then.
    ''' </summary>
    Private g_QueryCanceLAutoPlay As UInt32 = 0
    'END **************

    Protected Overrides Sub WndProc(ByRef m As System.Windows.Forms.Message)
        ' Answering 1 to the registered QueryCancelAutoPlay message tells the shell to cancel
        ' AutoPlay for the inserted stick; every other message goes to the base form.
        If m.Msg = g_QueryCanceLAutoPlay Then
            m.Result = CType(1, IntPtr)

        Else
            MyBase.WndProc(m)
        End If

    End Sub

    ''' <summary>
    ''' Next and Previous both only close the form; neither moves the wizard itself.
    ''' </summary>
    Private Sub btnNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNext.Click
        Me.Close()
    End Sub

    Private Sub btnPrev_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrev.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Registers the AutoPlay message id on load so that WndProc can recognise it.
    ''' </summary>
    Private Sub WizBririnia4NewStationSteps_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            g_QueryCanceLAutoPlay = RegisterWindowMessage("QueryCancelAutoPlay")
        Catch ex As TypeLoadException
            ' No user32.dll here (DllNotFound or EntryPointNotFound): no message is registered, the id stays 0.
        End Try
    End Sub

    ' --------------------------------------------------------------------------------------------------------
    ' Name	            : 	tmrDrive_Tick
    ' Module            :	WizBririnia4
    ' Purpose	        :   Display wizard steps
    '                       Read driver status.  If the bririnia clock is drive is present create the 
    '                       station file if it exists.
    ' --------------------------------------------------------------------------------------------------------
    Private Sub tmrDrive_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrDrive.Tick
        ' Works as a three-stage state machine, one stage per tick: step one until a drive is
        ' found, then waiting for the stick to be pulled, then waiting for the clock's reply file
        ' once the stick is back.
        Dim Line As String
		' --------------------------------------------------------------------
		' Scan USB drives for the correct file type
		' --------------------------------------------------------------------
		DriveLetter = tpGetBririniaDrive() ' Get the drive letter 
		' -----------------------------------------------------------
		' Step #1 complete
		' -----------------------------------------------------------
        If Complete_F = False Then
            ' A found drive gets the station records and the employee setup file. Otherwise the
            ' page asks for the stick, keeps Next disabled and offers the LLInit link.
            If DriveLetter <> "" Then
                lblUSBdrive.Visible = True
                picUSBDrive.Visible = True
                lblUSBdrive.Text = "Drive: " + DriveLetter
                lblChk1.Visible = True
                CreateNewStationFile()
                Complete_F = True
                ' DriveLetter already ends in a separator, so plain concatenation gives a root
                ' path such as E:\V000000.TPI.
                Line = DriveLetter + "V000000.TPI"
                tpWriteFile(Line, Records) ' clock acknowledgement file.
                ' Cleared after writing, so the array is not kept for later ticks.
                Records = Nothing
				Line = Path.Combine(DriveLetter, "V000000.TPS")
				' Remote installs take the employee setup from the cloud; all others take it from
				' local data.
				If tpSysInfo.Remote Then
					tpWriteEmployeeSetupFileFromCloud(Line)
				Else
					tpWriteEmployeeSetupFile(Line)
				End If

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
            Exit Sub
        End If
        ' -----------------------------------------------------------------
        ' Step #2 and #3 Complete
        ' -----------------------------------------------------------------
        If DriveLetter = "" Then
            If Done_F = False Then
                Removed_F = True
                lblChk2.Visible = True
                lblStep2Text.Enabled = False
                lblNo2.Enabled = False
                lblStep2Bullet1.Enabled = True
                lblStep2Bullet2.Enabled = True

                lblStep3Text.Enabled = True
                lblNo3.Enabled = True
                lblUSBdrive.Visible = True
                lblUSBdrive.Text = "Insert USB Drive"

                picUSBDrive.Visible = False
            End If
            Exit Sub
        End If
        ' --------------------------------------------------
        ' New station file
        ' --------------------------------------------------
        If Done_F = False AndAlso Removed_F Then
            ' Polled on every tick while the stick is back in this PC; any six characters may stand
            ' between V and A.
            If Dir(DriveLetter + "V******A.TPI") <> "" Then ' Wait for file
                ' Set before reading, so later ticks never process the same reply twice.
                Done_F = True
                tpReadStationFile()
                If tpSysInfo.Remote = False Then
                    Dim NewLogicalName As String
                    Dim adptr As New ralbeRix.alvovexNetworkTableAdapters.tbl4520TableAdapter

                    ' Points the adapter at tpNetwork.mdb under TPDataPath.Root before any query,
                    ' then looks up the serial number; an empty logical name means the clock is
                    ' not yet in the table.
                    adptr.Connection.ConnectionString = tpChangeDatabaseDataSource(CStr(My.Settings("tpNetworkConnectionString")), Path.Combine(TPDataPath.Root, "tpNetwork.mdb"))
                    NewLogicalName = adptr.GetLogicalName(BririniaNew.SN)
                    If NewLogicalName = "" Then
                        ' A new clock is inserted with sync, location and Ethernet switched off
                        ' and with the default location name.
                        BririniaNew.SyncEnabled = False
                        BririniaNew.SyncInterval = False
                        BririniaNew.Location = taLocation.GetDefaultLocationName()
                        BririniaNew.LocationEnable = False
                        BririniaNew.EthernetEnabled = False
                        adptr.InsertBririnia(BririniaNew.Name, BririniaNew.SN, BririniaNew.CompanyName, BririniaNew.MfgDate, _
                                          BririniaNew.Version, "Jan 1, 2010", BririniaNew.IPAddress, _
                                          BririniaNew.SubnetMask, BririniaNew.MACAddress, BririniaNew.Password, _
                                          BririniaNew.EthernetEnabled, BririniaNew.Gateway, BririniaNew.DHCPEnabled, _
                                          BririniaNew.SyncEnabled, BririniaNew.SyncInterval, False, BririniaNew.Location, _
                                          BririniaNew.LocationEnable)
                    Else
                        MsgBox("This Bririnia Clock is already registered." & vbCrLf & vbCrLf & _
                               "This clocks name and password have been updated.", _
                               MsgBoxStyle.Exclamation)
                        gboxNewStation.Text = "Existing Clock"
                    End If
                Else
                    ' Remote installs give the clock the system's own location and write a
                    ' properties file instead of touching the database.
                    BririniaNew.Location = tpSysInfo.Location
                    BririniaNew.LocationEnable = False
                    tpWriteBririniaPropertiesFile(BririniaNew)
                End If

                ' Shows the parsed name and serial number and enables Next, which finishes this
                ' page.
                gboxNewStation.Visible = True
                lblLogicalName.Text = BririniaNew.Name
                lblSerialNumber.Text = BririniaNew.SN
                lblStep2Bullet1.Enabled = False
                lblStep2Bullet2.Enabled = False
                lblChk3.Visible = True
                btnNext.Enabled = True
                btnExit.Visible = False
                lblStep3Text.Enabled = True

                lblUSBdrive.Visible = True
                lblUSBdrive.Text = "Drive: " + DriveLetter
                picUSBDrive.Visible = True
            End If
        End If

    End Sub

    Public Function tpGetBririniaDrive() As String
		' -------------------------------------------------------------------------------
		' Returns with "" if the Bririnia drive is not plugged in or the
		' drive letter of the Bririnia clock.
		' -------------------------------------------------------------------------------
		Dim Drives() As String
        Dim DriveLetterNdx As Integer
        Dim Drive As String

        ' Clears the shared field first, so a scan with no match returns "" and leaves DriveLetter
        ' empty.
        DriveLetter = ""

        ' ------------------------------------------------------------------------------
        ' Check if Bririnia drive is mounted
        ' ------------------------------------------------------------------------------
        Drives = Directory.GetLogicalDrives()
        DriveLetter = ""
        For DriveLetterNdx = 0 To Drives.GetUpperBound(0)
            ' Any exception while probing one drive skips that drive, and the scan continues with
            ' the next.
            Try
                ' Normalises each root to a single trailing separator, so "E:/" and "E:\" both
                ' become E:\ and the A:/B: checks and the V4520 path compare the same form.
                Drive = Drives(DriveLetterNdx).TrimEnd("\"c, "/"c) & IO.Path.DirectorySeparatorChar
                If Drive <> "A:\" And Drive <> "B:\" Then
                    ' Only a removable drive carrying a V4520 file at its root counts; the first
                    ' such drive in GetLogicalDrives order wins.
                    If isRemoveableDrive(Drive) Then ' Changed from Drive <> "C:\" 10/18/2010
                        If File.Exists(Drive + "V4520") Then
                            DriveLetter = Drive
                            Exit For
                        End If
                    End If
                End If

            Catch
            End Try
        Next
        Return DriveLetter

    End Function


    ' ------------------------------------------------------------------------
    ' Name       :	CreateNewStationFile
    ' Parameters :	
    ' Returns    :	
    ' Module     :	Display2
    ' Purpose    : 
    ' -------------------------------------------------------------------------
    Public Sub CreateNewStationFile()
        Dim TempStr, S, S1 As String

        ' Each record is a two-digit code, a colon and a value padded to 29 characters, ended by
        ' +. PadRight never shortens, so a name or password longer than 29 characters stays whole;
        ' only the company name is cut first. A true DHCP flag, for example, gives "31:Y" followed
        ' by 28 spaces.
        S = "24:" + BririniaNew.Name.PadRight(29, " "c) + "+"
        ' -----------------------------------------------
        '  Company Name
        ' -----------------------------------------------
        S1 = BririniaNew.CompanyName
        If S1.Length > 29 Then S1 = S1.Substring(0, 29)
        S = S + "25:" + S1.PadRight(29, " "c) + "+"
        S = S + "27:" + BririniaNew.Password.PadRight(29, " "c) + "+"  ' Password - no encryption inserted 5/25/12
        ' -----------------------------------------------
        '  IP address
        ' ------------------------------------------------
        BririniaNew.IPAddress = FormatIPAddress(BririniaNew.IPAddress)
        ' The formatted address was also stored back into BririniaNew, so the later database insert
        ' uses the same form.
        S = S + "28:" + BririniaNew.IPAddress.PadRight(29, " "c) + "+"
        ' -----------------------------------------------
        '  Subnet
        ' ------------------------------------------------
        BririniaNew.SubnetMask = FormatIPAddress(BririniaNew.SubnetMask)
        S = S + "29:" + BririniaNew.SubnetMask.PadRight(29, " "c) + "+"
        ' ------------------------------------------------------------
        '  DHCP
        ' ---------------------------------------------------------------
        If BririniaNew.DHCPEnabled Then
            TempStr = "Y"
            S = S + "31:" + TempStr.PadRight(29, " "c) + "+"
        Else
            TempStr = "N"
            S = S + "31:" + TempStr.PadRight(29, " "c) + "+"
        End If
        ' -----------------
        ' Timezone
        ' -----------------
        TempStr = " "
        S = S + "04:" + TempStr.PadRight(29, " "c) + "+"
        ' ---------------------------
        '  Cloud
        ' -------------------------------
        TempStr = "Y"
        S = S + "99:" + TempStr.PadRight(29, " "c) + "+"

        ' Splitting on + yields one element per record plus a trailing empty element, because S
        ' ends with +; tpWriteFile receives that array.
        Records = S.Split(CType("+", Char()))  ' Array containing records 
    End Sub

    ' ------------------------------------------------------------------------
    ' Name       :	tpReadStationFile
    ' Parameters :	
    ' Returns    :	
    '
    ' Purpose    : Loads BririniaNew structure with values from its TP and CD files
    '
    'Change log
    '05/25/12 	Corrected bugs:	531, 959 
    '10/23/09 	Modified for Bririnia version 2.28
    '01/05/09 removed paycode
    ' ------------------------------------------------------------------------
    Public Sub tpReadStationFile()
        Dim Filename As String
        Dim Stln As String, sentence As String
        Dim Temp, Field As String
        Dim Sentences() As String
        Dim I As Integer
        Dim SN As String

        ' Finds the first reply file by wildcard and reads it whole, so this needs DriveLetter set
        ' and such a file present.
        Filename = Dir(DriveLetter + "V******A.TPI")	' Network file
        Filename = Path.Combine(DriveLetter, Filename)
        Stln = tpReadFile(Filename)

        ' Splits on CR only, and Trim_CRLF removes any leftover LF. The loop stops one short of
        ' the upper bound, so text after the last CR is ignored.
        Sentences = Stln.Split(CChar(vbCr))
        Field = ""
        SN = ""
        For I = 0 To Sentences.GetUpperBound(0) - 1
            sentence = Sentences(I)
            sentence = Trim_CRLF(sentence)
            ' A record has a colon at position 2, so each sentence must be at least three
            ' characters long. The two-character code is matched against numeric cases by implicit
            ' conversion, and the first unlisted code ends parsing through Exit For.
            If sentence.Substring(2, 1) = ":" Then ' Is this a record?
                Temp = sentence.Substring(0, 2)
                Field = sentence.Substring(3)
                Select Case Temp
                    Case 50
                        ' Only code 51 stores a serial number into BririniaNew.
                        SN = Trim(Field)

                    Case 51
                        SN = Trim(Field)
                        ' The serial number needs at least ten characters and is split 4 and 6;
                        ' for example, 1234567890 becomes 1234-567890.
                        SN = SN.Substring(0, 4) + "-" + SN.Substring(4, 6)
                        BririniaNew.SN = SN

                    Case 52
                        BririniaNew.MfgDate = FormatBririniaDate(Trim(Field))

                    Case 53
                        BririniaNew.Version = FormatVersion(Trim(Field))

                    Case 54
                        BririniaNew.Name = Trim(Field)

                    Case 55
                        BririniaNew.CompanyName = Trim(Field)

                    Case 56

                    Case 57
                        ' The password is stored untrimmed, unlike the other fields.
                        BririniaNew.Password = Field

                    Case Else
                        Exit For
                End Select
            End If
        Next I
        ' Deleting the reply file after parsing keeps a later Dir call from finding it again.
        File.Delete(Filename) ' Delete the file from USB stick

    End Sub

    ' --------------------------------------------------------------------------------------------------------
    ' Name	            : FormatBririniaDate
    ' Module            :	
    ' Callable From	    : 
    ' Purpose	        : Converts Bririnia date YYYYMMDDHHMM to a display date yyyy-mm-dd hh:mm
    '
    ' Parameters        : S = string 
    '
    ' Returns           :	the formatted date, or "" if it is not a valid date
    '
    ' Change log        :	
    ' --------------------------------------------------------------------------------------------------------
    Public Function FormatBririniaDate(ByVal S As String) As String
        Dim TempDate As String = ""

        ' Twelve digits become yyyy-MM-dd HH:mm, and ten digits get a 20 century prefix first.
        ' IsDate rejects impossible values, and any other length returns "".
        Select Case S.Length
            Case 12	'YYYYMMDDHHMM
                S = S.Substring(0, 4) + "-" + S.Substring(4, 2) + "-" + _
                    S.Substring(6, 2) + " " + S.Substring(8, 2) + ":" + _
                    S.Substring(10, 2)
                If IsDate(S) = True Then
                    Return S
                Else
                    Return ""
                End If
            Case 10	'YYMMDDHHMM
                S = "20" + S.Substring(0, 2) + "-" + S.Substring(2, 2) + "-" + _
                    S.Substring(4, 2) + " " + S.Substring(6, 2) + ":" + _
                    S.Substring(8, 2)
                If IsDate(S) = True Then
                    Return S
                Else
                    Return ""
                End If

            Case Else
                Return ""
        End Select

    End Function

    Function FormatVersion(ByVal S As String) As String
        Dim ReturnString As String = "00.00"


        ' Inserts a point after the leading digits: 228 becomes 2.28 and 1234 becomes 12.34. One
        ' or two characters get .00 appended, so 5 becomes 5.00, while empty or longer input gives
        ' 00.00.
        Select Case S.Length
            Case 0
                Return "00.00"
            Case 1
                Return S + ".00"
            Case 2
                Return S + ".00"
            Case 3
                Return S.Substring(0, 1) + "." + S.Substring(1, 2)
            Case 4
                ReturnString = S.Substring(0, 2) + "." + S.Substring(2, 2)
            Case Else
                Return "00.00"
        End Select
        Return ReturnString
    End Function
    ''' <summary>
    ''' Opens FrmUSBDrive modally and disposes of it once it closes.
    ''' </summary>
    Private Sub LLInit_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LLInit.LinkClicked
        Dim Frm As New FrmUSBDrive
        Frm.ShowDialog()
        Frm.Dispose()
    End Sub
End Class
