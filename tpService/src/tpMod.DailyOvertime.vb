' Applies overtime rules to the shared transaction table dtTrans, using the settings row rowOT and
' the profile row rowProfile, by splitting worked time between RegularTime and the OT1, OT2 and
' OT3 columns (and, for day parts, PR4 to PR6). The sixth- and seventh-day routines walk the whole
' table once and mark which weekdays had counted work inside each week, where weeks start on the
' profile's week definition. When a row crosses into the next week, they cap a qualifying row's
' total through a three-tier cascade. The daily and Sunday routines act on one row per call, and
' the Sunday one keeps the previous row's date in a static variable, so rows must be passed in
' date order. The day-part routine loads each enabled day-part definition and moves time inside
' its weekday windows from RegularTime into that rule's column.
Imports tpService.BririniaMod
Imports tpService.alvovexDataTableAdapters

Partial Module tpMod

    ''' <summary>
    ''' Runs only when at least one sixth-day tier is enabled and reads dtTrans in row order, so
    ''' rows are expected sorted by CalcAsTransDate. If Monday through Saturday all had counted
    ''' work, it caps the most recently counted row; if Sunday through Friday did, it caps the row
    ''' counted before that one. Both checks run each time a row reaches the next week boundary, and
    ''' once more after the loop for the open week if the last recorded status is clock-out-like.
    ''' </summary>
    Public Sub tpCalcOT6Days()

        If rowOT("Rate16thDayEnable") Or rowOT("Rate26thDayEnable") Or rowOT("Rate36thDayEnable") Then

            '==============================[OT RULE] Rate2 6th/7th Day==============================

            Dim tmpDate As Date
            Dim iDateDiff As Integer
            Dim periodStartDate As Date
            Dim dateStart As Date
            Dim week_def As Integer
            Dim testDate As Integer
            ' Flags are indexed by DayOfWeek, 0 for Sunday up to 6 for Saturday; the array has
            ' eight slots and slot 7 is only ever cleared.
            Dim bDefDays(7) As Boolean
            Dim sMidnight As String = ""
            Dim bStartEnable As Boolean = True
            Dim iTotal As Integer
            Dim iRate1Max, iRate2Max, iRate3Max As Integer
            Dim bRateDay As Boolean
            Dim currentRow, prevRow, prevConsecRow As DataRow
            Dim transStatus As Integer

            ' week_def is compared directly with DayOfWeek values, so it is read as 0 for Sunday
            ' up to 6 for Saturday.
            week_def = rowProfile!WeekDefinition
            ' Only the time of day of timePeriod is used: it becomes the hour at which every week
            ' boundary falls.
            periodStartDate = rowProfile!timePeriod

            If dtTrans.Rows.Count > 0 Then
                'initialize row references
                prevRow = dtTrans.Rows(0)
                ' Both references start at the first row so the boundary checks have a row to read
                ' even before any row has been counted.
                prevConsecRow = dtTrans.Rows(0)

                For i = 0 To dtTrans.Rows.Count - 1
                    currentRow = dtTrans.Rows(i)
                    tmpDate = currentRow!CalcAsTransDate
                    testDate = tmpDate.DayOfWeek

                    'initialize on 1st pass through
                    If bStartEnable Then
                        ' The first boundary is always strictly after the first row's day: with
                        ' week_def 1 and a Wednesday row (3) it lies 7 + 1 - 3 = 5 days ahead, the
                        ' next Monday, and with a Monday row it lies a full 7 days ahead rather
                        ' than on the same day.
                        bStartEnable = False
                        'This code determines our starting date for our calendar.
                        'The starting date is always the 1st definition of the
                        'work week defined in the user options
                        sMidnight = " " & periodStartDate.TimeOfDay.ToString
                        'determine number of days to get last Date defined by work week definition
                        If week_def > testDate Then
                            'need to look forward
                            dateStart = DateAdd(DateInterval.Day, week_def - testDate, tmpDate).Date
                        Else
                            'need to look backward so wrap around starting with next week
                            'if it's the 5th day, we need to add 2
                            dateStart = DateAdd(DateInterval.Day, (7 + week_def) - testDate, tmpDate).Date
                        End If

                        ' Joining the date with the time text and converting back puts the
                        ' boundary at the period start's time of day on that date, for example
                        ' 06:00 on the Monday instead of midnight.
                        dateStart = dateStart & sMidnight
                        iTotal = 0
                        For idx As Integer = 0 To 7
                            bDefDays(idx) = False
                        Next
                    End If

                    'skip over any days prior to our starting day
                    iDateDiff = DateDiff(DateInterval.Minute, dateStart, tmpDate)
                    ' Rows before the boundary skip the week checks but still fall through to the
                    ' counting block below, so days of the first partial week are flagged too.
                    If iDateDiff >= 0 Then

                        'assign the last 3 hours totals so we can test later.
                        iRate1Max = 10080
                        ' A disabled tier keeps the cap of 10080, so it only takes time from a
                        ' total above 10080.
                        If rowOT!Rate16thDayEnable Then
                            iRate1Max = rowOT!Rate16thDayHours
                        End If
                        iRate2Max = 10080
                        If rowOT!Rate26thDayEnable Then
                            iRate2Max = rowOT!Rate26thDayHours
                        End If
                        iRate3Max = 10080
                        If rowOT!Rate36thDayEnable Then
                            iRate3Max = rowOT!Rate36thDayHours
                        End If

                        'check to see if we hit our reset date
                        'includes Mon-Sat
                        bRateDay = True
                        ' Indices 1 to 6 are Monday to Saturday, and every one of them must have
                        ' been flagged since the last reset.
                        For k = 1 To 6
                            If bDefDays(k) = False Then bRateDay = False
                        Next
                        If bRateDay Then
                            ' The cascade works on the row's DailyTotal, not on the summed iTotal,
                            ' and assigns the OT columns outright instead of adding to them.
                            ' Example with caps 720, 600 and 480 and DailyTotal 800: OT3 = 80,
                            ' then OT2 = 120, then OT1 = 120, leaving RegularTime at 480.
                            iTotal = prevRow!DailyTotal
                            If iTotal > iRate3Max Then
                                prevRow!OT3 = iTotal - iRate3Max
                                iTotal = iRate3Max
                            End If
                            If iTotal > iRate2Max Then
                                prevRow!OT2 = iTotal - iRate2Max
                                iTotal = iRate2Max
                            End If
                            If iTotal > iRate1Max Then
                                prevRow!OT1 = iTotal - iRate1Max
                                iTotal = iRate1Max
                            End If

                            prevRow!RegularTime = iTotal
                        End If

                        'includes Sun-Fri
                        bRateDay = True

                        ' Indices 0 to 5 are Sunday to Friday; this test is independent of the
                        ' Monday-to-Saturday one, so both can fire for the same week on two
                        ' different rows.
                        For k = 0 To 5
                            If bDefDays(k) = False Then bRateDay = False
                        Next
                        If bRateDay Then
                            ' prevConsecRow trails prevRow by one counted row, so this caps the
                            ' row counted just before the latest one.
                            iTotal = prevConsecRow!DailyTotal
                            If iTotal > iRate3Max Then
                                prevConsecRow!OT3 = iTotal - iRate3Max
                                iTotal = iRate3Max
                            End If
                            If iTotal > iRate2Max Then
                                prevConsecRow!OT2 = iTotal - iRate2Max
                                iTotal = iRate2Max
                            End If
                            If iTotal > iRate1Max Then
                                prevConsecRow!OT1 = iTotal - iRate1Max
                                iTotal = iRate1Max
                            End If

                            prevConsecRow!RegularTime = iTotal
                        End If

                        ' After the checks, the running total and both row references restart at
                        ' the row that crossed the boundary.
                        iTotal = 0
                        prevRow = dtTrans.Rows(i)
                        prevConsecRow = dtTrans.Rows(i)

                        ' The boundary moves on by whole weeks until it lies past this row, so a
                        ' gap of several weeks closes only one week.
                        Do
                            dateStart = DateAdd(DateInterval.Day, 7, dateStart)
                        Loop While DateDiff(DateInterval.Minute, dateStart, tmpDate) >= 0
                        For k = 0 To 7
                            bDefDays(k) = False
                        Next

                    End If

                    'be sure we evaluate any ClockOut with plus time
                    If (transStatus = tpStatus.ClockOut Or transStatus = tpStatus.Plus1Start Or transStatus = tpStatus.PlusTime) AndAlso currentRow!DailyTotal > 0 Then
                        ' Shifting the pair here keeps prevRow as the last row that passed this
                        ' gate and prevConsecRow as the row before it.
                        prevConsecRow = prevRow
                        prevRow = currentRow
                        ' transStatus carries this row's status into the gate on the next row and
                        ' into the final-week check after the loop; it is 0 until a row has been
                        ' recorded.
                        transStatus = currentRow!Status
                        'only count toward consecutive is not blank or exception
                        'only accumulate iTotal once or we double count when 24hr status changes daily total during consecutive days
                        If currentRow!TransTotal <> TPTotalContants.Exception And currentRow!TransTotal <> TPTotalContants.Blank And iTotal <> TPTotalContants.Exception Then
                            ' Once iTotal holds the Exception marker, it stays there until the
                            ' next boundary resets it. Any later day that week then goes
                            ' unflagged, so the week cannot qualify.
                            iTotal += currentRow!RegularTime
                            ' testDate is the row's DayOfWeek, so several rows on one day set the
                            ' same flag.
                            bDefDays(testDate) = True
                        Else
                            iTotal = TPTotalContants.Exception
                        End If
                    End If
                Next

                'finish off the last week
                If transStatus = tpStatus.ClockOut Or transStatus = tpStatus.Plus1Start Or transStatus = tpStatus.PlusTime Then

                    'includes Mon-Sat
                    bRateDay = True
                    For k = 1 To 6
                        If bDefDays(k) = False Then bRateDay = False
                    Next
                    ' The caps are read again here because the loop only sets them when a boundary
                    ' was crossed.
                    iRate1Max = 10080
                    If rowOT!Rate16thDayEnable Then
                        iRate1Max = rowOT!Rate16thDayHours
                    End If
                    iRate2Max = 10080
                    If rowOT!Rate26thDayEnable Then
                        iRate2Max = rowOT!Rate26thDayHours
                    End If
                    iRate3Max = 10080
                    If rowOT!Rate36thDayEnable Then
                        iRate3Max = rowOT!Rate36thDayHours
                    End If
                    If bRateDay Then
                        ' Mirrors the in-loop Monday-to-Saturday step for the week still open when
                        ' the rows run out.
                        iTotal = prevRow!DailyTotal

                        If iTotal > iRate3Max Then
                            prevRow!OT3 = iTotal - iRate3Max
                            iTotal = iRate3Max
                        End If
                        If iTotal > iRate2Max Then
                            prevRow!OT2 = iTotal - iRate2Max
                            iTotal = iRate2Max
                        End If
                        If iTotal > iRate1Max Then
                            prevRow!OT1 = iTotal - iRate1Max
                            iTotal = iRate1Max
                        End If
                        prevRow!RegularTime = iTotal
                    End If

                        'includes Sun-Fri
                        bRateDay = True

                        ' In this final pass the Sunday-to-Friday check runs whether or not Monday
                        ' to Saturday qualified.
                        For k = 0 To 5
                            If bDefDays(k) = False Then bRateDay = False
                        Next
                        If bRateDay Then
                            iTotal = prevConsecRow!DailyTotal
                            If iTotal > iRate3Max Then
                                prevConsecRow!OT3 = iTotal - iRate3Max
                                iTotal = iRate3Max
                            End If
                            If iTotal > iRate2Max Then
                                prevConsecRow!OT2 = iTotal - iRate2Max
                                iTotal = iRate2Max
                            End If
                            If iTotal > iRate1Max Then
                                prevConsecRow!OT1 = iTotal - iRate1Max
                                iTotal = iRate1Max
                            End If

                            prevConsecRow!RegularTime = iTotal
                        End If
                End If
            End If

        End If

    End Sub

    ''' <summary>
    ''' Works like the sixth-day routine but needs all seven days flagged within one week and caps a
    ''' single row, prevConsecRow. Here that row is the last one with a clock-out-like status, not
    ''' the one before it, while prevRow simply follows every row. After the loop, the same check
    ''' runs for the week still open if the last row's status is clock-out-like.
    ''' </summary>
    Public Sub tpCalcOT7Days()

        If rowOT!Rate17thDayEnable Or rowOT!Rate27thDayEnable Or rowOT!Rate37thDayEnable Then

            '==============================[OT RULE] Rate2 / Rate3 7th/8th Day==============================

            Dim tmpDate As Date
            Dim iDateDiff As Integer
            Dim periodStartDate As Date
            Dim dateStart As Date
            Dim week_def As Integer
            Dim testDate As Integer
            Dim bDefDays(7) As Boolean
            Dim sMidnight As String = ""
            Dim bStartEnable As Boolean = True
            Dim iTotal As Integer
            Dim iRate1Max, iRate2Max, iRate3Max As Integer
            Dim bRateDay As Boolean
            Dim dDate1, dDate2 As Date
            Dim currentRow, prevRow, prevConsecRow, weekStartRow As DataRow
            Dim transStatus As Integer

            week_def = rowProfile!WeekDefinition
            periodStartDate = rowProfile!timePeriod
            'get past 7 days to determine 8th day violation
            If dtTrans.Rows.Count > 0 Then
                ' prevRow starts at the first row; prevConsecRow is set only once a row with a
                ' clock-out-like status has been seen.
                prevRow = dtTrans.Rows(0)

                For i = 0 To dtTrans.Rows.Count - 1
                    currentRow = dtTrans.Rows(i)

                    tmpDate = currentRow!CalcAsTransDate
                    testDate = tmpDate.DayOfWeek

                    'initialize on 1st pass through
                    If bStartEnable Then
                        bStartEnable = False
                        'This code determines our starting date for our calendar.
                        'The starting date is always the 1st definition of the
                        'work week defined in the user options
                        sMidnight = " " & periodStartDate.TimeOfDay.ToString
                        'determine number of days to get last Date defined by work week definition
                        If week_def > testDate Then
                            'need to look forward
                            dateStart = DateAdd(DateInterval.Day, week_def - testDate, tmpDate).Date
                        Else
                            'need to look backward so wrap around starting with next week
                            'if it's the 5th day, we need to add 2
                            dateStart = DateAdd(DateInterval.Day, (7 + week_def) - testDate, tmpDate).Date
                        End If

                        ' As in the sixth-day routine, the boundary lands at the period start's
                        ' time of day, strictly after the first row's day.
                        dateStart = dateStart & sMidnight
                        iTotal = 0
                        For idx As Integer = 0 To 7
                            bDefDays(idx) = False
                        Next
                    End If

                    'skip over any days prior to our starting day
                    iDateDiff = DateDiff(DateInterval.Minute, dateStart, tmpDate)
                    ' Rows earlier than the boundary still reach the counting block further down,
                    ' so the first partial week is counted.
                    If iDateDiff >= 0 Then

                        bRateDay = True
                        ' All seven indices 0 to 6, Sunday to Saturday, must be flagged for the
                        ' week to qualify.
                        For k = 0 To 6
                            If bDefDays(k) = False Then bRateDay = False
                        Next

                        If bRateDay Then
                            ' The caps are looked up only when the week qualifies, and the OT
                            ' columns are set, not added to. Example with only the tier 1 cap
                            ' enabled at 480 and DailyTotal 600: tiers 3 and 2 keep 10080 and take
                            ' nothing, OT1 = 120 and RegularTime = 480.
                            iTotal = prevConsecRow!DailyTotal
                            iRate1Max = 10080
                            If rowOT!Rate17thDayEnable Then
                                iRate1Max = rowOT!Rate17thDayHours
                            End If
                            iRate2Max = 10080
                            If rowOT!Rate27thDayEnable Then
                                iRate2Max = rowOT!Rate27thDayHours
                            End If
                            iRate3Max = 10080
                            If rowOT!Rate37thDayEnable Then
                                iRate3Max = rowOT!Rate37thDayHours
                            End If

                            If iTotal > iRate3Max Then
                                prevConsecRow!OT3 = iTotal - iRate3Max
                                iTotal = iRate3Max
                            End If
                            If iTotal > iRate2Max Then
                                prevConsecRow!OT2 = iTotal - iRate2Max
                                iTotal = iRate2Max
                            End If
                            If iTotal > iRate1Max Then
                                prevConsecRow!OT1 = iTotal - iRate1Max
                                iTotal = iRate1Max
                            End If
                            prevConsecRow!RegularTime = iTotal
                        End If

                        ' The total restarts for the week that begins at this row.
                        iTotal = 0
                        weekStartRow = dtTrans.Rows(i)
                        prevRow = dtTrans.Rows(i)

                        Do
                            dateStart = DateAdd(DateInterval.Day, 7, dateStart)
                        Loop While DateDiff(DateInterval.Minute, dateStart, tmpDate) >= 0
                        For k = 0 To 7
                            bDefDays(k) = False
                        Next

                    End If

                    'end of rate 2 OT
                    dDate1 = CDate(prevRow!CalcAsTransDate.Date & sMidnight)
                    dDate2 = CDate(currentRow!CalcAsTransDate.Date & sMidnight)

                    'assign rateday exception values
                    prevRow = currentRow
                    ' transStatus is updated for every row, so the final-week check after the loop
                    ' reflects the table's last row.
                    transStatus = currentRow!Status

                    If transStatus = tpStatus.ClockOut Or transStatus = tpStatus.Plus1Start Or transStatus = tpStatus.PlusTime Then
                        ' Rows with no daily total neither add to iTotal nor flag their day, but
                        ' they still become prevConsecRow.
                        If currentRow!DailyTotal > 0 Then

                            'only count toward consecutive is not blank or exception
                            'only accumulate iTotal once or we double count when 24hr status changes daily total during consecutive days
                            If currentRow!TransTotal <> TPTotalContants.Exception And currentRow!TransTotal <> TPTotalContants.Blank And iTotal <> TPTotalContants.Exception Then
                                ' An exception or blank row fixes iTotal at the Exception marker
                                ' for the rest of the week, so no later day is flagged.
                                iTotal += currentRow!RegularTime
                                bDefDays(testDate) = True
                            Else
                                iTotal = TPTotalContants.Exception
                            End If
                        End If

                        ' prevConsecRow therefore ends each week at the last clock-out-like row
                        ' before the boundary, which is the row the seven-day check caps.
                        prevConsecRow = currentRow
                    End If
                Next
            End If

            'finish off the last week
            If transStatus = tpStatus.ClockOut Or transStatus = tpStatus.Plus1Start Or transStatus = tpStatus.PlusTime Then

                'includes all seven days
                bRateDay = True
                For k = 0 To 6
                    If bDefDays(k) = False Then bRateDay = False
                Next
                If bRateDay Then
                    ' Applies the same seven-day cap to the week still open at the end of the
                    ' table.
                    iTotal = prevConsecRow!DailyTotal
                    iRate1Max = 10080
                    If rowOT!Rate17thDayEnable Then
                        iRate1Max = rowOT!Rate17thDayHours
                    End If
                    iRate2Max = 10080
                    If rowOT!Rate27thDayEnable Then
                        iRate2Max = rowOT!Rate27thDayHours
                    End If
                    iRate3Max = 10080
                    If rowOT!Rate37thDayEnable Then
                        iRate3Max = rowOT!Rate37thDayHours
                    End If

                    If iTotal > iRate3Max Then
                        prevConsecRow!OT3 = iTotal - iRate3Max
                        iTotal = iRate3Max
                    End If
                    If iTotal > iRate2Max Then
                        prevConsecRow!OT2 = iTotal - iRate2Max
                        iTotal = iRate2Max
                    End If
                    If iTotal > iRate1Max Then
                        prevConsecRow!OT1 = iTotal - iRate1Max
                        iTotal = iRate1Max
                    End If
                    prevConsecRow!RegularTime = iTotal
                End If
            End If

        End If

    End Sub

    ''' <summary>
    ''' Caps one row's RegularTime with the daily tiers and adds the excess to OT3, OT2 and OT1;
    ''' only ClockOut and PlusTime rows with positive RegularTime change. It reads RegularTime, so
    ''' it sees only what earlier rules left in that column. Example with a tier 2 cap of 600, a
    ''' tier 1 cap of 480 and RegularTime 660: OT2 += 60, OT1 += 120, RegularTime = 480.
    ''' </summary>
    Public Sub tpCalcOTDaily(ByRef rowTrans As DataRow)

        '==============================[OT RULE] Rate1 Daily===================================================
        If (rowOT!Rate1DayEnable Or rowOT!Rate2DayEnable Or rowOT!Rate3DayEnable) _
        AndAlso (rowTrans!Status = tpStatus.ClockOut Or rowTrans!Status = tpStatus.PlusTime) Then
            Dim iTotal As Integer
            Dim iRate1Max, iRate2Max, iRate3Max As Integer

            iTotal = rowTrans!RegularTime
            If rowTrans!RegularTime > 0 Then
                With rowOT
                    ' Disabled tiers keep the 10080 cap, so they take nothing from smaller totals.
                    iRate1Max = 10080 : If rowOT!Rate1DayEnable Then iRate1Max = .Item("Rate1DayHours")
                    iRate2Max = 10080 : If rowOT!Rate2DayEnable Then iRate2Max = .Item("Rate2DayHours")
                    iRate3Max = 10080 : If rowOT!Rate3DayEnable Then iRate3Max = .Item("Rate3DayHours")
                End With

                If iTotal > iRate3Max Then
                    rowTrans!OT3 += iTotal - iRate3Max
                    iTotal = iRate3Max
                End If
                If iTotal > iRate2Max Then
                    rowTrans!OT2 += iTotal - iRate2Max
                    iTotal = iRate2Max
                End If
                If iTotal > iRate1Max Then
                    rowTrans!OT1 += iTotal - iRate1Max
                    iTotal = iRate1Max
                End If

                rowTrans!RegularTime = iTotal
            End If
        End If

    End Sub

    Public Sub tpCalcSpecialDay(ByRef rowTrans As DataRow)
    End Sub

    ''' <summary>
    ''' Applies the Sunday tiers to a ClockOut row whose CalcAsTransDate falls on a Sunday, adding
    ''' excess RegularTime into the OT columns in the same way as the daily rule. zSunday is Static,
    ''' so it keeps the CalcAsTransDate of the last processed row from one call to the next, and the
    ''' gap test only makes sense when rows arrive in date order.
    ''' </summary>
    Public Sub tpCalcOTSunday(ByRef rowTrans As DataRow)
        ' Keeps its value between calls. It is set at the end of each call that passes the enable
        ' check, unless the gap test below exits early.
        Static zSunday As Date

        '==============================[OT RULE] Rate1 Sunday==============================
        If rowOT!Rate1SunEnable Or rowOT!Rate2SunEnable Or rowOT!Rate3SunEnable Then
            If rowTrans!Status = tpStatus.ClockOut Then
                Dim dateTest As Date
                Dim iTotal As Integer
                Dim iRate1Max, iRate2Max, iRate3Max As Integer

                dateTest = rowTrans!CalcAsTransDate
                If dateTest.DayOfWeek = DayOfWeek.Sunday Then
                    iTotal = rowTrans!RegularTime
                    If rowTrans!DailyTotal > 0 Then
                        'potentially find the most recent clockout on a Sunday
                        If zSunday.DayOfWeek <> DayOfWeek.Sunday Then
                            'prevents tagging Sunday time if there is a previous Sunday stored and if there is less than
                            'the truncated time between previous row and current row
                            Dim often As Date = CDate(dateTest.ToShortDateString() & " 12:00am")
                            ' Gives the minutes from the last stored row to the midnight that
                            ' starts this Sunday, compared below with the minutes from that
                            ' midnight to this row; when the stored row is itself on a Sunday the
                            ' whole test is skipped.
                            Dim timeBetweenTrans As Integer = DateDiff(DateInterval.Minute, zSunday, often)
                            Dim timeBetweenWeekDefintions As Integer = DateDiff(DateInterval.Minute, often, dateTest)
                            ' Example: a last row at Saturday 22:00 and this row at Sunday 06:00
                            ' give 120 against 360, so the row is tagged. A last row at Saturday
                            ' 10:00 gives 840, so the sub exits, and zSunday stays unchanged
                            ' because the update at the end is skipped.
                            If timeBetweenTrans > timeBetweenWeekDefintions Then
                                Exit Sub
                            End If
                        End If

                        With rowProfile
                            iRate1Max = 10080 : If rowOT!Rate1SunEnable Then iRate1Max = rowOT!Rate1SunHours
                            iRate2Max = 10080 : If rowOT!Rate2SunEnable Then iRate2Max = rowOT!Rate2SunHours
                            iRate3Max = 10080 : If rowOT!Rate3SunEnable Then iRate3Max = rowOT!Rate3SunHours
                        End With

                        ' Same cascade as the daily rule, adding to whatever the OT columns
                        ' already hold.
                        If iTotal > iRate3Max Then
                            rowTrans!OT3 += iTotal - iRate3Max
                            iTotal = iRate3Max
                        End If

                        If iTotal > iRate2Max Then
                            rowTrans!OT2 += iTotal - iRate2Max
                            iTotal = iRate2Max
                        End If
                        If iTotal > iRate1Max Then
                            rowTrans!OT1 += iTotal - iRate1Max
                            iTotal = iRate1Max
                        End If
                        rowTrans!RegularTime = iTotal

                    End If
                End If
            End If

            ' Runs for every row once any Sunday tier is enabled, whatever its status or weekday.
            zSunday = rowTrans!CalcAsTransDate

        End If

    End Sub

    ''' <summary>
    ''' Runs six numbered day-part rules in turn, each switched on by its EnableDayPart flag and
    ''' sending its time to one column: rules 1 to 3 to OT1 to OT3, rules 4 to 6 to PR4 to PR6. For
    ''' each enabled rule it loads the day-part record named by the matching ptrDayPart, walks
    ''' dtTrans as pairs of previous and current rows, and measures the part of a clock-in to
    ''' clock-out span inside that weekday's windows. It moves that part from RegularTime into the
    ''' rule's column when the calendar day changes and again after the last row.
    ''' </summary>
    Public Sub tpCalcDayPartHoliday()
        Dim bPlusTime As Boolean = False
        Dim bGluePoint As Boolean = False
        Dim sOTRule As String = ""
        Dim outStatus As Integer

        For i = 1 To 6
            Select Case i
                Case 1 : sOTRule = "OT1"
                Case 2 : sOTRule = "OT2"
                Case 3 : sOTRule = "OT3"
                Case 4 : sOTRule = "PR4"
                Case 5 : sOTRule = "PR5"
                Case 6 : sOTRule = "PR6"
            End Select
            If rowOT("EnableDayPart" & i) = True Then
                Dim dtDayPart As tblDayPartsTableAdapter
                Dim rowDays As DataRow
                Dim dtDays As DataTable
                Dim dRegularTime As Integer = 0

                If dtTrans.Rows.Count > 0 Then
                    ' A new adapter is created for each enabled rule and pointed at the configured
                    ' connection string before it is queried.
                    dtDayPart = New tblDayPartsTableAdapter
                    dtDayPart.Connection.ConnectionString = My.Settings.tpDataConnectionString
                    ' Only the first returned row is used as the day-part definition; when none
                    ' comes back the rule changes nothing.
                    dtDays = dtDayPart.GetDataByIdx(rowOT("ptrDayPart" & i))
                    If dtDays.Rows.Count > 0 Then
                        Dim rowPrev As DataRow
                        Dim rowCur As DataRow
                        Dim ttmpDate, tmpDate As Date
                        rowDays = dtDays.Rows(0)

                        rowPrev = dtTrans.Rows(0)
                        For k = 0 To dtTrans.Rows.Count - 1
                            rowCur = dtTrans.Rows(k)
                            ttmpDate = rowPrev!CalcAsTransDate
                            tmpDate = rowCur!CalcAsTransDate

                            'check for midnight transactions
                            If tmpDate.ToString("HH:mm") = "00:00" And rowCur!Status = tpStatus.ClockOut Then
                                ' A ClockOut exactly at midnight is counted on the day before, so
                                ' its date moves back one day, and bPlusTime forces the flush on
                                ' the next row.
                                tmpDate = DateAdd(DateInterval.Day, -1, tmpDate)
                                bPlusTime = True
                            ElseIf ttmpDate.ToString("MM/dd/yyyy") <> tmpDate.ToString("MM/dd/yyyy") Or bPlusTime = True Then
                                ' Reached on a calendar-day change between the two rows, compared
                                ' as MM/dd/yyyy text, or on the row after a midnight clock-out.
                                bPlusTime = False
                                If rowPrev!DailyTotal > 0 Then
                                    ' The transfer never drives RegularTime below zero: with
                                    ' RegularTime 30 and dRegularTime 45, only 30 moves and
                                    ' RegularTime becomes 0.
                                    If rowPrev!RegularTime >= dRegularTime Then
                                        rowPrev!RegularTime -= dRegularTime
                                    Else
                                        dRegularTime = rowPrev!RegularTime
                                        rowPrev!RegularTime = 0
                                    End If
                                End If
                                ' The clamped amount is added to the rule's column and then
                                ' cleared, so the next day starts with nothing pending.
                                rowPrev(sOTRule) += dRegularTime
                                dRegularTime = 0
                                ' bGluePoint lets only the first measured clock-in/clock-out pair
                                ' after a day change go through the weekday window test.
                                bGluePoint = True
                            End If
                            ' Only a ClockIn followed directly by a ClockOut with positive
                            ' RegularTime is measured.
                            If rowCur!Status = tpStatus.ClockOut And rowPrev!Status = tpStatus.ClockIn And rowCur!RegularTime > 0 Then
                                ' The weekday windows are tried only when ProcessDayPartHoliday
                                ' returns False.
                                If Not ProcessDayPartHoliday(dRegularTime, rowPrev, rowCur, rowDays) Then
                                    If bGluePoint Then
                                        ' The Case labels are English abbreviations, and "ddd"
                                        ' uses the invariant culture's day names to match them.
                                        Select Case ttmpDate.ToString("ddd", System.Globalization.CultureInfo.InvariantCulture)
                                            ' The weekday comes from the clock-in row's date.
                                            ' Window 1 is tested first and window 2 only when
                                            ' window 1 does not contain the clock-in. A match
                                            ' replaces dRegularTime with the result of
                                            ' CalcDayPartTotal instead of adding to it.
                                            Case "Mon"
                                                If rowDays!Enable1Mon = True Then
                                                    If isBetweenTime(rowPrev!Status, rowPrev!CalcAsTransDate, rowDays!Start1Mon, rowDays!End1Mon, outStatus) Then
                                                        dRegularTime = CalcDayPartTotal(rowCur!RegularTime, outStatus)
                                                    ElseIf rowDays!Enable2Mon = True Then
                                                        If isBetweenTime(rowPrev!Status, rowPrev!CalcAsTransDate, rowDays!Start2Mon, rowDays!End2Mon, outStatus) Then
                                                            dRegularTime = CalcDayPartTotal(rowCur!RegularTime, outStatus)
                                                        End If
                                                    End If
                                                End If
                                            Case "Tue"
                                                If rowDays!Enable1Tue = True Then
                                                    If isBetweenTime(rowPrev!Status, rowPrev!CalcAsTransDate, rowDays!Start1Tue, rowDays!End1Tue, outStatus) Then
                                                        dRegularTime = CalcDayPartTotal(rowCur!RegularTime, outStatus)
                                                    ElseIf rowDays!Enable2Tue = True Then
                                                        If isBetweenTime(rowPrev!Status, rowPrev!CalcAsTransDate, rowDays!Start2Tue, rowDays!End2Tue, outStatus) Then
                                                            dRegularTime = CalcDayPartTotal(rowCur!RegularTime, outStatus)
                                                        End If
                                                    End If
                                                End If
                                            Case "Wed"
                                                If rowDays!Enable1Wed = True Then
                                                    If isBetweenTime(rowPrev!Status, rowPrev!CalcAsTransDate, rowDays!Start1Wed, rowDays!End1Wed, outStatus) Then
                                                        dRegularTime = CalcDayPartTotal(rowCur!RegularTime, outStatus)
                                                    ElseIf rowDays!Enable2Wed = True Then
                                                        If isBetweenTime(rowPrev!Status, rowPrev!CalcAsTransDate, rowDays!Start2Wed, rowDays!End2Wed, outStatus) Then
                                                            dRegularTime = CalcDayPartTotal(rowCur!RegularTime, outStatus)
                                                        End If
                                                    End If
                                                End If
                                            Case "Thu"
                                                If rowDays!Enable1Thu = True Then
                                                    If isBetweenTime(rowPrev!Status, rowPrev!CalcAsTransDate, rowDays!Start1Thu, rowDays!End1Thu, outStatus) Then
                                                        dRegularTime = CalcDayPartTotal(rowCur!RegularTime, outStatus)
                                                    ElseIf rowDays!Enable2Thu = True Then
                                                        If isBetweenTime(rowPrev!Status, rowPrev!CalcAsTransDate, rowDays!Start2Thu, rowDays!End2Thu, outStatus) Then
                                                            dRegularTime = CalcDayPartTotal(rowCur!RegularTime, outStatus)
                                                        End If
                                                    End If
                                                End If
                                            Case "Fri"
                                                If rowDays!Enable1Fri = True Then
                                                    If isBetweenTime(rowPrev!Status, rowPrev!CalcAsTransDate, rowDays!Start1Fri, rowDays!End1Fri, outStatus) Then
                                                        dRegularTime = CalcDayPartTotal(rowCur!RegularTime, outStatus)
                                                    ElseIf rowDays!Enable2Fri = True Then
                                                        If isBetweenTime(rowPrev!Status, rowPrev!CalcAsTransDate, rowDays!Start2Fri, rowDays!End2Fri, outStatus) Then
                                                            dRegularTime = CalcDayPartTotal(rowCur!RegularTime, outStatus)
                                                        End If
                                                    End If
                                                End If
                                            Case "Sat"
                                                If rowDays!Enable1Sat = True Then
                                                    If isBetweenTime(rowPrev!Status, rowPrev!CalcAsTransDate, rowDays!Start1Sat, rowDays!End1Sat, outStatus) Then
                                                        dRegularTime = CalcDayPartTotal(rowCur!RegularTime, outStatus)
                                                    ElseIf rowDays!Enable2Sat = True Then
                                                        If isBetweenTime(rowPrev!Status, rowPrev!CalcAsTransDate, rowDays!Start2Sat, rowDays!End2Sat, outStatus) Then
                                                            dRegularTime = CalcDayPartTotal(rowCur!RegularTime, outStatus)
                                                        End If
                                                    End If
                                                End If
                                            Case "Sun"
                                                If rowDays!Enable1Sun = True Then
                                                    If isBetweenTime(rowPrev!Status, rowPrev!CalcAsTransDate, rowDays!Start1Sun, rowDays!End1Sun, outStatus) Then
                                                        dRegularTime = CalcDayPartTotal(rowCur!RegularTime, outStatus)
                                                    ElseIf rowDays!Enable2Sun = True Then
                                                        If isBetweenTime(rowPrev!Status, rowPrev!CalcAsTransDate, rowDays!Start2Sun, rowDays!End2Sun, outStatus) Then
                                                            dRegularTime = CalcDayPartTotal(rowCur!RegularTime, outStatus)
                                                        End If
                                                    End If
                                                End If
                                        End Select
                                    End If
                                End If
                                ' Cleared after every measured pair, whether or not a window
                                ' matched.
                                bGluePoint = False
                            End If
                            rowPrev = rowCur
                        Next
                        ' Moves the time still pending for the last day into the table's final
                        ' row, with the same clamp as inside the loop.
                        If rowPrev!DailyTotal > 0 Then
                            If rowPrev!RegularTime >= dRegularTime Then
                                rowPrev!RegularTime -= dRegularTime
                            Else
                                dRegularTime = rowPrev!RegularTime
                                rowPrev!RegularTime = 0
                            End If
                        End If
                        rowPrev(sOTRule) += dRegularTime
                    End If
                End If
            End If
        Next

    End Sub

End Module
