' Recomputes stored time figures for a transactions table held in module-level state.
' tpApplySnapToToAll loads every transaction into dsTransCalc, points dtTrans at that table, sets
' each row's effective punch time from its shift's snap-to rule, and saves. tpCalcOvertimeTotals
' and tpReInsertIntoRegTotals then read whatever dtTrans holds and credit every row to rowProfile.
' tpCalcOvertimeTotals replaces that profile's stored totals row and writes per-week running sums
' into the rows. tpReInsertIntoRegTotals groups rows into work days cut at the profile's
' DayBoundary and writes DailyTotal and RegularTime back onto the transaction rows, which it does
' not save.
Imports tpService.BririniaMod

Partial Module tpMod

    ''' <summary>
    ''' Typed dataset whose tblTransactions and tblShift tables are filled in place by the adapters
    ''' below.
    ''' </summary>
    Dim dsTransCalc As alvovexData
    ''' <summary>
    ''' Current transactions table; the two later subs treat its rows, in index order, as one
    ''' profile's history.
    ''' </summary>
    Dim dtTrans As DataTable
    ''' <summary>
    ''' Profile row read by the two later subs for idxProfile, ptrLocation, DayBoundary, Hourly and
    ''' OTQualify; it must be set before either runs.
    ''' </summary>
    Dim rowProfile As DataRow

#Region " Apply Snap To "

    ''' <summary>
    ''' Updates Transaction Trans Datetimes to Snap To Shift start if within limit.
    ''' </summary>
    Public Sub tpApplySnapToToAll()

        Dim tadTrans As alvovexDataTableAdapters.tblTransactionsTableAdapter
        Dim tadProfile As alvovexDataTableAdapters.tblProfileTableAdapter
        Dim tadShift As alvovexDataTableAdapters.tblShiftTableAdapter
        Dim tadCompany As alvovexDataTableAdapters.tblCompanyTableAdapter

        Dim dtShift As DataTable

        Dim rowShift As DataRow

        Dim dtePunchTime As Date
        Dim dteCalcAsTransDate As Date

        Dim dblProfileIdx As Double
        Dim dblCompanyIdx As Double
        Dim dblShiftIdx As Double

        tadTrans = New alvovexDataTableAdapters.tblTransactionsTableAdapter
        tadCompany = New alvovexDataTableAdapters.tblCompanyTableAdapter
        tadProfile = New alvovexDataTableAdapters.tblProfileTableAdapter
        tadShift = New alvovexDataTableAdapters.tblShiftTableAdapter

        ' Loads every transaction, not just one profile's, so the loop and the final Update cover
        ' the whole table.
        tadTrans.FillByAll(dsTransCalc.tblTransactions)
        dtTrans = dsTransCalc.tblTransactions

        For i = 0 To dtTrans.Rows.Count - 1

            dtePunchTime = CDate(dtTrans.Rows(i)("TransDate"))
            ' The raw punch time is the default; it is replaced below only when snapping applies
            ' and a shift row is found.
            dtTrans.Rows(i)("CalcAsTransDate") = dtePunchTime

            dblProfileIdx = CDbl(dtTrans.Rows(i)("ptrProfile"))

            ' Snapped is cleared on every row so a row snapped on an earlier run does not stay
            ' marked when snapping no longer applies.
            dtTrans.Rows(i)("Snapped") = False

            '/// if snap enabled...determine shift effective param, and resolve
            If tadProfile.GetSnapToEnable(dblProfileIdx) = True Then

                ' Snapping is looked up per row by its profile, and the shift table is refilled
                ' for each qualifying row, so each row costs at least one query.
                dblShiftIdx = CDbl(dtTrans.Rows(i)("ptrShift"))

                tadShift.FillByIdxShift(dsTransCalc.tblShift, dblShiftIdx)
                dtShift = dsTransCalc.tblShift

                ' With no matching shift, CalcAsTransDate keeps the raw punch time set above.
                If dtShift.Rows.Count > 0 Then

                    rowShift = dtShift.Rows(0)

                    ' The resolver gets the row's status, raw punch time, current Snapped value
                    ' and the first shift row, and its result becomes the effective time used by
                    ' later day grouping.
                    dtTrans.Rows(i)("CalcAsTransDate") = BririniaMod.TPResolveSnapTo2(CInt(dtTrans.Rows(i)("Status")), dtePunchTime, dtTrans.Rows(i)("Snapped"), rowShift)

                End If

            End If

        Next

        ' One batched write saves the changed CalcAsTransDate and Snapped values for all rows.
        tadTrans.Update(dtTrans)

    End Sub

#End Region

#Region " Calc Overtime Totals"

    'Stores Regular Items...
    Public Sub tpCalcOvertimeTotals()

        Dim tadTot As New alvovexDataTableAdapters.tblTotalsTableAdapter

        Dim dtTot As DataTable

        Dim dblIdxProf As Double

        Dim intTotalRegularTime As Integer
        Dim intRunningOTTotal1 As Integer
        Dim intRunningOTTotal2 As Integer
        Dim intRunningOTTotal3 As Integer
        Dim intRunningOTTotal4 As Integer
        Dim intRunningOTTotal5 As Integer
        Dim intRunningOTTotal6 As Integer
        Dim intRunningTot As Integer
        Dim intRunningRegTot As Integer
        Dim intNewTotalsIdx As Integer

        Dim rowNewTot As DataRow

        ' Existing totals are found by this profile index, so the profile has one totals row after
        ' this runs.
        dblIdxProf = CDbl(rowProfile("idxProfile"))

        dtTot = tadTot.GetDataByProfileIdx(dblIdxProf)

        '/// clear out records if they exist
        Try

            ' Clearing first means repeated runs replace the totals row rather than add another.
            If dtTot.Rows.Count > 0 Then

                For j = 0 To dtTot.Rows.Count - 1

                    dtTot.Rows(j).Delete()

                Next

            End If

            ' A failure here is discarded by the empty Catch; the rows stay marked deleted in
            ' dtTot, so the Update at the end sends those deletes again.
            tadTot.Update(dtTot)

        Catch

        End Try

        '/// create new null record
        rowNewTot = dtTot.NewRow

        ' The new row gets a fresh key rather than reusing a deleted row's key.
        rowNewTot("idxTotals") = BririniaMod.TPGENPRIMARYKEY

        rowNewTot("ptrProfile") = rowProfile("idxProfile")
        rowNewTot("ClockedTotal") = 0
        rowNewTot("HolTotal") = 0
        rowNewTot("VacTotal") = 0
        rowNewTot("SickTotal") = 0
        rowNewTot("PTOTotal") = 0
        rowNewTot("JuryTotal") = 0
        rowNewTot("BereavementTotal") = 0
        rowNewTot("OT1") = 0
        rowNewTot("OT2") = 0
        rowNewTot("OT3") = 0
        rowNewTot("PR4Total") = 0
        rowNewTot("PR5Total") = 0
        rowNewTot("PR6Total") = 0
        rowNewTot("RegularTotal") = 0
        rowNewTot("ClockedTotal") = 0
        rowNewTot("Status") = 0
        ' Placeholder values are kept only when dtTrans has no rows; otherwise the last
        ' transaction's status, time, station and location replace them.
        rowNewTot("TransDateTime") = "Jan 1, 2000"
        rowNewTot("StationName") = ""
        rowNewTot("ptrLocation") = rowProfile("ptrLocation")

        intTotalRegularTime = 0
        intRunningOTTotal1 = 0
        intRunningOTTotal2 = 0
        intRunningOTTotal3 = 0
        intRunningRegTot = 0

        If dtTrans.Rows.Count > 0 Then

            intRunningOTTotal4 = 0

            ' Rows are read in table order; the week split below depends on that order.
            For j = 0 To dtTrans.Rows.Count - 1

                ' Only plus and minus time entries feed the category buckets; Blank and Exception
                ' markers in TimeAmount are skipped so they do not enter the sums.
                If dtTrans.Rows(j)("Status") = BririniaMod.TPStatus.PlusTime Or _
                    dtTrans.Rows(j)("Status") = BririniaMod.TPStatus.MinusTime Then

                    If dtTrans.Rows(j)("TimeAmount") <> BririniaMod.TPTotalContants.Blank And dtTrans.Rows(j)("TimeAmount") <> BririniaMod.TPTotalContants.Exception Then

                        '/// No real stipulation at present for separate counters like Holiday, etc.
                        Select Case dtTrans.Rows(j)("TransType")

                            Case BririniaMod.TPTransTypeValue.HolidayAuto, BririniaMod.TPTransTypeValue.HolidayManual
                                rowNewTot("HolTotal") += dtTrans.Rows(j)("TimeAmount")
                            Case BririniaMod.TPTransTypeValue.Vacation, BririniaMod.TPTransTypeValue.VacationX
                                rowNewTot("VacTotal") += dtTrans.Rows(j)("TimeAmount")
                            Case BririniaMod.TPTransTypeValue.Sick, BririniaMod.TPTransTypeValue.SickX
                                rowNewTot("SickTotal") += dtTrans.Rows(j)("TimeAmount")
                            Case BririniaMod.TPTransTypeValue.PTO
                                rowNewTot("PTOTotal") += dtTrans.Rows(j)("TimeAmount")
                            Case BririniaMod.TPTransTypeValue.JuryDuty
                                rowNewTot("JuryTotal") += dtTrans.Rows(j)("TimeAmount")
                            Case BririniaMod.TPTransTypeValue.Bereavement
                                rowNewTot("BereavementTotal") += dtTrans.Rows(j)("TimeAmount")
                            Case BririniaMod.TPTransTypeValue.RegularTime
                                rowNewTot("ClockedTotal") += dtTrans.Rows(j)("TimeAmount")
                            Case BririniaMod.TPTransTypeValue.ManualLunch
                                rowNewTot("ClockedTotal") += dtTrans.Rows(j)("TimeAmount")

                        End Select

                        '/// Only add to Regular Total if Qualifies..Might be overkill..
                        If tpQualify(CInt(dtTrans.Rows(j)("TransType"))) Then

                            ' Qualifying non-clocked time is collected separately so it can be
                            ' taken out of RegularTotal when ClockedTotal is rebuilt after the
                            ' loop, overwriting the ClockedTotal sums made in the Select above:
                            ' RegularTotal 2400 with 480 of qualifying holiday gives ClockedTotal
                            ' 1920.
                            If dtTrans.Rows(j)("TransType") <> BririniaMod.TPTransTypeValue.RegularTime And _
                                dtTrans.Rows(j)("TransType") <> BririniaMod.TPTransTypeValue.ManualLunch Then

                                intTotalRegularTime += dtTrans.Rows(j)("TimeAmount")

                            End If

                        End If

                    End If

                ElseIf dtTrans.Rows(j)("TransTotal") <> BririniaMod.TPTotalContants.Blank And _
                        dtTrans.Rows(j)("TransTotal") <> BririniaMod.TPTotalContants.Exception Then

                End If

                ' Each premium column is added twice: into the profile-wide total row and into a
                ' running sum that is handed to the next row that closes a week.
                If dtTrans.Rows(j)("OT1") <> BririniaMod.TPTotalContants.Blank And _
                        dtTrans.Rows(j)("OT1") <> BririniaMod.TPTotalContants.Exception Then

                    rowNewTot("OT1") += dtTrans.Rows(j)("OT1")

                    intRunningOTTotal1 += dtTrans.Rows(j)("OT1")

                End If

                If dtTrans.Rows(j)("OT2") <> BririniaMod.TPTotalContants.Blank And _
                       dtTrans.Rows(j)("OT2") <> BririniaMod.TPTotalContants.Exception Then

                    rowNewTot("OT2") += dtTrans.Rows(j)("OT2")

                    intRunningOTTotal2 += dtTrans.Rows(j)("OT2")

                End If

                If dtTrans.Rows(j)("OT3") <> BririniaMod.TPTotalContants.Blank And _
                       dtTrans.Rows(j)("OT3") <> BririniaMod.TPTotalContants.Exception Then

                    rowNewTot("OT3") += dtTrans.Rows(j)("OT3")

                    intRunningOTTotal3 += dtTrans.Rows(j)("OT3")

                End If

                If dtTrans.Rows(j)("PR4") <> BririniaMod.TPTotalContants.Blank And _
                       dtTrans.Rows(j)("PR4") <> BririniaMod.TPTotalContants.Exception Then

                    rowNewTot("PR4Total") += dtTrans.Rows(j)("PR4")

                    intRunningOTTotal4 += dtTrans.Rows(j)("PR4")

                End If

                If dtTrans.Rows(j)("PR5") <> BririniaMod.TPTotalContants.Blank And _
                       dtTrans.Rows(j)("PR5") <> BririniaMod.TPTotalContants.Exception Then

                    rowNewTot("PR5Total") += dtTrans.Rows(j)("PR5")

                    intRunningOTTotal5 += dtTrans.Rows(j)("PR5")

                End If

                If dtTrans.Rows(j)("PR6") <> BririniaMod.TPTotalContants.Blank And _
                       dtTrans.Rows(j)("PR6") <> BririniaMod.TPTotalContants.Exception Then

                    rowNewTot("PR6Total") += dtTrans.Rows(j)("PR6")

                    intRunningOTTotal6 += dtTrans.Rows(j)("PR6")

                End If


                If dtTrans.Rows(j)("RegularTime") <> BririniaMod.TPTotalContants.Blank And _
                       dtTrans.Rows(j)("RegularTime") <> BririniaMod.TPTotalContants.Exception Then

                    rowNewTot("RegularTotal") += dtTrans.Rows(j)("RegularTime")

                    intRunningRegTot += dtTrans.Rows(j)("RegularTime")

                End If

                ' A row with WeekTotal above zero closes a week and receives the sums built since
                ' the previous closing row. For example, OT1 values 30 and 60 with only the second
                ' row closing give that row OT1Total 90 and the first 0.
                If dtTrans.Rows(j)("WeekTotal") > 0 Then

                    dtTrans.Rows(j)("OT1Total") = intRunningOTTotal1

                    intRunningOTTotal1 = 0

                    dtTrans.Rows(j)("OT2Total") = intRunningOTTotal2

                    intRunningOTTotal2 = 0

                    dtTrans.Rows(j)("OT3Total") = intRunningOTTotal3

                    intRunningOTTotal3 = 0

                    dtTrans.Rows(j)("PR4Total") = intRunningOTTotal4

                    intRunningOTTotal4 = 0

                    dtTrans.Rows(j)("PR5Total") = intRunningOTTotal5

                    intRunningOTTotal5 = 0

                    dtTrans.Rows(j)("PR6Total") = intRunningOTTotal6

                    intRunningOTTotal6 = 0

                    dtTrans.Rows(j)("RegularTotal") = intRunningRegTot

                    intRunningRegTot = 0

                Else

                    ' Non-closing rows get zero so only week-closing rows carry week sums; sums
                    ' after the last closing row reach only the profile totals row.
                    dtTrans.Rows(j)("OT1Total") = 0
                    dtTrans.Rows(j)("OT2Total") = 0
                    dtTrans.Rows(j)("OT3Total") = 0
                    dtTrans.Rows(j)("PR4Total") = 0
                    dtTrans.Rows(j)("PR5Total") = 0
                    dtTrans.Rows(j)("PR6Total") = 0
                    dtTrans.Rows(j)("RegularTotal") = 0

                End If

                ' Left as the last index, so the fields copied after the loop come from the final
                ' transaction.
                intNewTotalsIdx = j

            Next

            '/// Calculation Clocked Total Field not part of transactions
            rowNewTot("ClockedTotal") = rowNewTot("RegularTotal") - intTotalRegularTime
            ' Status, time, station and location of the final transaction stand for the whole
            ' totals row.
            rowNewTot("Status") = dtTrans.Rows(intNewTotalsIdx)("Status")
            rowNewTot("TransDateTime") = dtTrans.Rows(intNewTotalsIdx)("TransDate")
            rowNewTot("StationName") = dtTrans.Rows(intNewTotalsIdx)("StationName")
            rowNewTot("ptrLocation") = dtTrans.Rows(intNewTotalsIdx)("ptrLocation")

        End If

        dtTot.Rows.Add(rowNewTot)

        ' Writes the new totals row; dtTrans changes made above are left unsaved here.
        tadTot.Update(dtTot)

    End Sub

#End Region

#Region " Implicit Calculation "

    ''' <summary>
    ''' 1) Adjust DailyTotal
    ''' 2) Accumulates Regular Time
    ''' </summary>
    Public Sub tpReInsertIntoRegTotals()

        Dim tadTrans As alvovexDataTableAdapters.tblTransactionsTableAdapter

        Dim rowTotals As DataRow
        Dim drDeleteRecord As DataRow
        Dim drDailyTotal As DataRow

        Dim dteTransDate As Date
        Dim dteDayStart As Date

        Dim intRunningTotal As Integer
        Dim intRegTotal As Integer
        Dim intDatesDiff As Integer

        Dim strBoundary As String
        Dim intContinue As Boolean
        Dim intStatus As Integer

        ' Only the time of day of DayBoundary is used; it is combined with each transaction's date
        ' to find when a work day starts.
        strBoundary = CDate(rowProfile("DayBoundary")).TimeOfDay.ToString

        ' Set so the first row that is not ignored starts the first day.
        intContinue = True

        intRunningTotal = 0
        intRegTotal = 0

        If dtTrans.Rows.Count > 0 Then

            drDailyTotal = dtTrans.Rows(0)

            For i = 0 To dtTrans.Rows.Count - 1

                rowTotals = dtTrans.Rows(i)

                ' Ignored rows are neither totalled nor reset, and they never become the row that
                ' holds a daily total.
                If Not rowTotals("Ignore") Then

                    dteTransDate = rowTotals("CalcAsTransDate")

                    ' Every counted row is cleared first; only the last row of each day gets a
                    ' real DailyTotal.
                    rowTotals("DailyTotal") = BririniaMod.TPTotalContants.Blank

                    If intContinue Then

                        intContinue = False

                        ' A punch before the boundary time belongs to the previous day. With a
                        ' 04:00 boundary, 02:30 on day D gives a day start of D-1 04:00.
                        dteDayStart = CDate(dteTransDate.Date & " " & strBoundary)

                        intDatesDiff = DateDiff(DateInterval.Minute, dteDayStart, dteTransDate)

                        If intDatesDiff < 0 Then

                            dteDayStart = DateAdd(DateInterval.Day, -1, dteDayStart)

                        End If

                        drDeleteRecord = dtTrans.Rows(i)
                        drDailyTotal = dtTrans.Rows(i)

                    End If

                    ' Rows must be in ascending time order; an earlier row after a later one gives
                    ' a smaller difference and stays in the current day.
                    intDatesDiff = DateDiff(DateInterval.Minute, dteDayStart, dteTransDate)
                    '1440 gets triggered anytime the shift day boundary is crossed...

                    If intDatesDiff >= 1440 Then

                        ' 1440 minutes or more since the day start means a new day. From D-1
                        ' 04:00, a punch at D 05:00 is 1500 minutes, so the previous day's totals
                        ' go onto its last row before this row starts the new day.
                        drDailyTotal("DailyTotal") = intRunningTotal

                        ' For non-hourly profiles RegularTime on the closing row is set to Blank
                        ' instead of accumulated.
                        If rowProfile("Hourly") Then
                            drDailyTotal("RegularTime") += intRegTotal
                        Else
                            drDailyTotal("RegularTime") = BririniaMod.TPTotalContants.Blank
                        End If

                        intRunningTotal = 0
                        intRegTotal = 0

                        drDeleteRecord = dtTrans.Rows(i)
                        drDailyTotal = dtTrans.Rows(i)

                        ' The new day start is rebuilt from this row's date, with the same
                        ' before-boundary step back, so gaps of several days still begin at the
                        ' correct day.
                        dteDayStart = CDate(dteTransDate.Date & " " & strBoundary)

                        'handling case where multiple dates

                        intDatesDiff = DateDiff(DateInterval.Minute, dteDayStart, dteTransDate)

                        If intDatesDiff < 0 Then

                            dteDayStart = DateAdd(DateInterval.Day, -1, dteDayStart)

                        End If

                    Else

                        ' Inside a day the tracking row moves forward, so it ends as that day's
                        ' last counted row.
                        drDailyTotal = rowTotals

                    End If

                    intStatus = CInt(rowTotals("Status"))

                    ' Status 0 time adds to the day only while the day is clean; a Blank or
                    ' Exception value sets the -1000001 marker, which blocks further adding until
                    ' the day resets.
                    If intStatus = 0 Then

                        If rowTotals("TransTotal") <> BririniaMod.TPTotalContants.Exception And
                            rowTotals("TransTotal") <> BririniaMod.TPTotalContants.Blank And intRunningTotal <> -1000001 Then

                            intRunningTotal += rowTotals("TransTotal")

                        Else

                            intRunningTotal = -1000001

                        End If

                    End If

                    ' For status 2 and 3 an Exception sets the marker, while a Blank is skipped
                    ' without ending the day's total.
                    If intStatus = 2 Or _
                        intStatus = 3 Then
                        '/// lunch status...

                        If rowTotals("TransTotal") <> BririniaMod.TPTotalContants.Exception And _
                             intRunningTotal <> -1000001 Then

                            If rowTotals("TransTotal") <> BririniaMod.TPTotalContants.Blank Then

                                intRunningTotal += rowTotals("TransTotal")

                                ' Time counts as regular only when it qualifies as a type and the
                                ' profile's OTQualify check fails for it, and only for hourly
                                ' profiles.
                                If tpQualify(CInt(rowTotals("TransType"))) And _
                                    Not tpOTQualify(rowProfile("OTQualify"), rowTotals("TransType")) Then
                                    'removing any ot entered at trans level (if not qualified...)
                                    If rowProfile("Hourly") Then

                                        intRegTotal += rowTotals("TransTotal")

                                    End If

                                End If
                            End If


                        Else

                            intRunningTotal = -1000001

                        End If

                    End If

                    ' Status 1 rows add nothing, but an Exception on one still marks the whole
                    ' day.
                    If intStatus = 1 And rowTotals("TransTotal") = BririniaMod.TPTotalContants.Exception Then

                        intRunningTotal = -1000001

                    End If

                End If

            Next

            ' The last day has no later row to close it, so its totals are written onto its last
            ' counted row here, using the status of the last counted row.
            rowTotals = drDailyTotal

            '/// should set this to daily total amount...
            If intStatus = 0 Or intStatus = 2 Or intStatus = 3 Then

                ' Same write as at a day change, so the final day matches the earlier ones, marker
                ' included.
                rowTotals("DailyTotal") = intRunningTotal

                If rowProfile("Hourly") Then
                    rowTotals("RegularTime") += intRegTotal
                Else
                    rowTotals("RegularTime") = BririniaMod.TPTotalContants.Blank
                End If

            ElseIf intStatus = 1 Then

                ' When the last row is status 1 its running total is not written; DailyTotal keeps
                ' an Exception marker already on that row and is otherwise set to Blank.
                If rowTotals("DailyTotal") = BririniaMod.TPTotalContants.Exception Then
                    rowTotals("DailyTotal") = BririniaMod.TPTotalContants.Exception
                Else
                    rowTotals("DailyTotal") = BririniaMod.TPTotalContants.Blank
                End If

            End If

        End If


    End Sub

#End Region

End Module
