' Splits each transaction row's time into overtime buckets. tpCalcOvertime clears the per-row OT
' and PR columns, runs the daily, day-part and multi-day rules in a fixed order, and ends with the
' weekly pass. The weekly pass walks dtTrans in row order and groups rows into seven-day windows
' anchored on the profile's week start day and time of day. It feeds each row's regular time to
' calcOT123, which moves the part of the running weekly total above each cap into OT1, OT2 or OT3.
' For monthly and semi-monthly pay cycles, tpGetPastTransData seeds the first week with regular
' time from earlier period databases. dtTrans, rowProfile and rowOT are shared state and must be
' filled before these calls.
Imports System.IO

Partial Module tpMod
    ''' <summary>
    ''' Overtime settings row read by tpCalcOTWeekly: the RateNWeekEnable flags decide whether the
    ''' weekly pass runs at all and which RateNWeekHours caps replace the default, so it must hold a
    ''' row before that pass runs.
    ''' </summary>
    Dim rowOT As DataRow

#Region "Calculation Routine"
    ''' <summary>
    ''' For PlusTime and MinusTime rows whose TransType passes tpQualify but fails tpOTQualify
    ''' against the profile's OTQualify setting, copies TimeAmount into TransTotal; clock-in,
    ''' clock-out and any other status leave the row unchanged.
    ''' </summary>
    Public Sub TPInsertNonQualifyingRegTime()
        Dim rowT As DataRow
        Dim i As Integer
        Dim NotQualify As Boolean
        NotQualify = False
        For i = 0 To dtTrans.Rows.Count - 1
            rowT = dtTrans.Rows(i)
            Select Case rowT("Status")
                Case BririniaMod.TPStatus.ClockIn
                Case BririniaMod.TPStatus.ClockOut
                Case BririniaMod.TPStatus.PlusTime
                    If tpQualify(rowT("TransType")) And Not tpOTQualify(rowProfile("OTQualify"), rowT("TransType")) Then
                        rowT("TransTotal") = rowT("TimeAmount")
                    End If
                Case BririniaMod.TPStatus.MinusTime
                    If tpQualify(rowT("TransType")) And Not tpOTQualify(rowProfile("OTQualify"), rowT("TransType")) Then
                        rowT("TransTotal") = rowT("TimeAmount")
                    End If
            End Select
        Next
    End Sub

    ''' <summary>
    ''' The weekly pass is called last, so it reads each row's RegularTime only after every daily,
    ''' day-part, six-day and seven-day pass has run.
    ''' </summary>
    Public Sub tpCalcOvertime()
        Dim i As Integer
        Dim rowT As DataRow
        Dim OT1 As Integer
        Dim OT3 As Integer
        Dim OT2 As Integer
        Dim PR4 As Integer
        Dim PR5 As Integer
        Dim PR6 As Integer

        For i = 0 To dtTrans.Rows.Count - 1
            rowT = dtTrans.Rows(i)
            ' calcOT123 adds to OT1, OT2 and OT3 rather than assigning them, so without this reset
            ' a second run over the same rows would double count.
            rowT.Item("OT1") = 0
            rowT.Item("OT2") = 0
            rowT.Item("OT3") = 0
            rowT.Item("PR4") = 0
            rowT.Item("PR5") = 0
            rowT.Item("PR6") = 0
            'Regular Time
            tpCalcOTHoliday(rowT)
            tpCalcOTSaturday(rowT)
            tpCalcOTSunday(rowT)
            tpCalcSpecialDay(rowT)
            tpCalcOTDaily(rowT)
        Next i
        'PLUSTIME
        'PR1 - Priority 1
        '    RegularTime
        tpCalcDayPartHoliday()
        'PR2 - Priority 2
        '   OT1
        tpCalcDayPartPRx("OT1")
        'PR3 - Priority 3
        '   OT2
        tpCalcDayPartPRx("OT2")
        'PR4 - Priority 4
        '   OT3
        tpCalcDayPartPRx("OT3")
        'PR5 - Priority 5
        '   PR4
        tpCalcDayPartPRx("PR4")
        'PR6 - Priority 6
        '   PR5
        tpCalcDayPartPRx("PR5")
        'PR7 - Priority 7
        '   PR6
        tpCalcDayPartPRx("PR6")
        'Weekly Calculation
        tpCalcOT6Days()
        tpCalcOT7Days()
        tpCalcOTWeekly()
    End Sub

    ''' <summary>
    ''' Does nothing unless dtTrans has rows and at least one weekly rate is enabled, and only the
    ''' Weekly, Bi-Weekly, Monthly and Semi-Monthly pay cycles are handled. A window only advances
    ''' when a row lies seven days or more past its start, so the grouping relies on rows appearing
    ''' in date order.
    ''' </summary>
    Public Sub tpCalcOTWeekly()
        Dim rowT As DataRow
        Dim NewWeek As Boolean
        Dim MinuteDiff As Integer
        Dim WeeklyRegularTime As Integer
        Dim WeeklyOT1Time As Integer
        Dim WeeklyOT2Time As Integer
        Dim WeeklyOT3Time As Integer
        Dim WeeklyNoDay As Integer
        Dim rowPrevT As DataRow
        Dim RegWeek As Integer
        Dim WeekDay As Integer
        Dim WeeklyLastDate As Date
        Dim WeekDayBegin As Integer
        Dim i As Integer

        '   Check whether there is an item to calculate or not
        With rowOT
            If dtTrans.Rows.Count > 0 Then
                If .Item("Rate1WeekEnable") Or .Item("Rate2WeekEnable") Or .Item("Rate3WeekEnable") Then
                    If rowProfile("PayCycle") = "Weekly" Or rowProfile("PayCycle") = "Bi-Weekly" Then
                        ' WeekDefinition is compared with DayOfWeek, so it uses 0 for Sunday
                        ' through 6 for Saturday; timePeriod contributes only its time of day to
                        ' each week start.
                        WeekDayBegin = rowProfile("WeekDefinition")
                        WeeklyLastDate = rowProfile("timePeriod")
                        Dim dateString As String
                        dateString = ""
                        NewWeek = True
                        If dtTrans.Rows.Count > 0 Then
                            rowPrevT = dtTrans.Rows(0)
                            For i = 0 To dtTrans.Rows.Count - 1
                                rowT = dtTrans.Rows(i)
                                Dim transDate As Date
                                transDate = rowT("CalcAsTransDate")
                                If NewWeek Then
                                    NewWeek = False
                                    WeekDay = transDate.DayOfWeek
                                    dateString = " " & WeeklyLastDate.TimeOfDay.ToString
                                    ' Moves back to the latest WeekDayBegin on or before
                                    ' transDate: with WeekDayBegin 1 and a Wednesday (3) the else
                                    ' branch adds 1+7-3-7 = -2 days, giving Monday; on a Sunday
                                    ' (0) the first branch adds 1-0-7 = -6, the previous Monday.
                                    If WeekDayBegin > WeekDay Then
                                        WeeklyLastDate = DateAdd(DateInterval.Day, WeekDayBegin - WeekDay - 7, transDate).Date
                                    Else
                                        WeeklyLastDate = DateAdd(DateInterval.Day, WeekDayBegin + 7 - WeekDay - 7, transDate).Date
                                    End If
                                    ' Joining the date with the saved time-of-day text and
                                    ' converting back to Date puts the week start at that time,
                                    ' e.g. Monday 06:00 when timePeriod's time is 06:00.
                                    WeeklyLastDate = WeeklyLastDate & dateString
                                    RegWeek = 0
                                End If
                                ' A row 7*1440 minutes or more after the week start opens a new
                                ' window: all accumulators are zeroed and the start is recomputed
                                ' from that row's date. Rows before the start stay in the current
                                ' window.
                                MinuteDiff = DateDiff(DateInterval.Minute, WeeklyLastDate, transDate)
                                If MinuteDiff >= 7 * 1440 Then
                                    RegWeek = 0
                                    WeeklyRegularTime = 0
                                    WeeklyOT1Time = 0
                                    WeeklyOT2Time = 0
                                    WeeklyOT3Time = 0
                                    WeeklyNoDay = 0
                                    rowPrevT = dtTrans.Rows(i)
                                    rowT = dtTrans.Rows(i)
                                    WeekDay = transDate.DayOfWeek
                                    dateString = " " & WeeklyLastDate.TimeOfDay.ToString
                                    If WeekDayBegin > WeekDay Then
                                        WeeklyLastDate = DateAdd(DateInterval.Day, WeekDayBegin - WeekDay - 7, transDate).Date
                                    Else
                                        WeeklyLastDate = DateAdd(DateInterval.Day, WeekDayBegin + 7 - WeekDay - 7, transDate).Date
                                    End If
                                    WeeklyLastDate = WeeklyLastDate & dateString
                                End If
                                rowPrevT = rowT
                                Dim strState As Integer
                                strState = rowT("Status")
                                ' Only rows with positive RegularTime take part. An exception row
                                ' sets RegWeek to the -1000001 sentinel, which blocks weekly
                                ' overtime for every later row of that window until a new window
                                ' resets RegWeek to 0.
                                If rowT("RegularTime") > 0 Then
                                    'All day absence included
                                    If rowT("TransTotal") <> BririniaMod.TPTotalContants.Exception And RegWeek <> -1000001 Then
                                        ' A disabled tier keeps a cap of 1440*7, a full week of
                                        ' minutes, so it is reached only if the weekly total
                                        ' passes that.
                                        Dim MaxWeeklyOT1 As Integer = 1440 * 7
                                        Dim MaxWeeklyOT2 As Integer = 1440 * 7
                                        Dim MaxWeeklyOT3 As Integer = 1440 * 7

                                        If rowOT("Rate1WeekEnable") Then
                                            MaxWeeklyOT1 = rowOT("Rate1WeekHours")
                                        End If

                                        If rowOT("Rate2WeekEnable") Then
                                            MaxWeeklyOT2 = rowOT("Rate2WeekHours")
                                        End If

                                        If rowOT("Rate3WeekEnable") Then
                                            MaxWeeklyOT3 = rowOT("Rate3WeekHours")
                                        End If

                                        ' RegWeek is bound to the running regular total, and
                                        ' WeeklyRegularTime, WeeklyNoDay and WeeklyOT1Time to the
                                        ' OT1, OT2 and OT3 totals. The row's RegularTime, OT1, OT2
                                        ' and OT3 go ByRef through the Item property, so VB copies
                                        ' the updated values back into the row.
                                        calcOT123(RegWeek, WeeklyRegularTime, WeeklyNoDay, WeeklyOT1Time, rowT.Item("RegularTime"), rowT.Item("OT1"), rowT.Item("OT2"), rowT.Item("OT3"), MaxWeeklyOT1, MaxWeeklyOT2, MaxWeeklyOT3)
                                    Else
                                        RegWeek = -1000001
                                    End If
                                End If
                            Next i
                        End If
                    End If
                    If rowProfile("PayCycle") = "Monthly" Or rowProfile("PayCycle") = "Semi-Monthly" Then
                        WeekDayBegin = rowProfile("WeekDefinition")
                        WeeklyLastDate = rowProfile("timePeriod")

                        Dim dateString As String
                        '   Get past transaction
                        Dim dtS1 As Date
                        Dim dtS2 As Date

                        ' dtS1 is the start of the week holding the first row and dtS2 is that
                        ' row's date, so past periods cover the part of that week worked before
                        ' this period.
                        rowT = dtTrans.Rows(0)
                        dtS2 = rowT("CalcAsTransDate")
                        WeekDay = dtS2.DayOfWeek
                        dateString = " " & WeeklyLastDate.TimeOfDay.ToString
                        If WeekDayBegin > WeekDay Then
                            dtS1 = DateAdd(DateInterval.Day, WeekDayBegin - WeekDay - 7, dtS2).Date
                        Else
                            dtS1 = DateAdd(DateInterval.Day, WeekDayBegin + 7 - WeekDay - 7, dtS2).Date
                        End If
                        dtS1 = dtS1 & dateString

                        Dim RegPast As Integer
                        Dim OT1Past As Integer
                        Dim OT2Past As Integer
                        Dim OT3Past As Integer

                        RegWeek = 0

                        ' The four Past variables start at zero and are only added to by the call;
                        ' only RegPast is used afterwards.
                        tpGetPastTransData(dtS1, dtS2, RegPast, OT1Past, OT2Past, OT3Past, rowProfile("idxProfile"), rowProfile("NameCompany"))

                        dateString = ""
                        NewWeek = True
                        If dtTrans.Rows.Count > 0 Then
                            rowPrevT = dtTrans.Rows(0)

                            For i = 0 To dtTrans.Rows.Count - 1
                                rowT = dtTrans.Rows(i)
                                Dim transDate As Date
                                transDate = rowT("CalcAsTransDate")
                                If NewWeek Then
                                    NewWeek = False
                                    WeekDay = transDate.DayOfWeek
                                    dateString = " " & WeeklyLastDate.TimeOfDay.ToString
                                    If WeekDayBegin > WeekDay Then
                                        WeeklyLastDate = DateAdd(DateInterval.Day, WeekDayBegin - WeekDay - 7, transDate).Date
                                    Else
                                        WeeklyLastDate = DateAdd(DateInterval.Day, WeekDayBegin + 7 - WeekDay - 7, transDate).Date
                                    End If
                                    WeeklyLastDate = WeeklyLastDate & dateString
                                    ' Only the first window is seeded with past regular time;
                                    ' later windows restart from 0 when the seven-day test opens
                                    ' them.
                                    RegWeek = RegPast
                                End If

                                MinuteDiff = DateDiff(DateInterval.Minute, WeeklyLastDate, transDate)
                                If MinuteDiff >= 7 * 1440 Then
                                    RegWeek = 0
                                    WeeklyRegularTime = 0
                                    WeeklyOT1Time = 0
                                    WeeklyOT2Time = 0
                                    WeeklyOT3Time = 0
                                    WeeklyNoDay = 0
                                    rowPrevT = dtTrans.Rows(i)
                                    rowT = dtTrans.Rows(i)
                                    WeekDay = transDate.DayOfWeek
                                    dateString = " " & WeeklyLastDate.TimeOfDay.ToString
                                    If WeekDayBegin > WeekDay Then
                                        WeeklyLastDate = DateAdd(DateInterval.Day, WeekDayBegin - WeekDay - 7, transDate).Date
                                    Else
                                        WeeklyLastDate = DateAdd(DateInterval.Day, WeekDayBegin + 7 - WeekDay - 7, transDate).Date
                                    End If
                                    WeeklyLastDate = WeeklyLastDate & dateString
                                End If

                                rowPrevT = rowT
                                Dim strState As Integer
                                strState = rowT("Status")
                                If rowT("RegularTime") > 0 Then
                                    'All day absence included
                                    If rowT("TransTotal") <> BririniaMod.TPTotalContants.Exception And RegWeek <> -1000001 Then
                                        Dim MaxWeeklyOT1 As Integer = 1440 * 7
                                        Dim MaxWeeklyOT2 As Integer = 1440 * 7
                                        Dim MaxWeeklyOT3 As Integer = 1440 * 7

                                        If rowOT("Rate1WeekEnable") Then
                                            MaxWeeklyOT1 = rowOT("Rate1WeekHours")
                                        End If

                                        If rowOT("Rate2WeekEnable") Then
                                            MaxWeeklyOT2 = rowOT("Rate2WeekHours")
                                        End If

                                        If rowOT("Rate3WeekEnable") Then
                                            MaxWeeklyOT3 = rowOT("Rate3WeekHours")
                                        End If

                                        calcOT123(RegWeek, WeeklyRegularTime, WeeklyNoDay, WeeklyOT1Time, rowT.Item("RegularTime"), rowT.Item("OT1"), rowT.Item("OT2"), rowT.Item("OT3"), MaxWeeklyOT1, MaxWeeklyOT2, MaxWeeklyOT3)
                                    Else
                                        RegWeek = -1000001
                                    End If
                                End If
                            Next i
                        End If
                    End If
                End If
            End If
        End With
    End Sub

    ''' <summary>
    ''' Scans the company's period folders under TPDataPath.Root in sorted order and opens each
    ''' folder's tpData.mdb other than the current database. It adds the regular and OT1 to OT3
    ''' totals of profile pidx's transactions between BeginDate and EndDate from periods whose range
    ''' holds either date. Results are added to the ByRef arguments, so callers pass zeroed
    ''' variables; nothing changes when the company folder is absent.
    ''' </summary>
    Public Sub tpGetPastTransData(ByVal BeginDate As Date, ByVal EndDate As Date, ByRef RegTime As Integer, ByRef OT1 As Integer, ByRef OT2 As Integer, ByRef OT3 As Integer, ByVal pidx As Double, ByVal strCompany As String)
        Dim dtStart As Date
        Dim dtEnd As Date
        Dim strSubFolder() As String
        Dim i As Integer
        Dim j As Integer
        Dim k As Integer
        Dim strName As String
        Dim strDataFile As String
        Dim strDirectory As String
        Dim taTrans As New alvovexDataTableAdapters.tblTransactionsTableAdapter
        Dim taSystem As New alvovexDataTableAdapters.tblSystemTableAdapter

        strDirectory = Path.Combine(TPDataPath.Root, strCompany)
        If Not (Directory.Exists(strDirectory)) Then
            Exit Sub
        End If

        strSubFolder = Directory.GetDirectories(strDirectory)
        Array.Sort(strSubFolder)
        i = 0
        For j = 0 To strSubFolder.GetUpperBound(0)
            If i > 1 Then
                Exit For
            End If

            ' Folders whose full path is shorter than 24 characters are skipped.
            If strSubFolder(j).Length >= 24 Then
                strName = Right(strSubFolder(j), 24)
                strDataFile = Path.Combine(strSubFolder(j), "tpData.mdb")
                ' The system adapter is pointed at this folder's database before its period start
                ' and end are read.
                taSystem.Connection.ConnectionString = TPChangeDatabaseDataSource(My.Settings.tpDataConnectionString, strDataFile)
                dtStart = taSystem.GetStartDatePeriod
                dtEnd = taSystem.GetEndDatePeriod
                If strDataFile <> TPDataPath.Database Then
                    If IsDate(dtStart) And IsDate(dtEnd) Then
                        ' And binds tighter than Or, so a period matches when BeginDate or EndDate
                        ' lies strictly between dtStart and dtEnd; a period running exactly from
                        ' BeginDate to EndDate does not match.
                        If (DateDiff(DateInterval.Minute, dtStart, BeginDate) > 0 And DateDiff(DateInterval.Minute, dtEnd, BeginDate) < 0 Or DateDiff(DateInterval.Minute, dtStart, EndDate) > 0 And DateDiff(DateInterval.Minute, dtEnd, EndDate) < 0) Then
                            Dim dtTempTrans As DataTable
                            Dim drTempTrans As DataRow

                            taTrans.Connection.ConnectionString = TPChangeDatabaseDataSource(My.Settings.tpDataConnectionString, strDataFile)
                            dtTempTrans = taTrans.GetDataByProfileIdxDateRange(pidx, BeginDate, EndDate)
                            If dtTempTrans.Rows.Count > 0 Then
                                For k = 0 To dtTempTrans.Rows.Count - 1
                                    ' Only rows with a positive DailyTotal add to the sums.
                                    If dtTempTrans.Rows(k)("DailyTotal") > 0 Then
                                        RegTime += dtTempTrans.Rows(k)("RegularTime")
                                        OT1 += dtTempTrans.Rows(k)("OT1Total")
                                        OT2 += dtTempTrans.Rows(k)("OT2Total")
                                        OT3 += dtTempTrans.Rows(k)("OT3Total")
                                    End If
                                Next
                            End If
                        End If
                    End If
                End If
            End If
        Next j
    End Sub

    ''' <summary>
    ''' Clamps negatives to zero, so a weekly total below a cap yields no overtime instead of a
    ''' negative amount.
    ''' </summary>
    Public Function PosResult(ByVal V As Integer) As Integer
        If V < 0 Then
            Return 0
        Else
            Return V
        End If
    End Function

    '   Special function to calculate overtime
    Public Sub calcOT123(ByRef RegTotal As Integer, ByRef OT1Total As Integer, ByRef OT2Total As Integer, ByRef OT3Total As Integer, _
ByRef RegTime As Integer, _
ByRef OT1 As Integer, _
ByRef OT2 As Integer, _
ByRef OT3 As Integer, ByVal OT1Hours As Integer, _
ByVal OT2Hours As Integer, _
ByVal OT3Hours As Integer)

        ' Splits one row's RegTime using RegTotal, the week's time before this row: minutes above
        ' OT1Hours move to OT1, any part above OT2Hours then moves on to OT2, and any above
        ' OT3Hours to OT3, never more than RegTime in all. With caps 2400, 3000 and 10080,
        ' RegTotal 2280 and RegTime 600 give 480 OT1, leave 120 regular and make RegTotal 2880.
        Dim sumRegTime As Integer
        Dim inOT1 As Integer
        Dim inOT2 As Integer
        Dim inOT3 As Integer
        Dim RegTimeOT1 As Integer
        Dim RegTimeOT2 As Integer
        Dim RegTimeOT3 As Integer

        sumRegTime = RegTotal + RegTime
        inOT1 = 0
        inOT2 = 0
        inOT3 = 0

        ' Continuing the example, a next row of 480 gives an excess of 960, capped at 480 with
        ' RegTime 0; the OT2 step then splits it into 120 OT1 and 360 OT2.
        If sumRegTime > OT1Hours Then
            If RegTotal + RegTime > OT1Hours Then
                ' Once the week total also reaches OT2Hours, today's time above OT1Hours goes to
                ' OT1 first, and the OT2 step below then takes the part above OT2Hours.
                If RegTotal + RegTime < OT2Hours Then
                    inOT1 = PosResult(RegTotal + RegTime - OT1Hours)
                    ' The excess can exceed today's time when earlier rows already passed the cap,
                    ' so at most RegTime is moved.
                    If inOT1 < RegTime Then
                        RegTime = RegTime - inOT1
                    Else
                        inOT1 = RegTime
                        RegTime = 0
                    End If
                Else
                    inOT1 = PosResult(RegTotal + RegTime - OT1Hours)
                    If inOT1 < RegTime Then
                        RegTime = RegTime - inOT1
                    Else
                        inOT1 = RegTime
                        RegTime = 0
                    End If
                End If
            End If
            '   Calculate RegTime in OT2
            If RegTotal + RegTime + inOT1 > OT2Hours Then
                ' RegTotal + RegTime + inOT1 is the week total including this row; if the regular
                ' part left already reaches OT2Hours every moved minute goes to OT2, otherwise
                ' only the part above OT2Hours does.
                If RegTotal + RegTime < OT2Hours Then
                    inOT2 = RegTotal + RegTime + inOT1 - OT2Hours
                    inOT1 = OT2Hours - (RegTotal + RegTime)
                Else
                    inOT2 = inOT1
                    inOT1 = 0
                End If
            End If
            '   Calculate RegTime in OT3
            If RegTotal + RegTime + inOT1 + inOT2 > OT3Hours Then
                ' Same rule one tier up: only minutes beyond OT3Hours move from OT2 to OT3.
                If RegTotal + RegTime + inOT1 < OT3Hours Then
                    inOT3 = RegTotal + RegTime + inOT1 + inOT2 - OT3Hours
                    inOT2 = OT3Hours - (RegTotal + RegTime + inOT1)
                Else
                    inOT3 = inOT2
                    inOT2 = 0
                End If
            End If
            ' The row's columns change only when the week passed OT1Hours; otherwise RegTime stays
            ' whole.
            OT1 = OT1 + inOT1
            OT2 = OT2 + inOT2
            OT3 = OT3 + inOT3
        End If
        ' The totals are added to on every call, with zero when nothing moved.
        OT1Total = OT1Total + inOT1
        OT2Total = OT2Total + inOT2
        OT3Total = OT3Total + inOT3
        ' RegTotal includes minutes moved to overtime, so later rows compare the full weekly time
        ' against each cap.
        RegTotal = sumRegTime
    End Sub

#End Region

#Region "Printing"


#End Region


End Module
