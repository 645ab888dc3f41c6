' Moves time from each transaction row's RegularTime column into a day-part pay column.
' tpCalcDayPartPRx walks the module-level dtTrans rows in order and pairs each clock-out with the
' row before it. It hands each pair and the running total DPT to ProcessDayPart, then posts DPT to
' the last row of a day whenever the calendar date changes, and once more after the loop.
' CalcDayPartTotal caps every window overlap at the pair's regular time, and ProcessDayPartHoliday
' uses isHoliday to apply the same capping to holiday windows. The code reads rowOT, rowProfile
' and dtTrans, which must be filled before any of these calls.
Partial Module tpMod

    'Modified 09/02/2014 v3.4
    Public Sub tpCalcDayPartPRx(ByVal PRStr As String)

        ' Carries a midnight clock-out into the next iteration, so the next row forces a day-end
        ' posting even when its date equals the midnight stamp's date.
        Dim AsOverNight As Boolean = False
        ' Only True during the iteration in which a day-end posting happened, because it is
        ' cleared at the end of every iteration; it gates the clock-in window check below.
        Dim First As Boolean = False
        Dim DayPartNo As String
        Dim ptrDayPart As Double
        Dim DPT As Integer

        ' OT1 to OT3 and PR4 to PR6 select day parts 1 to 6. Any other code falls back to day part
        ' 1, but its total still goes to the column named by PRStr.
        Select Case PRStr
            Case "OT1"
                DayPartNo = "1"
            Case "OT2"
                DayPartNo = "2"
            Case "OT3"
                DayPartNo = "3"
            Case "PR4"
                DayPartNo = "4"
            Case "PR5"
                DayPartNo = "5"
            Case "PR6"
                DayPartNo = "6"
            Case Else
                DayPartNo = "1"
        End Select

        ' When the overtime row disables this day part, no row is changed.
        If CBool(rowOT.Item("EnableDayPart" & DayPartNo)) Then

            Dim dtDayPart As DataTable
            Dim rowCur As DataRow
            Dim rowPrev As DataRow
            Dim rowDayPart As DataRow
            Dim taDayPart As New alvovexDataTableAdapters.tblDayPartsTableAdapter
            Dim d, t1 As Date
            Dim dow As String
            Dim TimeInRangeVar As Integer


            DPT = 0

            taDayPart.Connection.ConnectionString = My.Settings.tpDataConnectionString

            ptrDayPart = CDbl(rowOT.Item("ptrDayPart" & DayPartNo))

            ' Only the first returned row is used, and an empty result leaves every transaction
            ' untouched.
            dtDayPart = taDayPart.GetDataByIdx(ptrDayPart)

            If dtDayPart.Rows.Count > 0 Then

                rowDayPart = dtDayPart.Rows(0)

                If dtTrans.Rows.Count > 0 Then

                    ' rowPrev starts as the first row, so the first iteration compares that row
                    ' with itself: the dates match and the clock-in/clock-out pairing test fails.
                    rowPrev = dtTrans.Rows(0)

                    For i1 As Integer = 0 To dtTrans.Rows.Count - 1

                        rowCur = dtTrans.Rows(i1)

                        t1 = CDate(rowPrev("CalcAsTransDate"))

                        d = CDate(rowCur("CalcAsTransDate"))

                        'End times of 00:00 set to previous day so calculations not wrong.
                        'set as overnight if End of shift is midnight. covers clocking out at midnight
                        If (d.ToString("HH:mm") = "00:00") And (rowCur("Status") = TPStatus.ClockOut) Then

                            ' A clock-out stamped 00:00 on the 5th is treated as the 4th, so the
                            ' weekday lookup below uses the day the shift was worked.
                            d = DateAdd(DateInterval.Day, -1, d)

                            AsOverNight = True

                        ElseIf (t1.ToString("MM/dd/yyyy") <> d.ToString("MM/dd/yyyy")) Or AsOverNight Then

                            AsOverNight = False

                            ' The accumulated DPT leaves the previous row's RegularTime, capped at
                            ' what is there. For example, RegularTime 300 with DPT 420 gives DPT
                            ' 300, RegularTime 0 and PRStr +300. When DailyTotal is not positive,
                            ' DPT is added without any deduction.
                            If rowPrev("DailyTotal") > 0 Then

                                If rowPrev("RegularTime") >= DPT Then
                                    rowPrev("RegularTime") = rowPrev("RegularTime") - DPT
                                Else
                                    DPT = rowPrev("RegularTime")
                                    rowPrev("RegularTime") = 0
                                End If

                            End If

                            rowPrev(PRStr) += DPT
                            ' DPT is cleared so each day's total is posted once, to the last row
                            ' of that day.
                            DPT = 0

                            First = True

                        End If

                        'If Out and In crossing previous day as overnight append to previous day
                        If (rowCur("Status") = TPStatus.ClockOut) And (rowPrev("Status") = TPStatus.ClockIn) And (rowCur("RegularTime") > 0) Then

                            ' The weekday comes from d, not from the stored date, so a midnight
                            ' clock-out is looked up under the previous day.
                            Select Case d.DayOfWeek

                                Case Is = DayOfWeek.Sunday
                                    ProcessDayPart("Sun", DPT, rowPrev, rowCur, rowDayPart)
                                Case Is = DayOfWeek.Monday
                                    ProcessDayPart("Mon", DPT, rowPrev, rowCur, rowDayPart)
                                Case Is = DayOfWeek.Tuesday
                                    ProcessDayPart("Tue", DPT, rowPrev, rowCur, rowDayPart)
                                Case Is = DayOfWeek.Wednesday
                                    ProcessDayPart("Wed", DPT, rowPrev, rowCur, rowDayPart)
                                Case Is = DayOfWeek.Thursday
                                    ProcessDayPart("Thu", DPT, rowPrev, rowCur, rowDayPart)
                                Case Is = DayOfWeek.Friday
                                    ProcessDayPart("Fri", DPT, rowPrev, rowCur, rowDayPart)
                                Case Is = DayOfWeek.Saturday
                                    ProcessDayPart("Sat", DPT, rowPrev, rowCur, rowDayPart)
                            End Select

                            ' When a new day began at this pair, the clock-in row's own weekday
                            ' windows are checked. If the clock-in time lies in window 1, or else
                            ' window 2, DPT is set, not added to, to that overlap capped at the
                            ' pair's RegularTime.
                            If First Then

                                ' InvariantCulture makes "ddd" yield English abbreviations such as
                                ' "Mon", which match column names like Enable1Mon regardless of
                                ' the machine's culture.
                                dow = t1.ToString("ddd", System.Globalization.CultureInfo.InvariantCulture)

                                'Time is batween day parts use time from this day part.
                                If CBool(rowDayPart("Enable1" & dow)) Then

                                    If isBetweenTime(rowPrev("Status"), rowPrev("CalcAsTransDate"), rowDayPart("Start1" & dow), rowDayPart("End1" & dow), TimeInRangeVar) Then

                                        DPT = CalcDayPartTotal(rowCur("RegularTime"), TimeInRangeVar)

                                    ElseIf CBool(rowDayPart("Enable2" & dow)) AndAlso _
                                       isBetweenTime(rowPrev("Status"), rowPrev("CalcAsTransDate"), rowDayPart("Start2" & dow), rowDayPart("End2" & dow), TimeInRangeVar) Then

                                        DPT = CalcDayPartTotal(rowCur("RegularTime"), TimeInRangeVar)

                                    End If

                                End If

                            End If

                        End If

                        ' First must be cleared before rowPrev advances, so the clock-in window
                        ' check runs only in the iteration that crossed a day.
                        First = False
                        rowPrev = rowCur

                    Next
                    ' Finally Add The Last DayPart.
                    If rowPrev("DailyTotal") > 0 Then

                        ' The final day never meets a date change inside the loop, so its total is
                        ' posted here with the same RegularTime cap.
                        If rowPrev("RegularTime") >= DPT Then
                            rowPrev("RegularTime") = rowPrev("RegularTime") - DPT
                        Else
                            DPT = rowPrev("RegularTime")
                            rowPrev("RegularTime") = 0
                        End If
                    End If
                    rowPrev(PRStr) += DPT
                End If

            End If
        End If

    End Sub

    'Last modified 09/03/2014
    Public Function CalcDayPartTotal(ByVal RT As Integer, ByVal T As Integer) As Integer

        ' Returns the smaller value. For example, RT 480 with T 120 returns 120, and RT 480 with T
        ' 600 returns 480, so a day part never takes more than the pair's regular time.
        If T <= RT Then
            CalcDayPartTotal = T
        Else
            CalcDayPartTotal = RT
        End If

    End Function

    'Last Modified 07/24/2014 v3.4
    Public Function ProcessDayPartHoliday(ByRef DPTtl As Integer, ByVal rowPrev As DataRow, ByVal rowCur As DataRow, ByVal rowDayPart As DataRow) As Boolean

        Dim HolRange As Integer
        Dim HolRange2 As Integer
        Dim RetInPrev, RetInCur As Boolean
        Dim dtHol As DataTable
        Dim rowHol As DataRow
        Dim ptrHol As Double
        Dim taHoliday As New alvovexDataTableAdapters.tblHolidaysTableAdapter

        ' Returns False when the profile has no holiday row. Otherwise the result starts as
        ' whether the current row's date is a holiday, so a holiday with no window match still
        ' returns True and leaves DPTtl unchanged.
        ProcessDayPartHoliday = False

        taHoliday.Connection.ConnectionString = My.Settings.tpDataConnectionString

        ' The holiday set comes from the profile's ptrHoliday, and only its first row is checked.
        ptrHol = CDbl(rowProfile.Item("ptrHoliday"))

        dtHol = taHoliday.GetDataByIdx(ptrHol)

        If dtHol.Rows.Count > 0 Then

            rowHol = dtHol.Rows(0)

            '-- Check if the current day is a holiday.
            RetInCur = (isHoliday(rowHol, rowCur.Item("CalcAsTransDate")))
            ProcessDayPartHoliday = RetInCur

            '-- If the previous day is a holiday. . .
            RetInPrev = (isHoliday(rowHol, rowPrev.Item("CalcAsTransDate")))

            '-- or the prev day or current day is a holiday then process day part.
            If RetInPrev Or RetInCur Then

                '-- IN and OUT between previous day from 12 AM to 11:59 PM.
                If isDayPartBetweenINandOut(rowPrev.Item("Status"), rowPrev.Item("CalcAsTransDate"), rowCur.Item("Status"), rowCur.Item("CalcAsTransDate"), _
                    rowDayPart("Start1Hol"), rowDayPart.Item("End1Hol"), HolRange, rowDayPart) Then

                    ' Window 1 is tried in a fixed order and the first match wins: the day part
                    ' lying inside the in/out span, then both times inside the window, then the
                    ' current row's time, then the previous row's time. Each match caps the
                    ' overlap at the current row's RegularTime.
                    DPTtl = CalcDayPartTotal(rowCur.Item("RegularTime"), HolRange)
                    ProcessDayPartHoliday = True

                Else
                    '-- Check if either IN and OUT are in the actual day part from 12 AM to 11:59 PM.
                    If isINandOUTwithinDayPart(rowPrev.Item("Status"), rowPrev.Item("CalcAsTransDate"), rowCur.Item("Status"), rowCur.Item("CalcAsTransDate"), _
                        rowDayPart("Start1Hol"), rowDayPart.Item("End1Hol"), HolRange) Then

                        DPTtl = CalcDayPartTotal(rowCur.Item("RegularTime"), HolRange)
                        ProcessDayPartHoliday = True

                    Else

                        '-- Check IN only from 12 AM to 11:59 PM current day.
                        If isBetweenTime(rowCur.Item("Status"), rowCur.Item("CalcAsTransDate"), rowDayPart.Item("Start1Hol"), rowDayPart.Item("End1Hol"), HolRange) Then
                            DPTtl = CalcDayPartTotal(rowCur.Item("RegularTime"), HolRange)
                            ProcessDayPartHoliday = True
                        Else
                            '-- Check IN only from 12 AM to 11:59 PM for previous days transaction.
                            If isBetweenTime(rowPrev.Item("Status"), rowPrev.Item("CalcAsTransDate"), rowDayPart.Item("Start1Hol"), rowDayPart.Item("End1Hol"), HolRange) Then
                                DPTtl = CalcDayPartTotal(rowCur.Item("RegularTime"), HolRange)
                                ProcessDayPartHoliday = True
                            End If
                        End If
                    End If
                End If
            End If

            ' Window 2 is tried only when Enable2Hol is set and one of the two dates is a holiday.
            ' It uses the same order, and a match overwrites, not adds to, any window 1 value in
            ' DPTtl and returns at once.
            If (RetInPrev Or RetInCur) AndAlso rowDayPart.Item("Enable2Hol") Then

                If isDayPartBetweenINandOut(rowPrev.Item("Status"), rowPrev.Item("CalcAsTransDate"), rowCur.Item("Status"), rowCur.Item("CalcAsTransDate"), _
                    rowDayPart("Start2Hol"), rowDayPart.Item("End2Hol"), HolRange2, rowDayPart) Then

                    DPTtl = CalcDayPartTotal(rowCur.Item("RegularTime"), HolRange2)
                    Return True

                Else

                    If isINandOUTwithinDayPart(rowPrev.Item("Status"), rowPrev.Item("CalcAsTransDate"), rowCur.Item("Status"), rowCur.Item("CalcAsTransDate"), _
                        rowDayPart("Start2Hol"), rowDayPart.Item("End2Hol"), HolRange2) Then

                        DPTtl = CalcDayPartTotal(rowCur.Item("RegularTime"), HolRange2)
                        Return True

                    Else

                        '-- Check IN only from 12 AM to 11:59 PM
                        If isBetweenTime(rowCur.Item("Status"), rowCur.Item("CalcAsTransDate"), rowDayPart.Item("Start2Hol"), rowDayPart.Item("End2Hol"), HolRange2) Then

                            DPTtl = CalcDayPartTotal(rowCur.Item("RegularTime"), HolRange2)
                            Return True

                        Else

                            '-- Check IN only from 12 AM to 11:59 PM for previous day records.
                            If isBetweenTime(rowPrev.Item("Status"), rowPrev.Item("CalcAsTransDate"), rowDayPart.Item("Start2Hol"), rowDayPart.Item("End2Hol"), HolRange2) Then

                                DPTtl = CalcDayPartTotal(rowCur.Item("RegularTime"), HolRange2)
                                Return True
                            End If
                        End If
                    End If
                End If
            End If
        End If

    End Function

    'Last modified 07/23/2014 v3.4
    Public Function isHoliday(ByVal row As DataRow, ByVal D As Date) As Boolean

        Dim Dt As Date

        isHoliday = False

        ' Scans Date1 to Date20, skipping DBNull entries. Only the calendar day is compared, so a
        ' transaction at 22:15 on a listed date matches. Returns False when no column matches.
        For i As Integer = 1 To 20
            If Not IsDBNull(row.Item("Date" & i.ToString)) Then
                Dt = row.Item("Date" & i.ToString)
                If Dt.ToString("yyyy/MM/dd") = D.ToString("yyyy/MM/dd") Then
                    Return True
                End If
            End If
        Next

    End Function

End Module
