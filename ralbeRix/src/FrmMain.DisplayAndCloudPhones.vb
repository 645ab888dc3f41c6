' Lays out the main form's clock display from the shared tpClockMod.ClockStns slots, either as a
' grid or as icon-and-label slots 0–39, then sizes the window and sets its title through
' ResizeMainForm. Other routines keep the phone table in step with those slots and with cloud
' folders: RemoveOrphanPhones deletes phone rows that no visible slot matches, and the two
' UpdateNetworkWithCloud routines insert or update rows from per-phone folders.
' GetSystemInformation and GetRegInfo read the first tblSystem row into the shared tpSysInfo
' record. DisplayClocks and ResizeMainForm then read View, Ent and Remote from that record.
' CheckForExistingInstance ends the application when another process with the same name is
' running.
#Region "Imports"

Imports ralbeRix.tpClockMod
Imports ralbeRix.TPUtilityMod
Imports System.IO

#End Region

Partial Public Class FrmMain
    Inherits System.Windows.Forms.Form

#Region "Method Inits"

    'Declare the objects on the form

#End Region

#Region "Methods"

    ''' <summary>
    ''' Rebuilds the whole clock display on each call. It counts slots, picks list or icon view from
    ''' tpSysInfo.View, and fills that view. It then resizes the form and sets the title. The
    ''' controls of the view not chosen are hidden, so a later call after View changes switches
    ''' between the two views.
    ''' </summary>
    Public Sub DisplayClocks()

        'Determine the number of clocks
        NumStns = 0
        ' NumStns counts only the unbroken run of visible slots starting at slot 0, because the
        ' first hidden slot stops the count. For example, visible slots 0, 1 and 3 give NumStns =
        ' 2. The loop bound of 250 caps the count at 251.
        For i = 0 To 250
            If tpClockMod.ClockStns(i).Visible = False Then Exit For
            NumStns += 1
        Next i

        'If there are more than 39 clocks, then force the list view
        'because the form does not resize to a proper screen past 39 screens
        If NumStns > 39 Then
            ' The override is written into the shared tpSysInfo, so it stays in force for
            ' ResizeMainForm below and for later calls.
            tpClockMod.tpSysInfo.View = "List"
        End If

        'Display the clocks
        Dim NumRows As Object
        ' NumRows and NumRows2 are declared As Object, so setting their Font below is resolved at
        ' run time.
        Dim NumRows2 As Object
        Dim RowIdx As Integer
        ' In list view the icon slots are hidden and the form becomes resizable. The close button
        ' gives way to dgvClocks, and the grid is refilled from scratch.
        If tpClockMod.tpSysInfo.View = "List" Then

            'Disable all icons and labels
            For i = 0 To 39
                PicStnlst(i).Visible = False
                lblStnLst(i).Visible = False
                lblConnLst(i).Visible = False
            Next i

            'Change the view to list
            Me.FormBorderStyle = Windows.Forms.FormBorderStyle.Sizable
            btnClose.Visible = False
            dgvClocks.Visible = True
            ' Clearing first keeps rows from a previous call from appearing twice.
            dgvClocks.Rows.Clear()

            'Load clock information into grid
            For i = 0 To tpClockMod.ClockCapacity
                ' Unlike the count above, this loop walks every slot up to ClockCapacity and adds
                ' each visible one, so slots after a gap still get a row.
                If tpClockMod.ClockStns(i).Visible = True Then

                    ' Column 0 holds the slot index i, not the row position, which RowIdx holds.
                    RowIdx = dgvClocks.Rows.Add(i, tpClockMod.ClockStns(i).idx, tpClockMod.ClockStns(i).Type, _
                    tpClockMod.ClockStns(i).Name, tpClockMod.ClockStns(i).Number, tpClockMod.ClockStns(i).Location, _
                    tpClockMod.ClockStns(i).NoOfTrans)

                    ' Rows for clocks with pending transactions (NoOfTrans > 0) get their own bold
                    ' red style.
                    If tpClockMod.ClockStns(i).NoOfTrans > 0 Then
                        NumRows = New DataGridViewCellStyle
                        NumRows.Font = New Font(dgvClocks.Font, FontStyle.Bold)
                        dgvClocks.Rows(RowIdx).DefaultCellStyle = NumRows
                        dgvClocks.Rows(RowIdx).DefaultCellStyle.ForeColor = Color.Red
                    End If

                    ' Names containing "Evaluation" or "Expired" get the same bold red look. When
                    ' a row also has transactions, this second style replaces the first with an
                    ' identical appearance.
                    If tpClockMod.ClockStns(i).Name.Contains("Evaluation") Or tpClockMod.ClockStns(i).Name.Contains("Expired") Then
                        NumRows2 = New DataGridViewCellStyle
                        NumRows2.Font = New Font(dgvClocks.Font, FontStyle.Bold)
                        dgvClocks.Rows(RowIdx).DefaultCellStyle = NumRows2
                        dgvClocks.Rows(RowIdx).DefaultCellStyle.ForeColor = Color.Red
                    End If

                End If
            Next i

        Else

            ' Icon view walks only slots 0–39, while the grid branch above walks up to
            ' ClockCapacity.
            dgvClocks.Visible = False
            btnClose.Visible = True

            'Change the view to standard
            For i = 0 To 39
                ' Each visible slot is shown first, and the type case below may hide it again. A
                ' slot that is not visible in ClockStns hides all three of its controls in the
                ' Else branch.
                If tpClockMod.ClockStns(i).Visible Then

                    PicStnlst(i).Visible = True
                    lblStnLst(i).Visible = True

                    ' The type string picks the icon and the right-click menu, and the four phone
                    ' types always show without a connection label. A type that matches no case
                    ' stays visible with whatever image and menu the slot already had.
                    Select Case tpClockMod.ClockStns(i).Type

                        Case "iPhone"
                            PicStnlst(i).Image = My.Resources.iPhone_Cloud_Icon
                            PicStnlst(i).ContextMenuStrip = cmnuPhoneRightClick
                            lblStnLst(i).ContextMenuStrip = cmnuPhoneRightClick
                            lblConnLst(i).Visible = False

                        Case "Android"
                            PicStnlst(i).Image = My.Resources.iPhone_Cloud_Icon
                            PicStnlst(i).ContextMenuStrip = cmnuPhoneRightClick
                            lblStnLst(i).ContextMenuStrip = cmnuPhoneRightClick
                            lblConnLst(i).Visible = False

                        Case "XBlue Android"
                            PicStnlst(i).Image = My.Resources.Phone_Cloud_Blue_Icon
                            PicStnlst(i).ContextMenuStrip = cmnuPhoneRightClick
                            lblStnLst(i).ContextMenuStrip = cmnuPhoneRightClick
                            lblConnLst(i).Visible = False

                        Case "XBlue iPhone"
                            PicStnlst(i).Image = My.Resources.Phone_Cloud_Blue_Icon
                            PicStnlst(i).ContextMenuStrip = cmnuPhoneRightClick
                            lblStnLst(i).ContextMenuStrip = cmnuPhoneRightClick
                            lblConnLst(i).Visible = False

                        Case "Tap"
                            ' VB's And binds tighter than Or, so this reads (Cloud And Ent) Or
                            ' (Not Cloud) Or Remote. A local clock always shows, and a cloud clock
                            ' shows only on an Ent system or in remote mode. For example,
                            ' Cloud=True, Ent=False and Remote=False give False, so the slot is
                            ' hidden. The same test guards each non-phone type below.
                            If tpClockMod.ClockStns(i).Cloud And tpSysInfo.Ent Or Not tpClockMod.ClockStns(i).Cloud Or tpSysInfo.Remote Then
                                If tpClockMod.ClockStns(i).Cloud Then
                                    PicStnlst(i).Image = My.Resources.Tap_Cloud_Icon
                                Else
                                    PicStnlst(i).Image = My.Resources.Tap_Icon
                                End If
                                PicStnlst(i).ContextMenuStrip = cmnuTapRightClick
                                lblStnLst(i).ContextMenuStrip = cmnuTapRightClick
                                lblConnLst(i).Visible = False
                            Else
                                PicStnlst(i).Visible = False
                                lblStnLst(i).Visible = False
                                lblConnLst(i).Visible = False
                            End If

                        Case "Bririnia"
                            If tpClockMod.ClockStns(i).Cloud And tpSysInfo.Ent Or Not tpClockMod.ClockStns(i).Cloud Or tpSysInfo.Remote Then
                                If tpClockMod.ClockStns(i).Cloud Then
                                    PicStnlst(i).Image = My.Resources.Bririnia_Cloud_Icon
                                Else
                                    PicStnlst(i).Image = My.Resources.Bririnia_Icon
                                End If
                                lblConnLst(i).Visible = False
                                ' The connection label shows only when tpService_F is set and the
                                ' clock is on the network. The next line hides it again for a
                                ' cloud clock when not in remote mode. For example,
                                ' tpService_F=True, Network=True, Cloud=True and Remote=False
                                ' leave the label hidden.
                                If tpService_F AndAlso tpClockMod.ClockStns(i).Network Then lblConnLst(i).Visible = True
                                If Not tpSysInfo.Remote And tpClockMod.ClockStns(i).Cloud Then lblConnLst(i).Visible = False
                                PicStnlst(i).ContextMenuStrip = cmnuBririniaRightClick
                                lblStnLst(i).ContextMenuStrip = cmnuBririniaRightClick
                            Else
                                PicStnlst(i).Visible = False
                                lblStnLst(i).Visible = False
                                lblConnLst(i).Visible = False
                            End If
                        Case "Extreme"
                            If tpClockMod.ClockStns(i).Cloud And tpSysInfo.Ent Or Not tpClockMod.ClockStns(i).Cloud Or tpSysInfo.Remote Then
                                If tpClockMod.ClockStns(i).Cloud Then
                                    PicStnlst(i).Image = My.Resources.Extreme_Cloud_Icon
                                Else
                                    PicStnlst(i).Image = My.Resources.Extreme_Icon
                                End If
                                PicStnlst(i).ContextMenuStrip = cmnuExtremeRightClick
                                lblStnLst(i).ContextMenuStrip = cmnuExtremeRightClick
                                lblConnLst(i).Visible = False
                            Else
                                PicStnlst(i).Visible = False
                                lblStnLst(i).Visible = False
                                lblConnLst(i).Visible = False
                            End If

                        Case "Extreme Blue"
                            If tpClockMod.ClockStns(i).Cloud And tpSysInfo.Ent Or Not tpClockMod.ClockStns(i).Cloud Or tpSysInfo.Remote Then
                                If tpClockMod.ClockStns(i).Cloud Then
                                    PicStnlst(i).Image = My.Resources.Extreme_Cloud_Blue_Icon
                                Else
                                    PicStnlst(i).Image = My.Resources.Extreme_Blue_Icon
                                End If
                                PicStnlst(i).ContextMenuStrip = cmnuExtremeRightClick
                                lblStnLst(i).ContextMenuStrip = cmnuExtremeRightClick
                                lblConnLst(i).Visible = False
                            Else
                                PicStnlst(i).Visible = False
                                lblStnLst(i).Visible = False
                                lblConnLst(i).Visible = False
                            End If

                        Case "PC"
                            If tpClockMod.ClockStns(i).Cloud And tpSysInfo.Ent Or Not tpClockMod.ClockStns(i).Cloud Or tpSysInfo.Remote Then
                                If tpClockMod.ClockStns(i).Cloud Then
                                    ' Cloud PCs are looked up by LicenseNumber, and local PCs
                                    ' below by Number. A result of -1 picks the expired icon,
                                    ' 10000 the licensed icon, and any other positive count the
                                    ' evaluation icon. A result of 0 or another negative matches
                                    ' no case and leaves the image unchanged.
                                    Select Case tpPCCloudExpirationDays(tpClockMod.ClockStns(i).LicenseNumber)
                                        Case Is = -1 'Means Expired Cloud
                                            PicStnlst(i).Image = My.Resources.PC_Cloud_Expired_Icon
                                        Case Is = 10000 'Means Licensed Cloud
                                            PicStnlst(i).Image = My.Resources.PC_Cloud_Icon
                                        Case Is > 0

                                            PicStnlst(i).Image = My.Resources.PC_Cloud_Eval_Icon
                                    End Select
                                Else
                                    Select Case tpPCExpirationDays(tpClockMod.ClockStns(i).Number)
                                        Case Is = -1      'Means Expired
                                            PicStnlst(i).Image = My.Resources.PC_Expired_Icon
                                        Case Is = 10000   'Means Licensed
                                            PicStnlst(i).Image = My.Resources.PC_Icon
                                        Case Is > 0
                                            PicStnlst(i).Image = My.Resources.PC_Eval_Icon
                                    End Select
                                End If
                                PicStnlst(i).ContextMenuStrip = cmnuPCRightClick
                                lblStnLst(i).ContextMenuStrip = cmnuPCRightClick
                                lblConnLst(i).Visible = False
                            Else
                                PicStnlst(i).Visible = False
                                lblStnLst(i).Visible = False
                                lblConnLst(i).Visible = False
                            End If

                    End Select

                    ' Label text follows the view menu. If several items are checked the last one
                    ' wins, and if none is checked the label keeps its previous text.
                    If mnuViewByName.Checked Then lblStnLst(i).Text = tpClockMod.ClockStns(i).Name
                    If mnuViewByNumber.Checked Then lblStnLst(i).Text = tpClockMod.ClockStns(i).Number
                    If mnuViewByLocation.Checked Then lblStnLst(i).Text = tpClockMod.ClockStns(i).Location

                    ' The colour is reset to black first so a slot reused for another clock does
                    ' not keep an earlier red. Only "Expired" is checked here, while the list view
                    ' also turns "Evaluation" red.
                    lblStnLst(i).ForeColor = Color.Black
                    If tpClockMod.ClockStns(i).NoOfTrans > 0 Then lblStnLst(i).ForeColor = Color.Red
                    If tpClockMod.ClockStns(i).Name.Contains("Expired") Then lblStnLst(i).ForeColor = Color.Red

                Else
                    PicStnlst(i).Visible = False
                    lblStnLst(i).Visible = False
                    lblConnLst(i).Visible = False
                End If
            Next i

        End If

        'Resize the form and add the title bar
        ResizeMainForm(tpClockMod.NumStns)

        ' In remote mode the title shows the remote Location from tpSysInfo.
        If tpClockMod.tpSysInfo.Remote Then
            Me.Text = "LanriLin - Remote: " & tpClockMod.tpSysInfo.Location
        Else
            Me.Text = "LanriLin - Local"
        End If

    End Sub
    ''' <summary>
    ''' Loads every phone row and, for each one, looks for a visible slot whose Type and Number
    ''' equal the row's Type and PhoneNumber. A row with no such slot is deleted by its PhoneNumber.
    ''' For example, an "iPhone" row with number 100 is kept only while some visible slot has Type
    ''' "iPhone" and Number 100. Deletes go to the database while the loop reads the table already
    ''' loaded in dtP, so the loop's rows do not shift.
    ''' </summary>
    Public Sub RemoveOrphanPhones()

        'Clean up system by removing all phones no longer in clocks
        Dim dtP As DataTable = taPhone.GetData
        For i = 0 To dtP.Rows.Count - 1
            Dim Found As Boolean = False
            For x = 0 To tpClockMod.ClockCapacity
                If tpClockMod.ClockStns(x).Visible = True Then
                    ' A slot of the row's own phone kind counts as a match (Android and XBlue
                    ' phones as well as iPhones).
                    If tpClockMod.ClockStns(x).Type = dtP.Rows(i).Item("Type") Then
                        If tpClockMod.ClockStns(x).Number = dtP.Rows(i).Item("PhoneNumber") Then
                            Found = True
                        End If
                    End If
                End If
            Next x

            'Delete Phone from database table if not detected in a view clock
            If Found = False Then
                taPhone.DeletePhone(dtP.Rows(i).Item("PhoneNumber"))
            End If

        Next i

    End Sub
    ''' <summary>
    ''' Sets the form size from the view and the count passed in, which DisplayClocks takes from
    ''' tpClockMod.NumStns. It then shows the no-devices panel when the count is 0, and it always
    ''' returns True.
    ''' </summary>
    Public Function ResizeMainForm(ByVal NumStns As Integer) As Boolean

        Dim rc As Boolean = True

        ' List view gets one fixed starting size. DisplayClocks has already made the border
        ' sizable for this view.
        If tpClockMod.tpSysInfo.View = "List" Then
            Me.Width = 610
            Me.Height = 575
        Else

            'Size Height of the form
            Select Case NumStns
                ' Height grows in bands of ten stations: 0–9 gives 225, 10–19 gives 360, 20–29
                ' gives 500 and 30–39 gives 630. A count above 39 matches no case and leaves the
                ' height as it was, and DisplayClocks forces list view for those counts.
                Case 0, 1, 2, 3, 4, 5, 6, 7, 8, 9
                    Me.Height = 225
                Case 10, 11, 12, 13, 14, 15, 16, 17, 18, 19
                    Me.Height = 360
                Case 20, 21, 22, 23, 24, 25, 26, 27, 28, 29
                    Me.Height = 500
                Case 30, 31, 32, 33, 34, 35, 36, 37, 38, 39
                    Me.Height = 630
            End Select

            'Form Width
            Select Case NumStns
                ' Width grows by 100 for each station from 5 to 9 (5 gives 610, 9 gives 1010) and
                ' stays at 1020 from 10 to 39. Counts 1–4 share 510, and a count of 0 gets 557.
                Case 0
                    Me.Width = 557
                Case 1, 2, 3, 4
                    Me.Width = 510
                Case 5
                    Me.Width = 610
                Case 6
                    Me.Width = 710
                Case 7
                    Me.Width = 810
                Case 8
                    Me.Width = 910
                Case 9
                    Me.Width = 1010
                Case 10, 11, 12, 13, 14, 15, 16, 17, 18, 19
                    Me.Width = 1020
                Case 20, 21, 22, 23, 24, 25, 26, 27, 28, 29
                    Me.Width = 1020
                Case 30, 31, 32, 33, 34, 35, 36, 37, 38, 39
                    Me.Width = 1020
            End Select

        End If

        'If no devices exist, show the no devices panel
        If NumStns = 0 Then
            PanelNoDevices.Visible = True
            ' The cloud links on the empty panel appear only in remote mode.
            If tpSysInfo.Remote Then
                LLabelCloudFolder.Visible = True
                LLabelLearnCloud.Visible = True
            Else
                LLabelCloudFolder.Visible = False
                LLabelLearnCloud.Visible = False
            End If

        Else
            PanelNoDevices.Visible = False

        End If

        Return rc

    End Function
    ''' <summary>
    ''' Counts running processes that share this process's name, so a count above one means another
    ''' copy is running. Application.Exit asks the forms to close but does not stop this method, so
    ''' control still returns to the caller.
    ''' </summary>
    Public Sub CheckForExistingInstance()

        Dim procs() As Process = Process.GetProcessesByName(System.Diagnostics.Process.GetCurrentProcess.ProcessName)
        If procs.Length > 1 Then
            MessageBox.Show("This application is already running.", _
                            "Multiple Instances are not allowed", _
                            MessageBoxButtons.OK, _
                            MessageBoxIcon.Warning)
            Application.Exit()
        End If

    End Sub
    ''' <summary>
    ''' Reads the first tblSystem row into tpSysInfo and TPTimeBeforeAutoLunch. It returns True only
    ''' when the stored serial number validates or equals "Eval". A null or unrecognised serial
    ''' number gives False. An empty table also gives False, after a default row has been written.
    ''' </summary>
    Public Function GetSystemInformation() As Boolean

        'System Variables
        Dim rc As Boolean
        Dim dtc As New ralbeRix.alvovexDataTableAdapters.tblSystemTableAdapter
        Dim oDs As New ralbeRix.alvovexData
        dtc.Connection.ConnectionString = My.Settings("TPDataConnectionString")
        ' A failed fill is swallowed and leaves tblSystem empty, which sends control to the
        ' default-row branch below.
        Try
            dtc.Fill(oDs.tblSystem)
        Catch ex As Exception
        End Try
        Dim dt As DataTable = oDs.tblSystem
        Dim dr As DataRow

        'Set Booleans
        tpSysInfo.Eval = False
        ' The edition flags are cleared on every call, and nothing in this method sets them back
        ' to True.
        tpSysInfo.Std = False
        tpSysInfo.Pro = False
        tpSysInfo.Ent = False

        If dt.Rows.Count > 0 Then

            dr = dt.Rows(0)
            tpSysInfo.UserIDLength = dr("UserIDLength")
            TPTimeBeforeAutoLunch = dr("TimeBeforeAutoLunch")

            If Not IsDBNull(dr("SerialNumber")) Then

                'Determine software version
                tpSysInfo.SN = dr("SerialNumber")
                ' The early returns bypass rc, so rc is reached only for the False outcomes.
                If tpValidateSerialNumber(tpSysInfo.SN) = "Valid" Then
                    Return True
                End If
                If tpSysInfo.SN = "Eval" Then
                    Return True
                End If
                rc = False

            Else
                rc = False
            End If

        Else

            'Create default record
            dr = dt.NewRow
            ' The defaults are UserIDLength 4, TimeBeforeAutoLunch 300, both buffers 0 and AMPM
            ' True. tpSysInfo.UserIDLength is set to match, and Update writes the new row through
            ' the same adapter.
            dr("idxSystem") = 1
            dr("UserIDLength") = 4
            tpSysInfo.UserIDLength = 4
            dr("TimeBeforeAutoLunch") = 300
            dr("InBuffer") = 0
            dr("OutBuffer") = 0
            dr("AMPM") = True
            dt.Rows.Add(dr)
            dtc.Update(dt)
            TPTimeBeforeAutoLunch = dr("TimeBeforeAutoLunch")
            ' Still False, because the new default row has no serial number.
            rc = False
        End If

        Return rc

    End Function
    ''' <summary>
    ''' Copies the registration fields of the first tblSystem row into tpSysInfo. It returns True
    ''' only when FirstName, LastName, City and Country are all non-null. Unlike
    ''' GetSystemInformation, a fill failure here is not caught.
    ''' </summary>
    Public Function GetRegInfo() As Boolean

        'System Variables
        Dim rc As Boolean
        Dim dtc As New ralbeRix.alvovexDataTableAdapters.tblSystemTableAdapter
        Dim oDs As New ralbeRix.alvovexData
        dtc.Fill(oDs.tblSystem)
        Dim dt As DataTable = oDs.tblSystem
        Dim dr As DataRow

        'Get Registration Information
        rc = False
        If dt.Rows.Count > 0 Then
            dr = dt.Rows(0)
            ' Or evaluates all four tests, and any single null among them returns False without
            ' copying anything.
            If IsDBNull(dr("FirstName")) Or IsDBNull(dr("LastName")) Or IsDBNull(dr("City")) Or IsDBNull(dr("Country")) Then
                Return False
            Else
                tpSysInfo.RegDate = dr("RegistrationDate")
                tpSysInfo.FirstName = dr("FirstName")
                tpSysInfo.LastName = dr("LastName")
                tpSysInfo.Company = dr("Company")
                tpSysInfo.Address1 = dr("Address1")
                tpSysInfo.Address2 = dr("Address2")
                tpSysInfo.City = dr("City")
                tpSysInfo.State = dr("State")
                tpSysInfo.PostalCode = dr("PostalCode")
                tpSysInfo.Country = dr("Country")
                tpSysInfo.Email = dr("Email")
                tpSysInfo.Phone = dr("Phone")
                tpSysInfo.AMPM = dr("AMPM")
                tpSysInfo.InBuffer = dr("InBuffer")
                tpSysInfo.OutBuffer = dr("OutBuffer")
                rc = True
            End If
        Else
            rc = False
        End If
        Return rc

    End Function

    ''' <summary>
    ''' The close button is visible only in icon view.
    ''' </summary>
    Private Sub btnClose_Click(sender As Object, e As EventArgs) Handles btnClose.Click

        'Close the program
        Me.Close()

    End Sub

    'Cloud Modifications
    Public Sub UpdateNetworkWithCloudiPhones()

        ' Syncs the phone table with each "iP*" folder under tpCloudPath.iPhonePath. A number not
        ' yet in the table is inserted as type "iPhone", and an existing one is updated with the
        ' folder's name and location. When the folder root does not exist, the method does
        ' nothing.
        Dim PhoneDirList() As String

        'Exit if there is no Phones in the Cloud
        If Not Directory.Exists(tpCloudPath.iPhonePath) Then Exit Sub

        PhoneDirList = IO.Directory.GetDirectories(tpCloudPath.iPhonePath, "iP*")
        For i = 0 To PhoneDirList.GetUpperBound(0)
            Dim CloudPath As String = PhoneDirList(i)
            ' The number is the text after the first "iP" found in the full path, so "...\iP100"
            ' gives "100".
            Dim iPhonePos As Integer = PhoneDirList(i).IndexOf("iP")
            Dim CloudPhoneNumber As String = PhoneDirList(i).Substring(iPhonePos + 2)

            'Get Name
            Dim P1 As PhoneStnRec
            ' "New Phone" marks that no name file was found. For a phone already stored, it means
            ' keep the stored name.
            P1.Name = "New Phone"
            If IO.File.Exists(CloudPath & "\name.txt") Then
                Dim word() As String = IO.File.ReadAllLines(CloudPath & "\name.txt")
                P1.Name = word(0).Trim
            Else

                'This should never happen.
                'Users set the phone name on the phone before it can sync.
            End If

            'Get Location Info
            P1.EnableLocation = False
            P1.Location = taLocation.GetDefaultLocationName
            ' Location.txt holds the location name on its first line and a CBool-readable flag
            ' such as "True" on its second. Without the file, the default location is used with
            ' location disabled.
            If IO.File.Exists(CloudPath & "\Location.txt") Then
                Dim word() As String = IO.File.ReadAllLines(CloudPath & "\Location.txt")
                P1.Location = word(0).Trim
                P1.EnableLocation = CBool(word(1).Trim)
            Else

                'This happens when the phone has not been synced.
            End If

            'Insert or update

            If taPhone.PhoneCount(CloudPhoneNumber) = 0 Then
                taPhone.InsertPhone(CloudPhoneNumber, "iPhone", P1.Name, P1.EnableLocation, P1.Location)
            Else
                ' Both branches update the row the same way and differ only in where the name
                ' comes from. A name.txt that reads exactly "New Phone" is treated the same as a
                ' missing file.
                If P1.Name = "New Phone" Then
                    P1.Name = taPhone.GetName(CloudPhoneNumber).Trim
                    taPhone.UpdatePhonebyNumber(P1.Name, P1.EnableLocation, P1.Location, CloudPhoneNumber)
                Else
                    taPhone.UpdatePhonebyNumber(P1.Name, P1.EnableLocation, P1.Location, CloudPhoneNumber)
                End If
            End If
        Next

    End Sub
    ''' <summary>
    ''' Runs the same sync as the iPhone routine for "aP*" folders under tpCloudPath.aPhonePath,
    ''' inserting new numbers as type "Android".
    ''' </summary>
    Public Sub UpdateNetworkWithCloudaPhones()

        Dim PhoneDirList() As String

        'Exit if there is no Phones in the Cloud
        If Not Directory.Exists(tpCloudPath.aPhonePath) Then Exit Sub

        PhoneDirList = IO.Directory.GetDirectories(tpCloudPath.aPhonePath, "aP*")
        For i = 0 To PhoneDirList.GetUpperBound(0)
            Dim CloudPath As String = PhoneDirList(i)
            ' The number comes from the folder name alone with every "aP" removed, so "aP200"
            ' gives "200" and the parent path cannot affect it.
            Dim CloudPhoneNumber As String = Path.GetFileName((PhoneDirList(i)))
            CloudPhoneNumber = CloudPhoneNumber.Replace("aP", "")

            'Get Name
            Dim P1 As PhoneStnRec
            P1.Name = "New Phone"
            If IO.File.Exists(CloudPath & "\name.txt") Then
                Dim word() As String = IO.File.ReadAllLines(CloudPath & "\name.txt")
                P1.Name = word(0).Trim
            Else

                'This should never happen.
                'Users set the phone name on the phone before it can sync.
            End If

            'Get Location Info
            P1.EnableLocation = False
            ' Uses the same location defaults and file layout as the iPhone routine.
            P1.Location = taLocation.GetDefaultLocationName
            If IO.File.Exists(CloudPath & "\Location.txt") Then
                Dim word() As String = IO.File.ReadAllLines(CloudPath & "\Location.txt")
                P1.Location = word(0).Trim
                P1.EnableLocation = CBool(word(1).Trim)
            Else

                'This happens when the phone has not been synced.
            End If

            'Insert or update

            If taPhone.PhoneCount(CloudPhoneNumber) = 0 Then
                taPhone.InsertPhone(CloudPhoneNumber, "Android", P1.Name, P1.EnableLocation, P1.Location)
            Else
                ' As in the iPhone routine, "New Phone" means keep the name already stored in the
                ' table.
                If P1.Name = "New Phone" Then
                    P1.Name = taPhone.GetName(CloudPhoneNumber).Trim
                    taPhone.UpdatePhonebyNumber(P1.Name, P1.EnableLocation, P1.Location, CloudPhoneNumber)
                Else
                    taPhone.UpdatePhonebyNumber(P1.Name, P1.EnableLocation, P1.Location, CloudPhoneNumber)
                End If
            End If
        Next

    End Sub
#End Region

End Class
