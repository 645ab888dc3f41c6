' Works out pay-related values: whether a numeric code qualifies under the flags of the shared
' rowProfile row, how many scheduled work minutes a shift covers across a date range, and the
' begin and end of the pay period that contains the current time. The two database functions each
' read one row (a shift or a company) through typed table adapters and compute from its columns.
' The pay-period function hands its result back by writing both dates into
' BririniaMod.tpPayPeriodDates, so callers read them there after a True return. rowProfile must be
' loaded before tpQualify is called.
Imports System.Math
Imports System.Data.SqlClient
Imports System.IO.StringReader
Imports System.IO.StringWriter
Partial Module tpMod
    ''' <summary>
    ''' Codes 8 to 13 and 28 to 30 return True only when the matching profile flag is true. Codes 1
    ''' to 7, 14, 15, 22, 23, 25 to 27, 69 and 70 return True without reading the profile. Every
    ''' other code, listed or not (17, for example), returns False.
    ''' </summary>
    Function tpQualify(ByVal Q As Integer) As Boolean
        Dim rst As Boolean = False
        With rowProfile
            Select Case Q
                Case 8, 9
                    If .Item("VacQualify") Then Return True
                Case 10, 11
                    If .Item("SickQualify") Then Return True
                Case 28
                    If .Item("PTOQualify") Then Return True
                Case 29
                    If .Item("JuryQualify") Then Return True
                Case 30
                    If .Item("BereavementQualify") Then Return True
                Case 12, 13 'Holiday
                    If .Item("HolQualify") Then Return True
                Case 6, 7
                    Return True
                Case 23
                    Return True
                Case 14, 15
                    Return True
                Case 1, 2, 3, 4, 5, 22, 25, 26, 27
                    Return True
                Case 69
                    Return True
                Case 70
                    Return True
                Case 16, 18, 19, _
                     20, 21, 24, 31, 33, 34, _
                    35, 36, 37, 38, 39, 40, _
                    41, 42, 43, 44, 45, 46, _
                    47, 48, 49, 50, 51, 52, _
                    53, 54, 55, 56, 57, 58, _
                    59, 60, 61, 62, 63, 64, _
                    65, 66, 67, 68
                    Return False
                Case Else
                    Return False
            End Select
        End With
        ' Reached only when a flag case finds its flag false, so this returns False.
        Return rst
    End Function
    ''' <summary>
    ''' Returns scheduled work minutes, not hours, summed over each day from BDate through the day
    ''' DateDiff counts as EDate, both ends included. Example: Monday to Friday 08:00 to 17:00 with
    ''' a 12:00 to 13:00 lunch gives 480 a day, so a Monday-to-Sunday range returns 2400. An EDate
    ''' before BDate makes the loop run zero times and returns 0.
    ''' </summary>
    Function tpDetermineHoursFromSchedule(ByVal idxShift As Double, ByVal BDate As Date, ByVal EDate As Date) As Integer
        Dim dsShift As New alvovexData
        Dim dtShift As DataTable
        ' Indexed like DayOfWeek, 0 for Sunday through 6 for Saturday, so the loop below can index
        ' it directly; slot 7 is never set.
        Dim WorkMinutes(7) As Integer
        Dim DayIndex As Integer
        Dim CurrentDate As Date
        Dim q, TotalMins As Integer
        Dim daShift As New alvovexDataTableAdapters.tblShiftTableAdapter

        daShift.FillByIdxShift(dsShift.tblShift, idxShift)
        dtShift = dsShift.tblShift
        TotalMins = 0
        For q = 0 To 6
            WorkMinutes(q) = 0
        Next
        ' Only the first row for idxShift is read; with no row, Rows(0) throws. Disabled days stay
        ' at zero minutes.
        With dtShift.Rows(0)
            ' get the number of work minutes for each day.
            If CBool(.Item("EnableMon")) Then
                WorkMinutes(1) = DateDiff(DateInterval.Minute, CDate(.Item("BeginMon")), CDate(.Item("EndMon")))
                If CBool(.Item("EnableLunches")) Then
                    WorkMinutes(1) = WorkMinutes(1) - DateDiff(DateInterval.Minute, CDate(.Item("LunchBeginMon")), CDate(.Item("LunchEndMon")))
                End If
            End If
            If CBool(.Item("EnableTue")) Then
                WorkMinutes(2) = DateDiff(DateInterval.Minute, CDate(.Item("BeginTue")), CDate(.Item("EndTue")))
                If CBool(.Item("EnableLunches")) Then
                    WorkMinutes(2) = WorkMinutes(2) - DateDiff(DateInterval.Minute, CDate(.Item("LunchBeginTue")), CDate(.Item("LunchEndTue")))
                End If
            End If
            If CBool(.Item("EnableWed")) Then
                WorkMinutes(3) = DateDiff(DateInterval.Minute, CDate(.Item("BeginWed")), CDate(.Item("EndWed")))
                If CBool(.Item("EnableLunches")) Then
                    WorkMinutes(3) = WorkMinutes(3) - DateDiff(DateInterval.Minute, CDate(.Item("LunchBeginWed")), CDate(.Item("LunchEndWed")))
                End If
            End If
            If CBool(.Item("EnableThu")) Then
                WorkMinutes(4) = DateDiff(DateInterval.Minute, CDate(.Item("BeginThu")), CDate(.Item("EndThu")))
                If CBool(.Item("EnableLunches")) Then
                    WorkMinutes(4) = WorkMinutes(4) - DateDiff(DateInterval.Minute, CDate(.Item("LunchBeginThu")), CDate(.Item("LunchEndThu")))
                End If
            End If
            If CBool(.Item("EnableFri")) Then
                WorkMinutes(5) = DateDiff(DateInterval.Minute, CDate(.Item("BeginFri")), CDate(.Item("EndFri")))
                If CBool(.Item("EnableLunches")) Then
                    WorkMinutes(5) = WorkMinutes(5) - DateDiff(DateInterval.Minute, CDate(.Item("LunchBeginFri")), CDate(.Item("LunchEndFri")))
                End If
            End If
            If CBool(.Item("EnableSat")) Then
                WorkMinutes(6) = DateDiff(DateInterval.Minute, CDate(.Item("BeginSat")), CDate(.Item("EndSat")))
                If CBool(.Item("EnableLunches")) Then
                    WorkMinutes(6) = WorkMinutes(6) - DateDiff(DateInterval.Minute, CDate(.Item("LunchBeginSat")), CDate(.Item("LunchEndSat")))
                End If
            End If
            If CBool(.Item("EnableSun")) Then
                WorkMinutes(0) = DateDiff(DateInterval.Minute, CDate(.Item("BeginSun")), CDate(.Item("EndSun")))
                If CBool(.Item("EnableLunches")) Then
                    WorkMinutes(0) = WorkMinutes(0) - DateDiff(DateInterval.Minute, CDate(.Item("LunchBeginSun")), CDate(.Item("LunchEndSun")))
                End If
            End If
        End With
        For q = 0 To DateDiff(DateInterval.Day, BDate, EDate)
            CurrentDate = DateAdd(DateInterval.Day, q, BDate)
            DayIndex = CurrentDate.DayOfWeek
            TotalMins = TotalMins + WorkMinutes(DayIndex)
        Next

        Return TotalMins
    End Function
    ''' <summary>
    ''' Finds the pay period containing Now from Paycycle, WeekDefinition, DayFirst, DayLast and the
    ''' time of day in TimePeriod, and stores it in BririniaMod.tpPayPeriodDates. Each period ends
    ''' one minute before its successor begins. Returns False, leaving the stored dates unchanged,
    ''' when no company row matches; an unhandled Paycycle stores default Dates and still returns
    ''' True.
    ''' </summary>
    Function tpGetCurrentPayPeriodDates(ByVal idxCompany As Double) As Boolean
        Dim DateBegin, DateEnd As Date
        Dim Rtn As Boolean
        Dim dtCompany As DataTable
        Dim daCompany As New alvovexDataTableAdapters.tblCompanyTableAdapter
        Dim DayCount As Integer
        Dim tMonthFirst, tMonthLast, DayFirst, DayLast As Date
        Dim mFirstDay, mLastDay As Integer

        dtCompany = daCompany.GetDataByIdx(idxCompany)
        If dtCompany.Rows.Count > 0 Then
            With dtCompany.Rows(0)
                Select Case .Item("Paycycle")
                    Case "Weekly"
                        ' WeekDefinition is compared with DayOfWeek, so 0 is Sunday. Example:
                        ' WeekDefinition 1 and Now on a Wednesday give DayCount 2, a begin on
                        ' Monday at the TimePeriod time, and an end the next Monday minus one
                        ' minute.
                        If Now.DayOfWeek > .Item("WeekDefinition") Then
                            DayCount = Now.DayOfWeek - .Item("WeekDefinition")
                            DateBegin = DateAdd(DateInterval.Day, DayCount * -1, Now)
                            DateBegin = CDate(DateBegin.ToShortDateString & " " & .Item("TimePeriod").toShortTimeString)
                        Else
                            ' Reached when today is the week-start day or earlier in the week.
                            ' Example: Now on a Sunday with WeekDefinition 1 moves forward to
                            ' Monday, which is later than Now and so is pulled back seven days.
                            DayCount = .Item("WeekDefinition") - Now.DayOfWeek
                            DateBegin = DateAdd(DateInterval.Day, DayCount, Now)
                            DateBegin = CDate(DateBegin.ToShortDateString & " " & .Item("TimePeriod").toShortTimeString)
                            ' A week that would begin later than now began seven days before.
                            If DateBegin > Now Then DateBegin = DateAdd(DateInterval.Day, -7, DateBegin)
                        End If
                        DateEnd = DateAdd(DateInterval.Day, 7, DateBegin)
                        DateEnd = DateAdd(DateInterval.Minute, -1, DateEnd)
                    ' The begin is found exactly as for Weekly, so it is the latest week-start at
                    ' or before Now; only the 14-day length differs, and nothing ties the period
                    ' to alternate weeks.
                    Case "Bi-Weekly"
                        If Now.DayOfWeek > .Item("WeekDefinition") Then
                            DayCount = Now.DayOfWeek - .Item("WeekDefinition")
                            DateBegin = DateAdd(DateInterval.Day, DayCount * -1, Now)
                            DateBegin = CDate(DateBegin.ToShortDateString & " " & .Item("TimePeriod").toShortTimeString)
                        Else
                            DayCount = .Item("WeekDefinition") - Now.DayOfWeek
                            DateBegin = DateAdd(DateInterval.Day, DayCount, Now)
                            DateBegin = CDate(DateBegin.ToShortDateString & " " & .Item("TimePeriod").toShortTimeString)
                            ' A week that would begin later than now began seven days before.
                            If DateBegin > Now Then DateBegin = DateAdd(DateInterval.Day, -7, DateBegin)
                        End If
                        DateEnd = DateAdd(DateInterval.Day, 14, DateBegin)
                        DateEnd = DateAdd(DateInterval.Minute, -1, DateEnd)
                    Case "Semi-Monthly"
                        ' 99 or 0 in DayLast or DayFirst means a month's last day, found by taking
                        ' the 1st of the following month and stepping back one day.
                        mLastDay = .Item("DayLast")
                        If mLastDay = 99 Or mLastDay = 0 Then
                            tMonthLast = DateAdd(DateInterval.Month, 1, Now)
                            tMonthLast = CDate(Format(tMonthLast, "MMMM") & "1, " & tMonthLast.Year)
                            tMonthLast = DateAdd(DateInterval.Day, -1, tMonthLast)
                            mLastDay = tMonthLast.Day
                        End If
                        ' From here tMonthLast holds only the TimePeriod time of day that every
                        ' boundary gets.
                        tMonthLast = CDate(.Item("TimePeriod"))
                        DateEnd = CDate(Format(Now, "MMMM") & " " & mLastDay & ", " & Now.Year & " " & tMonthLast.ToShortTimeString)
                        DateEnd = DateAdd(DateInterval.Minute, -1, DateEnd)
                        mFirstDay = .Item("DayFirst")
                        tMonthFirst = Now
                        ' With 99 or 0, the period begins on the last day of the previous month.
                        If mFirstDay = 99 Or mFirstDay = 0 Then
                            tMonthFirst = CDate(Format(tMonthFirst, "MMMM") & "1, " & tMonthFirst.Year)
                            tMonthFirst = DateAdd(DateInterval.Day, -1, tMonthFirst)
                            mFirstDay = tMonthFirst.Day
                        End If
                        DateBegin = CDate(Format(tMonthFirst, "MMMM") & " " & _
                                            mFirstDay & ", " & _
                                            tMonthFirst.Year & " " & _
                                            tMonthLast.ToShortTimeString)
                        ' The first guess runs from DayFirst to DayLast of the current month; the
                        ' branches below replace it when Now falls outside.
                        If DateDiff(DateInterval.Minute, DateBegin, Now) >= 0 And _
                        DateDiff(DateInterval.Minute, DateEnd, Now) <= 0 Then
                            'all good
                        Else
                            ' Now is before DayFirst, so the period runs from the previous month's
                            ' DayLast to one minute before DayFirst. Example: DayFirst 15, DayLast
                            ' 99, midnight TimePeriod, Now on the 5th of a 31-day month after a
                            ' 30-day month: the end becomes the 14th at 23:59 and the begin the
                            ' previous month's 30th at midnight.
                            If DateDiff(DateInterval.Minute, DateBegin, Now) < 0 Then
                                tMonthFirst = DateEnd
                                DateEnd = DateAdd(DateInterval.Minute, -1, DateBegin)
                                DayLast = DateAdd(DateInterval.Month, -1, tMonthFirst)
                                mLastDay = .Item("DayLast")
                                If mLastDay = 99 Or mLastDay = 0 Then
                                    tMonthFirst = DateAdd(DateInterval.Month, 1, DayLast)
                                    tMonthFirst = CDate(Format(tMonthFirst, "MMMM") & "1, " & tMonthFirst.Year)
                                    tMonthFirst = DateAdd(DateInterval.Day, -1, tMonthFirst)
                                    mLastDay = tMonthFirst.Day
                                End If
                                DateBegin = CDate(Format(DayLast, "MMMM") & " " & _
                                                    mLastDay & ", " & _
                                                    DayLast.Year & " " & _
                                                    tMonthLast.ToShortTimeString)
                            Else
                                ' Now is past this month's end, so the next period begins one
                                ' minute after it and ends a month after the old begin, less one
                                ' minute; with DayFirst 15 that is next month's 15th at the
                                ' TimePeriod time minus one minute.
                                tMonthFirst = DateBegin
                                DateBegin = DateAdd(DateInterval.Minute, 1, DateEnd)
                                DateEnd = DateAdd(DateInterval.Month, 1, tMonthFirst)
                                DateEnd = DateAdd(DateInterval.Minute, -1, DateEnd)
                            End If

                        End If
                    Case "Monthly"
                        tMonthFirst = CDate(.Item("TimePeriod"))
                        mFirstDay = .Item("DayFirst")
                        If mFirstDay = 99 Or mFirstDay = 0 Then
                            ' The previous month's last day is found as this month's 1st minus one
                            ' day.
                            DateBegin = CDate(Format(Now, "MMMM") & "1, " & Now.Year & " " & tMonthFirst.ToShortTimeString)
                            DateBegin = DateAdd(DateInterval.Day, -1, DateBegin)
                        Else
                            DateBegin = CDate(Format(Now, "MMMM") & " " & mFirstDay & ", " & Now.Year & " " & tMonthFirst.ToShortTimeString)
                        End If
                        If mFirstDay = 99 Or mFirstDay = 0 Then
                            ' The period ends on this month's last day, not a month after the 30th.
                            DateEnd = DateAdd(DateInterval.Day, -1, DateAdd(DateInterval.Month, 1, DateAdd(DateInterval.Day, 1, DateBegin)))
                        Else
                            ' Example: DayFirst 10 and a midnight TimePeriod give a begin on the
                            ' 10th and an end on the 9th of next month at 23:59.
                            DateEnd = DateAdd(DateInterval.Month, 1, DateBegin)
                        End If
                        DateEnd = DateAdd(DateInterval.Minute, -1, DateEnd)
                        If DateDiff(DateInterval.Minute, DateBegin, Now) >= 0 And _
                        DateDiff(DateInterval.Minute, DateEnd, Now) <= 0 Then
                            'all good
                        Else
                            If mFirstDay = 99 Or mFirstDay = 0 Then
                                ' Now is past this month's last day at TimePeriod: the next period.
                                DateBegin = DateAdd(DateInterval.Minute, 1, DateEnd)
                                DateEnd = DateAdd(DateInterval.Minute, -1, DateAdd(DateInterval.Day, -1, DateAdd(DateInterval.Month, 1, DateAdd(DateInterval.Day, 1, DateBegin))))
                            Else
                                ' Here Now is before this month's DayFirst, so both ends move back
                                ' a month. Example: DayFirst 10 and Now on the 3rd give the
                                ' previous month's 10th through this month's 9th at 23:59.
                                DateEnd = DateAdd(DateInterval.Month, -1, DateEnd)
                                DateBegin = DateAdd(DateInterval.Month, -1, DateBegin)
                            End If
                        End If
                End Select

            End With
            ' Callers read the period from this shared structure; the return value only reports
            ' whether a company row was found.
            BririniaMod.tpPayPeriodDates.DateBegin = DateBegin
            BririniaMod.tpPayPeriodDates.DateEnd = DateEnd
            Rtn = True
        End If
        Return Rtn

    End Function

End Module
