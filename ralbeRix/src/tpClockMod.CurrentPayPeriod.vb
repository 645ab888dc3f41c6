' Works out the start and end of the pay period that contains the current moment for one company,
' and stores them in the shared tpPayPeriodDates value. A table adapter loads the company row. Its
' PayCycle picks one of four date rules, and WeekDefinition, DayFirst, DayLast and TimePeriod
' supply the anchor weekday, the days of the month and the time of day. Every computed period ends
' one minute before the next one would begin. Callers read tpPayPeriodDates after the function
' returns; it keeps its earlier value when no company row is found.
Partial Module tpClockMod
    ''' <summary>
    ''' Module-wide result of tpGetCurrentPayPeriodDates, holding its previous values until a call
    ''' finds a company row.
    ''' </summary>
    Public tpPayPeriodDates As PayPeriodDates

    Public Function tpGetCurrentPayPeriodDates(ByVal idxCompany As Double) As Boolean
        ' Never set to False, so the function returns True even when no row is found or PayCycle
        ' matches no case.
        Dim blnRetVal As Boolean = True
        Dim day_diff As Integer
        Dim dtBegin As Date
        Dim dtEnd As Date
        Dim ds As New alvovexData
        With ds
            Dim tad As New alvovexDataTableAdapters.tblCompanyTableAdapter
            tad.FillByIdx(.tblCompany, idxCompany)
            With .tblCompany
                If .Rows.Count > 0 Then
                    Dim dr As DataRow = .Rows(0)
                    With dr
                        ' A PayCycle matching none of the four cases leaves dtBegin and dtEnd at
                        ' their default Date value, and those are still stored below.
                        Select Case .Item("PayCycle")
                            Case "Weekly"
                                ' DayOfWeek counts Sunday as 0, so WeekDefinition is compared as a
                                ' weekday number; when today is past it, the week began day_diff
                                ' days ago on that weekday.
                                If Now.DayOfWeek > .Item("WeekDefinition") Then
                                    day_diff = Now.DayOfWeek - .Item("WeekDefinition")
                                    dtBegin = DateAdd(DateInterval.Day, -day_diff, Now)
                                    ' Rebuilding the date as text with TimePeriod's time swaps
                                    ' Now's time of day for the configured start time; for
                                    ' example, WeekDefinition 1, TimePeriod 06:00 and now
                                    ' Wednesday 10:00 give day_diff 2 and a begin of Monday 06:00.
                                    dtBegin = CType(dtBegin.ToShortDateString() & " " & .Item("TimePeriod").toShortTimeString(), Date)
                                Else
                                    'get this week
                                    day_diff = (Now.DayOfWeek - .Item("WeekDefinition") + 7) Mod 7
                                    ' On the anchor weekday itself day_diff is 0, so the begin is
                                    ' today at TimePeriod, moved back a week below if that time
                                    ' has not come yet.
                                    dtBegin = DateAdd(DateInterval.Day, -day_diff, Now)
                                    dtBegin = CType(dtBegin.ToShortDateString() & " " & .Item("TimePeriod").toShortTimeString(), Date)
                                    ' A week that would begin later than now began seven days before.
                                    If dtBegin > Now Then dtBegin = DateAdd(DateInterval.Day, -7, dtBegin)
                                End If
                                ' Adding 7 days and removing one minute turns the Monday 06:00
                                ' example into an end of the next Monday at 05:59.
                                dtEnd = DateAdd(DateInterval.Day, 7, dtBegin)
                                dtEnd = DateAdd(DateInterval.Minute, -1, dtEnd)
                            ' The begin is found exactly as for Weekly, from the latest anchor
                            ' weekday; only the period length differs.
                            Case "Bi-Weekly"
                                If Now.DayOfWeek > .Item("WeekDefinition") Then
                                    day_diff = Now.DayOfWeek - .Item("WeekDefinition")
                                    dtBegin = DateAdd(DateInterval.Day, -day_diff, Now)
                                    dtBegin = CType(dtBegin.ToShortDateString() & " " & .Item("TimePeriod").toShortTimeString(), Date)
                                Else
                                    'get this week
                                    day_diff = (Now.DayOfWeek - .Item("WeekDefinition") + 7) Mod 7
                                    dtBegin = DateAdd(DateInterval.Day, -day_diff, Now)
                                    dtBegin = CType(dtBegin.ToShortDateString() & " " & .Item("TimePeriod").toShortTimeString(), Date)
                                    ' A week that would begin later than now began seven days before.
                                    If dtBegin > Now Then dtBegin = DateAdd(DateInterval.Day, -7, dtBegin)
                                End If
                                ' Fourteen days less one minute, so the end falls one minute
                                ' before the same weekday two weeks later.
                                dtEnd = DateAdd(DateInterval.Day, 14, dtBegin)
                                dtEnd = DateAdd(DateInterval.Minute, -1, dtEnd)
                            Case "Semi-Monthly"
                                Dim dtTemp As Date
                                Dim dayendtemp As Integer
                                Dim daystarttemp As Integer
                                ' A DayLast of 99 or 0 means the last day of the month, found as
                                ' the day before the first of next month.
                                dayendtemp = .Item("DayLast")
                                If dayendtemp = 99 Or dayendtemp = 0 Then
                                    dtTemp = DateAdd(DateInterval.Month, 1, Now)
                                    dtTemp = CType(Format(dtTemp, "MMMM") & "1, " & dtTemp.Year, Date)
                                    dtTemp = DateAdd(DateInterval.Day, -1, dtTemp)
                                    dayendtemp = dtTemp.Day
                                End If
                                Dim timeStart As Date = CType(.Item("TimePeriod"), Date)
                                ' The candidate ends at this month's DayLast at TimePeriod, less
                                ' one minute; for example, DayFirst 1, DayLast 15 and TimePeriod
                                ' 00:00 give March 1 00:00 to March 14 23:59 when now is in March.
                                dtEnd = CType(Format(Now, "MMMM") & " " & dayendtemp & ", " & Now.year & " " & timestart.ToShortTimeString, Date)
                                dtEnd = DateAdd(DateInterval.Minute, -1, dtEnd)

                                daystarttemp = .Item("DayFirst")
                                dtTemp = Now
                                ' For a DayFirst of 99 or 0, the start moves to the last day of
                                ' the previous month, taken as the day before this month's first.
                                If daystarttemp = 99 Or daystarttemp = 0 Then
                                    dtTemp = CType(Format(dtTemp, "MMMM") & "1, " & dtTemp.Year, Date)
                                    dtTemp = DateAdd(DateInterval.Day, -1, dtTemp)
                                    daystarttemp = dtTemp.Day
                                End If
                                dtBegin = CType(Format(dtTemp, "MMMM") & " " & daystarttemp & ", " & dtTemp.Year & " " & timeStart.ToShortTimeString, Date)
                                ' When now lies inside the candidate, the empty Then branch keeps
                                ' it unchanged.
                                If DateDiff(DateInterval.Minute, dtBegin, Now) >= 0 And DateDiff(DateInterval.Minute, dtEnd, Now) <= 0 Then
                                Else
                                    ' When now is before the candidate start, the period runs from
                                    ' DayLast of the previous month up to one minute before this
                                    ' month's start.
                                    If DateDiff(DateInterval.Minute, dtBegin, Now) < 0 Then
                                        dtTemp = dtEnd
                                        dtEnd = DateAdd(DateInterval.Minute, -1, dtBegin)
                                        Dim dtPrevMonth As Date
                                        dtPrevMonth = DateAdd(DateInterval.Month, -1, dtTemp)
                                        dayendtemp = .Item("DayLast")
                                        If dayendtemp = 99 Or dayendtemp = 0 Then
                                            dtTemp = DateAdd(DateInterval.Month, 1, dtPrevMonth)
                                            dtTemp = CType(Format(dtTemp, "MMMM") & "1, " & dtTemp.Year, Date)
                                            dtTemp = DateAdd(DateInterval.Day, -1, dtTemp)
                                            dayendtemp = dtTemp.Day
                                        End If
                                        dtBegin = CType(Format(dtPrevMonth, "MMMM") & " " & dayendtemp & ", " & dtPrevMonth.Year & " " & timeStart.ToShortTimeString, Date)
                                    Else
                                        ' When now is after the candidate end, the period runs
                                        ' from DayLast at TimePeriod to one minute before DayFirst
                                        ' of next month; in the example above, now March 20 gives
                                        ' March 15 00:00 to March 31 23:59.
                                        dtTemp = dtBegin
                                        dtBegin = DateAdd(DateInterval.Minute, 1, dtEnd)
                                        dtEnd = DateAdd(DateInterval.Month, 1, dtTemp)
                                        dtEnd = DateAdd(DateInterval.Minute, -1, dtEnd)
                                    End If
                                End If
                            Case "Monthly"
                                Dim TimeStart As Date = CType(.Item("TimePeriod"), Date)
                                Dim daystarttemp As Integer
                                daystarttemp = .Item("DayFirst")
                                ' For a DayFirst of 99 or 0, the period starts on the previous
                                ' month's last day at TimePeriod, found as the day before this
                                ' month's first.
                                If daystarttemp = 99 Or daystarttemp = 0 Then
                                    dtBegin = CType(Format(Now, "MMMM") & "1, " & Now.Year & " " & timestart.ToShortTimeString, Date)
                                    dtBegin = DateAdd(DateInterval.Day, -1, dtBegin)
                                Else
                                    dtBegin = CType(Format(Now, "MMMM") & " " & daystarttemp & ", " & Now.Year & " " & timestart.ToShortTimeString, Date)
                                End If
                                If daystarttemp = 99 Or daystarttemp = 0 Then
                                    ' The period ends on this month's last day, not a month after the 30th.
                                    dtEnd = DateAdd(DateInterval.Day, -1, DateAdd(DateInterval.Month, 1, DateAdd(DateInterval.Day, 1, dtBegin)))
                                Else
                                    ' A fixed DayFirst gives a period one calendar month long less
                                    ' one minute; for example, DayFirst 10 yields March 10 to
                                    ' April 9 23:59.
                                    dtEnd = DateAdd(DateInterval.Month, 1, dtBegin)
                                End If
                                dtEnd = DateAdd(DateInterval.Minute, -1, dtEnd)
                                ' The empty Then branch keeps the candidate when now lies within
                                ' it.
                                If DateDiff(DateInterval.Minute, dtBegin, Now) >= 0 And DateDiff(DateInterval.Minute, dtEnd, Now) <= 0 Then
                                ElseIf daystarttemp = 99 Or daystarttemp = 0 Then
                                    ' Now is past this month's last day at TimePeriod: the next period.
                                    dtBegin = DateAdd(DateInterval.Minute, 1, dtEnd)
                                    dtEnd = DateAdd(DateInterval.Minute, -1, DateAdd(DateInterval.Day, -1, DateAdd(DateInterval.Month, 1, DateAdd(DateInterval.Day, 1, dtBegin))))
                                Else
                                    ' With a fixed DayFirst, the candidate ends next month, so now
                                    ' can only miss it by being before this month's DayFirst, and
                                    ' both ends move back a month; with now March 5, the example
                                    ' becomes February 10 to March 9 23:59.
                                    dtEnd = DateAdd(DateInterval.Month, -1, dtEnd)
                                    dtBegin = DateAdd(DateInterval.Month, -1, dtBegin)
                                End If
                        End Select
                    End With
                    ' Both ends are written together, and only when a company row was found.
                    tpPayPeriodDates.DateBegin = dtBegin
                    tpPayPeriodDates.DateEnd = dtEnd
                End If
            End With
        End With

        Return blnRetVal
    End Function
End Module
