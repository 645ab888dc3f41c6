' Loads station details from the database and imports station files into ZalvaRex Central profiles
' and transactions through typed table adapters. FillXRecfromDB fills a station record from the
' row matching its serial number, and the two name checks recognise station data and setup files
' and pull a station number out of the name. tpReadBririniaSetupFile updates each known user's
' iButton in its profile, and tpReadBririniaDataFile turns punch lines into transaction rows. The
' counters, ProfileList, the taBririnia connection and the main form's progress controls are
' shared module state. The counters and ProfileList only accumulate, so InitializeCount and
' InitializeProfileList belong before a data import and tpCalcProfileList after it.
Imports System.IO
Imports System.Data.OleDb

Imports ralbeRix.TPRegistryMod
Imports ralbeRix.TPUtilityMod
Imports ralbeRix.tpMod

Partial Module tpClockMod

    ''' <summary>
    ''' Looks up the station by XStn.SN and copies the first matching row into XStn, returning True
    ''' only when a row exists; with no row XStn is left untouched. Most fields are blanked before
    ''' their read and any failed read, such as a null or missing column, is swallowed, so that
    ''' field stays blank or zero while the rest still load.
    ''' </summary>
    Public Function FillXRecfromDB(ByRef XStn As ExtremeStnRec) As Boolean

        Dim dt As DataTable

        Dim res As Boolean = False
        dt = taExtreme.GetDataBySN(XStn.SN)

        If dt.Rows.Count > 0 Then
            With dt.Rows(0)
                Try
                    XStn.Name = "" : XStn.Name = .Item("LogicalName")
                Catch
                End Try

                Try
                    ' SN is blanked first too, so a null SerialNumber leaves XStn.SN empty even
                    ' though it was the lookup key.
                    XStn.SN = "" : XStn.SN = .Item("SerialNumber")
                Catch
                End Try

                Try
                    XStn.CompanyName = "" : XStn.CompanyName = .Item("CompanyName")
                Catch
                End Try

                Try
                    XStn.Location = "" : XStn.Location = .Item("Location")
                Catch
                End Try

                Dim LIDstring As String
                Dim LIDDate As Date
                Try
                    ' Only LastImportdate gets a visible fallback; MfgDate, ResetDate and
                    ' EnableLocation keep whatever XStn already held if their read fails.
                    XStn.LastImportdate = " - "
                    LIDstring = .Item("LastImportDateTime")
                    If IsDate(LIDstring) Then
                        LIDDate = LIDstring
                        XStn.LastImportdate = Format(LIDDate, "MMM dd, yyyy  h:mm tt")
                    Else
                        ' Compact stamps are read as yyMMddHHmm with the century fixed at 20:
                        ' "2403151430" becomes "2024-03-15 14:30" and shows as "Mar 15, 2024  2:30
                        ' PM". A value shorter than ten characters throws here and the field keeps
                        ' its fallback.
                        LIDDate = "20" & LIDstring.Substring(0, 2) & "-" & LIDstring.Substring(2, 2) & "-" & LIDstring.Substring(4, 2) & " " & LIDstring.Substring(6, 2) & ":" & LIDstring.Substring(8, 2)
                        XStn.LastImportdate = Format(LIDDate, "MMM dd, yyyy  h:mm tt")
                    End If
                Catch
                End Try

                Dim MfgDatestring As String
                Dim MfgDatedt As Date
                Try
                    MfgDatestring = ""
                    MfgDatestring = .Item("MfgDateTime")
                    If IsDate(MfgDatestring) Then
                        MfgDatedt = MfgDatestring
                        XStn.MfgDate = Format(MfgDatedt, "MMM dd, yyyy  h:mm tt")
                    Else
                        MfgDatedt = "20" & MfgDatestring.Substring(0, 2) & "-" & MfgDatestring.Substring(2, 2) & "-" & MfgDatestring.Substring(4, 2) & " " & MfgDatestring.Substring(6, 2) & ":" & MfgDatestring.Substring(8, 2)
                        XStn.MfgDate = Format(MfgDatedt, "MMM dd, yyyy  h:mm tt")
                    End If
                Catch
                End Try

                Try
                    XStn.Notes = "" : XStn.Notes = .Item("StnNotes")
                Catch
                End Try

                ' NoTrans is reset to zero rather than read from the row.
                XStn.NoTrans = 0

                Dim RDstring As String
                Dim RDdt As Date
                Try
                    RDstring = .Item("ResetDateTime")
                    If IsDate(RDstring) Then
                        RDdt = RDstring
                        XStn.ResetDate = Format(RDdt, "MMM dd, yyyy  h:mm tt")
                    Else
                        RDdt = "20" & RDstring.Substring(0, 2) & "-" & RDstring.Substring(2, 2) & "-" & RDstring.Substring(4, 2) & " " & RDstring.Substring(6, 2) & ":" & RDstring.Substring(8, 2)
                        XStn.ResetDate = Format(RDdt, "MMM dd, yyyy  h:mm tt")
                    End If
                Catch
                End Try

                Try
                    XStn.Version = "" : XStn.Version = .Item("FirmwareVersion")
                Catch
                End Try

                Try
                    XStn.Tail = 0 : XStn.Tail = .Item("TailValue")
                Catch
                End Try

                Try
                    XStn.Head = 0 : XStn.Head = .Item("HeadValue")
                Catch
                End Try
                Try
                    XStn.EnableLocation = .Item("EnableLocation")
                Catch ex As Exception

                End Try
            End With
            res = True
        End If

        Return res
    End Function
    ''' <summary>
    ''' Checks a bare file name, not a path, of exactly 15 characters: a .DAT name with X at index 3
    ''' and seven digits after it. N gets only the first five of those digits, e.g.
    ''' "ABCX1234567.DAT" yields "12345"; on any failure N stays "0".
    ''' </summary>
    Public Function IsExtremeDataFile(ByVal F As String, ByRef N As String) As Boolean
        Dim res As Boolean = False
        N = "0"
        If F.Length = 15 Then
            If F.Contains(".DAT") Then
                If F.Substring(3, 1) = "X" Then
                    If IsNumeric(F.Substring(4, 7)) Then
                        N = F.Substring(4, 5)
                        res = True
                    End If
                End If
            End If
        End If
        Return res
    End Function
    ''' <summary>
    ''' Accepts names starting with V that contain A.TPS or S.CSV; both suffixes and every V are
    ''' stripped and the rest must be numeric, so "V0042S.CSV" gives N = "0042". N is "0" whenever
    ''' False is returned.
    ''' </summary>
    Public Function IsBririniaSetupFile(ByVal F As String, ByRef N As String) As Boolean
        Dim res As Boolean = False
        Dim fname As String = Path.GetFileName(F)

        N = "0"

        If fname.Contains("A.TPS") Or fname.Contains("S.CSV") Then
            If fname.Substring(0, 1) = "V" Then
                fname = fname.Replace("A.TPS", "")
                fname = fname.Replace("S.CSV", "")
                fname = fname.Replace("V", "")
                If IsNumeric(fname) Then
                    N = fname
                    res = True
                Else
                    N = "0"
                    res = False
                End If
            End If
        End If
        Return res

    End Function

    ''' <summary>
    ''' Reads a station's user list and, for each user with a matching profile, stores the station's
    ''' iButton in the profile when it differs and is not all zeros. Returns False if the operator
    ''' cancels on an unknown user or a row throws, otherwise True.
    ''' </summary>
    Public Function tpReadBririniaSetupFile(ByVal F As String) As Boolean

        Dim dtProfile As alvovexDataTableAdapters.tblProfileTableAdapter
        Dim OperationSuccess As Boolean

        Dim dt As DataTable
        Dim Temp As String
        Dim Row() As String
        Dim CR() As String
        Dim SetupStr As String
        Dim NameStr As String

        Dim iButtonField As String

        Dim sResults As Integer

        Dim iButtonFromDB As String

        Dim tpBririniaUser As BririniaUserRec

        dtProfile = New alvovexDataTableAdapters.tblProfileTableAdapter

        OperationSuccess = True

        ' Points taBririnia at tpNetwork.mdb under the data root before the file is read.
        taBririnia.Connection.ConnectionString = TPChangeDatabaseDataSource(My.Settings("tpNetworkConnectionString"), Path.Combine(TPDataPath.Root, "tpNetwork.mdb"))

        Temp = tpReadFile(F)

        ' Converting vbCrLf to a Char keeps only its first character, the carriage return, so
        ' every piece after the first still starts with a line feed until Trim_CRLF is applied.
        CR = Temp.Split(New Char() {vbCrLf})

        NameStr = ""
        iButtonField = ""

        ' Runs to the last piece, so a last line with no line break after it is read. A row whose
        ' second column is missing or not numeric, such as the empty piece after a final line
        ' break, ends the whole read at once and returns True.
        For I = 0 To CR.GetUpperBound(0)

            SetupStr = CR(I)
            SetupStr = Trim_CRLF(SetupStr)
            ' Columns are the enable flag, the user ID, the iButton, then the name, which may
            ' itself contain commas.
            Row = SetupStr.Split(New Char() {","})

            If Row.GetUpperBound(0) >= 1 AndAlso IsNumeric(Row(1)) Then
                Try
                    tpBririniaUser.UID = Row(1)
                    tpBririniaUser.IDEnable = True
                    ' Only a flag of 1 enables the ID; any other value disables it.
                    If Row(0) <> 1 Then
                        tpBririniaUser.IDEnable = False
                    End If

                    tpBririniaUser.iButton = Row(2).Trim


                    tpBririniaUser.Name = ""

                    ' Name columns are rejoined with a comma after each, quotes dropped and the
                    ' final comma cut, so pieces "Smith and  J" become "Smith, J". A row with no
                    ' name column leaves Name empty, the cut throws, and the read ends with False.
                    For j = 3 To Row.GetUpperBound(0)
                        tpBririniaUser.Name = tpBririniaUser.Name & Row(j) & ","
                    Next

                    tpBririniaUser.Name = tpBririniaUser.Name.Replace(Chr(34), "")
                    tpBririniaUser.Name = tpBririniaUser.Name.Substring(0, tpBririniaUser.Name.Length - 1)

                    dt = dtProfile.GetByUserID(tpBririniaUser.UID)

                    If dt.Rows.Count > 0 Then

                        ' Profiles missing any of the three iButton parts compare as sixteen
                        ' zeros, the same value the station uses for no iButton.
                        iButtonFromDB = "0000000000000000"

                        If Not IsDBNull(dt.Rows(0).Item("iButtonCS")) And _
                            Not IsDBNull(dt.Rows(0).Item("iButton")) And _
                            Not IsDBNull(dt.Rows(0).Item("iButtonFamily")) Then
                            iButtonFromDB = dt.Rows(0).Item("iButtonCS") & dt.Rows(0).Item("iButton") & dt.Rows(0).Item("iButtonFamily")
                        End If

                        If iButtonFromDB <> tpBririniaUser.iButton And tpBririniaUser.iButton <> "0000000000000000" Then
                            ' The station value is split 2 + 12 + 2 and passed in the same order
                            ' that iButtonFromDB is built from iButtonCS, iButton and
                            ' iButtonFamily.
                            dtProfile.SetiButtonByIdx(tpBririniaUser.iButton.Substring(0, 2), tpBririniaUser.iButton.Substring(2, 12), tpBririniaUser.iButton.Substring(14, 2), "Black", dt.Rows(0).Item("idxProfile"))
                        End If
                    Else
                        sResults = MsgBox("User " & tpBririniaUser.UID & ":" & tpBririniaUser.Name & "in Bririnia Station is not in the ZalvaRex Central database!" _
                                          & vbCrLf & vbCrLf & "Do you want to cancel this operation?" _
                                          & vbCrLf & vbCrLf & "If you select 'Yes' no transactions will be imported or lost.  You can then create a profile in ZalvaRex Central with the above User ID and try importing the transactions again." _
                                          & vbCrLf & vbCrLf & "If you select 'No' than this transaction will be ignored.", MsgBoxStyle.YesNo + MsgBoxStyle.Critical)

                        ' Yes hides the progress panel and ends the read with False; No skips only
                        ' this user and carries on with the next row.
                        If sResults = vbYes Then
                            MsgBox("No transactions were imported.", MsgBoxStyle.Information)
                            FrmMain.pnlProgress.Visible = False
                            OperationSuccess = False
                            Exit For
                        End If
                    End If
                Catch ex As Exception
                    ' Any error in a row, such as too few columns or a non-numeric flag, shows its
                    ' message and ends the read with False.
                    MsgBox(ex.Message)
                    OperationSuccess = False
                    Exit For
                End Try
            Else
                Return True
            End If
        Next I

        tpReadBririniaSetupFile = OperationSuccess

    End Function
    ''' <summary>
    ''' The counters are only ever added to, so calling this between imports keeps totals from
    ''' carrying over.
    ''' </summary>
    Public Sub InitializeCount()
        Invalid_Count = 0
        Valid_Count = 0
        Duplicate_Count = 0
    End Sub

    ''' <summary>
    ''' Marks slots 0 through 10000 unused with -1; tpReadBririniaDataFile stores a profile index in
    ''' the slot of each user ID it imports.
    ''' </summary>
    Public Sub InitializeProfileList()
        For I = 0 To 10000
            ProfileList(I) = -1
        Next
    End Sub

    ''' <summary>
    ''' Recalculates each profile recorded since the last InitializeProfileList; because slots are
    ''' keyed by user ID, a user with many transactions is recalculated once.
    ''' </summary>
    Public Sub tpCalcProfileList()
        For I = 0 To 10000
            If ProfileList(I) <> -1 Then
                tpCalcProfile(ProfileList(I))
            End If
        Next
    End Sub

    ''' <summary>
    ''' Turns each punch line of a station data file, read as code, user ID, date and time, into a
    ''' new transaction row. All rows go into one in-memory table written by a single Update at the
    ''' end. Lines that are unreadable, duplicated or for unknown users are counted and not
    ''' imported.
    ''' </summary>
    Public Function tpReadBririniaDataFile(ByVal F As String, ByVal V As BririniaStnRec) As Boolean

        Dim Invalid As Boolean
        Dim dt As DataTable

        Dim dtProfile As alvovexDataTableAdapters.tblProfileTableAdapter
        Dim dtShift As alvovexDataTableAdapters.tblShiftTableAdapter

        Dim dtCompany As alvovexDataTableAdapters.tblCompanyTableAdapter
        Dim dtLocation As alvovexDataTableAdapters.tblLocationTableAdapter

        Dim dtTrans As alvovexDataTableAdapters.tblTransactionsTableAdapter

        Dim dtData As DataTable
        Dim drData As DataRow

        Dim TransStr As String
        Dim TransEdit() As String
        Dim TransData() As String


        Dim TransDate As DateTime
        Dim TransUID As Double
        Dim TransStatus As Integer
        Dim TransType As Integer
        Dim ProfileID As Double
        Dim sStatus As String
        Dim DupCount As Integer
        Dim DayOfWeek As Integer

        Dim OperationSuccess As Boolean
        Dim TC As Boolean

        Dim OptIn As Integer


        dtTrans = New alvovexDataTableAdapters.tblTransactionsTableAdapter
        dtProfile = New alvovexDataTableAdapters.tblProfileTableAdapter
        dtShift = New alvovexDataTableAdapters.tblShiftTableAdapter
        dtCompany = New alvovexDataTableAdapters.tblCompanyTableAdapter
        dtLocation = New alvovexDataTableAdapters.tblLocationTableAdapter

        TC = False
        Invalid = False
        Try
            ' GetData loads the whole transactions table so new rows share its schema; the loaded
            ' rows are unchanged, so only the added rows are sent by Update.
            dtData = dtTrans.GetData
            OperationSuccess = True

            taBririnia.Connection.ConnectionString = TPChangeDatabaseDataSource(My.Settings("tpNetworkConnectionString"), Path.Combine(TPDataPath.Root, "tpNetwork.mdb"))

            Dim F0 As String = tpReadFile(F)

            Dim FA() As String = F0.Split(New Char() {vbCrLf})
            Dim F3() As String = RemoveDuplicates(FA)

            FrmMain.pbarImport.Maximum = F3.GetUpperBound(0)
            Duplicate_Count = Duplicate_Count + (FA.Length - F3.Length)

            For I = 0 To F3.GetUpperBound(0)
                FrmMain.pbarImport.Value = I
                Try
                    TransStr = F3(I)
                    TransStr = Trim_CRLF(TransStr)
                    ' The piece after a final line break is empty and skipped; an empty line
                    ' anywhere else has too few columns and ends in the Catch below as invalid.
                    If I = F3.GetUpperBound(0) AndAlso TransStr = "" Then
                        Continue For
                    End If
                    TransEdit = TransStr.Split(New Char() {","})

                    'make sure transaction type and status make since

                    Select Case TransEdit(0)
                        ' Even codes give status 0 and odd codes status 1, and codes 0–1 are type
                        ' 1 while 2–3 are type 2, so code 3 gives status 1, type 2. Other codes
                        ' fall back to status 1, type 1, and "/" also marks the line to be dropped
                        ' without counting.
                        Case 0
                            TransStatus = 0
                            TransType = 1
                        Case 1
                            TransStatus = 1
                            TransType = 1
                        Case 2
                            TransStatus = 0
                            TransType = 2
                        Case 3
                            TransStatus = 1
                            TransType = 2
                        Case Else
                            If TransEdit(0) = "/" Then
                                Invalid = True
                                TC = True
                            End If
                            TransStatus = 1
                            TransType = 1
                    End Select

                    ' TC marks a line that cannot be imported: an unreadable date and time, a
                    ' non-numeric user ID or no matching profile. It is cleared after each
                    ' rejected line and in the Catch, and stays False after an imported one.
                    If IsDate(TransEdit(2) & " " & TransEdit(3)) Then
                        TransDate = CDate(TransEdit(2) & " " & TransEdit(3))
                    Else
                        TC = True
                    End If

                    If IsNumeric(TransEdit(1)) Then
                        dt = dtProfile.GetByUserID(TransEdit(1))
                        If dt.Rows.Count = 0 Then
                            TC = True
                        Else
                            ProfileID = dt.Rows(0).Item("idxProfile")
                            ' Records the profile under its user ID for tpCalcProfileList; later
                            ' lines for the same user just overwrite the slot.
                            ProfileList(TransEdit(1)) = ProfileID
                        End If
                    Else
                        TC = True
                    End If

                    If TC = False Then
                        DupCount = 0
                        ' A line whose date, status and profile already have a stored transaction
                        ' counts as a duplicate instead of being added.
                        DupCount = dtTrans.GetDuplicateTransCount(TransDate, TransStatus, ProfileID)
                        If DupCount = 0 Then
                            drData = dtData.NewRow

                            With drData
                                .Item("idxTransaction") = TPGENPRIMARYKEY()
                                .Item("TransDate") = TransDate
                                .Item("CalcAsTransDate") = TransDate
                                .Item("Status") = TransStatus
                                .Item("TransType") = TransType
                                .Item("Note") = ""
                                .Item("ptrAccessUser") = tpLogin.IdxUser
                                .Item("ptrProfile") = dt.Rows(0).Item("idxProfile")
                                ' With location enabled on the station, the station's location
                                ' name is looked up; otherwise the profile's own location is used.
                                If V.LocationEnable = True Then
                                    .Item("ptrLocation") = dtLocation.GetidxByName(V.Location.Trim)
                                Else
                                    .Item("ptrLocation") = dt.Rows(0).Item("ptrLocation")
                                End If
                                .Item("ptrShift") = dt.Rows(0).Item("ptrShift")
                                .Item("ptrCompany") = dt.Rows(0).Item("ptrCompany")
                                .Item("ptrDepartment") = dt.Rows(0).Item("ptrDepartment")
                                .Item("TransTotal") = TP_TotalValues.Dash
                                .Item("DailyTotal") = TP_TotalValues.Dash
                                .Item("WeekTotal") = TP_TotalValues.Dash
                                .Item("RunningTotal") = TP_TotalValues.Dash
                                .Item("AutoLunchValue") = TP_TotalValues.Dash
                                .Item("ModifiedDate") = DateTime.Now
                                .Item("Inserted") = False
                                .Item("DollarAmount") = 0
                                .Item("TimeAmount") = 0
                                .Item("StationName") = V.Name
                                ' CalcAsTransDate starts as the raw date and time text, is snapped
                                ' if the profile allows it, then rounded by the company's rounding
                                ' type and minutes, so rounding acts on the snapped value.
                                .Item("CalcAsTransDate") = TransEdit(2) & " " & TransEdit(3)
                                .Item("Snapped") = False

                                Dim dtShifts As DataTable = dtShift.GetDataByIdx(dt.Rows(0).Item("ptrShift"))
                                ' The profile's shift must exist; if it doesn't, Rows(0) throws
                                ' and the Catch counts the line as invalid.
                                Dim drShift As DataRow = dtShifts.Rows(0)

                                'Snap to Enable
                                If dt.Rows(0).Item("SnapToEnable") Then
                                    .Item("CalcAsTransDate") = TPResolveSnapTo2(TransStatus, TransDate, .Item("Snapped"), drShift)
                                End If

                                Dim iRoundType As Integer
                                Dim iRoundValue As Integer
                                Dim dblCompanyID As Double
                                dblCompanyID = dt.Rows(0).Item("ptrCompany")

                                iRoundType = dtCompany.GetRoundType(dblCompanyID)
                                iRoundValue = dtCompany.GetRoundingMinutes(dblCompanyID)

                                .Item("CalcAsTransDate") = TPRound(.Item("CalcAsTransDate"), TransStatus, iRoundType, iRoundValue)

                                ' On-time status is judged from the raw TransDate, not the snapped
                                ' or rounded time.
                                tpOntime_Values = TPResolveOnTime2(TransStatus, .Item("TransDate"), drShift)


                                .Item("OnTimeStatus") = tpOntime_Values.OnTime_Value
                                .Item("OnTimeAmount") = tpOntime_Values.OnTime_Amount

                                .Item("OT1Total") = 0
                                .Item("OT2Total") = 0
                                .Item("OT3Total") = 0

                                .Item("RegularTime") = 0
                                .Item("RegularTotal") = 0
                                .Item("OT1") = 0
                                .Item("OT2") = 0
                                .Item("OT3") = 0

                                dtData.Rows.Add(drData)
                                Valid_Count += 1
                            End With
                        Else
                            Duplicate_Count += 1 'conut duplicates
                        End If
                    Else
                        ' Lines marked by "/" skip this branch: their flags are reset with no
                        ' count and no prompt.
                        If Invalid = False Then
                            Invalid_Count += 1

                            OptIn = MsgBox("The User ID associated with the following transaction does not match a profile in ZalvaRex Central." _
                                              & vbCrLf & vbCrLf & "User ID: " & TransEdit(1) _
                                              & vbCrLf & "Date/Time:  " & TransEdit(2) & " " & TransEdit(3) _
                                              & vbCrLf & vbCrLf & "Do you want to cancel this operation?" _
                                              & vbCrLf & vbCrLf & "If you select 'Yes' no transactions will be imported or lost.  You can then create a profile in ZalvaRex Central with the above User ID and try importing the transactions again." _
                                              & vbCrLf & vbCrLf & "If you select 'No' than this transaction will be ignored.", MsgBoxStyle.YesNo + MsgBoxStyle.Critical)

                            ' Yes returns False before Update runs, so no line of this file is
                            ' stored, including rows already added to dtData. No writes the line
                            ' to the orphan file and moves on.
                            If OptIn = vbYes Then
                                OperationSuccess = False
                                Return OperationSuccess
                            Else
                                Try
                                    If Directory.Exists(TPDataPath.Root & "Bririnia") = False Then
                                        Directory.CreateDirectory(TPDataPath.Root & "\Bririnia")
                                    End If

                                    If Directory.Exists(TPDataPath.Root & "Bririnia\Orphan") = False Then
                                        Directory.CreateDirectory(TPDataPath.Root & "\Bririnia\Orphan")
                                    End If

                                    ' The serial gets exactly one "4520-" prefix whether or not it
                                    ' already had one, so SN "4520-77" and SN "77" both give
                                    ' "4520-77,<line>".
                                    TransStr = "4520-" & V.SN.Replace("4520-", "") & "," & TransStr
                                    File.AppendAllText(TPDataPath.Root & "Bririnia\Orphan\VOrphans.csv", TransStr & vbCrLf)

                                Catch
                                End Try
                                ' Errors creating the folders or appending to the orphan file are
                                ' ignored, so such a line is then kept neither in the import nor
                                ' in the orphan file.
                                TC = False
                            End If
                        Else
                            Invalid = False
                            TC = False
                        End If
                    End If
                Catch
                    ' Any other error in a line, such as too few columns or a bad number, counts
                    ' it invalid, clears both flags and moves on to the next line.
                    Invalid_Count += 1
                    TC = False
                    Invalid = False
                End Try
            Next

            ' Update writes every added row at once; if it, the file read or GetData fails, the
            ' outer Catch reports it and returns False.
            dtTrans.Update(dtData)
            OperationSuccess = True
        Catch
            MsgBox("Importing transactions failed!" & vbCrLf & vbCrLf & "Collect data from the clock and try again.", MsgBoxStyle.Exclamation)
            OperationSuccess = False
        End Try
        Return OperationSuccess

    End Function

End Module
