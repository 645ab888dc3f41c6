' Works out the most recently completed pay period for one company and stores its start and end in
' BririniaMod.tpPayPeriodDates. The company row supplies PayCycle, WeekDefinition, DayFirst,
' DayLast and TimePeriod, and each supported cycle anchors its boundaries at the TimePeriod time
' of day. Each end is one minute before the next period's start, so adjacent periods never
' overlap. When the company lookup returns no rows, the shared dates are left unchanged.
Partial Module tpMod
    Public Function tpGetPastPayPeriodDates(ByVal idxCompany As Double) As Boolean
        Dim dt As DataTable
        Dim daCompany As alvovexDataTableAdapters.tblCompanyTableAdapter
        Dim drCompany As DataRow
        Dim datFirstDay As Date
        Dim datLastDay As Date
        Dim intDayLast As Integer
        Dim intDayFirst As Integer
        Dim intDayDiff As Integer
        Dim datMonthLast As Date
        Dim datTimePeriod As DateTime

        'get company information
        daCompany = New alvovexDataTableAdapters.tblCompanyTableAdapter
        ' Only the first returned row is used.
        dt = daCompany.GetDataByIdx(idxCompany)

        'get dates
        If dt.Rows.Count > 0 Then
            Dim dr As DataRow
            dr = dt.Rows(0)
            With dr
                Select Case .Item("PayCycle")
                    Case "Weekly"
                        ' WeekDefinition is compared with DayOfWeek, which counts from Sunday as
                        ' 0. With Now on a Wednesday (3) and WeekDefinition 1, the boundary is
                        ' this Monday at TimePeriod.
                        If Now.DayOfWeek > .Item("WeekDefinition") Then
                            intDayDiff = Now.DayOfWeek - .Item("WeekDefinition")
                            datLastDay = DateAdd(DateInterval.Day, -intDayDiff, Now)
                            datLastDay = datLastDay.ToShortDateString & " " & .Item("TimePeriod").toShortTimeString
                        Else
                            ' The target weekday falls today or later this week, so the date moves
                            ' forward. Then it steps back seven days if that boundary is still in
                            ' the future, which keeps the boundary at or before now.
                            intDayDiff = .Item("WeekDefinition") - Now.DayOfWeek
                            datLastDay = DateAdd(DateInterval.Day, intDayDiff, Now)
                            datLastDay = datLastDay.ToShortDateString & " " & .Item("TimePeriod").toShortTimeString
                            If datLastDay > Now Then datLastDay = DateAdd(DateInterval.Day, -7, datLastDay)
                        End If
                        ' The period runs from the boundary a week earlier. Its end is one minute
                        ' before the boundary, so the Monday example gives Monday to Monday 1
                        ' minute earlier.
                        datFirstDay = DateAdd(DateInterval.Day, -7, datLastDay)
                        datLastDay = DateAdd(DateInterval.Minute, -1, datLastDay)
                    Case "Bi-Weekly"
                        If Now.DayOfWeek > .Item("WeekDefinition") Then
                            intDayDiff = Now.DayOfWeek - .Item("WeekDefinition")
                            datLastDay = DateAdd(DateInterval.Day, -intDayDiff, Now)
                            datLastDay = datLastDay.ToShortDateString & " " & .Item("TimePeriod").toShortTimeString
                        Else
                            intDayDiff = .Item("WeekDefinition") - Now.DayOfWeek
                            datLastDay = DateAdd(DateInterval.Day, intDayDiff, Now)
                            datLastDay = datLastDay.ToShortDateString & " " & .Item("TimePeriod").toShortTimeString
                            ' This uses the same weekly anchor as the Weekly case. The cycle has
                            ' no reference week, so a bi-weekly period always ends at the latest
                            ' weekly boundary.
                            If datLastDay > Now Then datLastDay = DateAdd(DateInterval.Day, -7, datLastDay)
                        End If
                        ' This steps back fourteen days rather than seven.
                        datFirstDay = DateAdd(DateInterval.Day, -14, datLastDay)
                        datLastDay = DateAdd(DateInterval.Minute, -1, datLastDay)
                    Case "Semi-Monthly"
                        intDayLast = .Item("DayLast")
                        ' A DayLast of 0 or 99 is replaced by the final day number of the current
                        ' month. The code builds the first of next month and backs up one day, so
                        ' in March the value becomes 31.
                        If intDayLast = 99 Or intDayLast = 0 Then
                            datFirstDay = DateAdd(DateInterval.Month, 1, Now)
                            datFirstDay = Format(datFirstDay, "MMMM") & "1, " & datFirstDay.Year
                            datFirstDay = DateAdd(DateInterval.Day, -1, datFirstDay)
                            intDayLast = datFirstDay.Day
                        End If
                        datTimePeriod = .Item("TimePeriod")
                        ' This is the end of the second half: DayLast of the current month at
                        ' TimePeriod, less one minute.
                        datLastDay = Format(Now, "MMMM") & " " & intDayLast & ", " & Now.Year & " " & datTimePeriod.ToShortTimeString
                        datLastDay = DateAdd(DateInterval.Minute, -1, datLastDay)

                        'determine if in first half of month
                        intDayFirst = .Item("DayFirst")
                        datFirstDay = Now
                        ' A DayFirst of 0 or 99 takes the last day of the previous month. In March
                        ' 2024 this gives February 29, and datFirstDay also moves into February.
                        If intDayFirst = 99 Or intDayFirst = 0 Then
                            datFirstDay = Format(datFirstDay, "MMMM") & "1, " & datFirstDay.Year
                            datFirstDay = DateAdd(DateInterval.Day, -1, datFirstDay)
                            intDayFirst = datFirstDay.Day
                        End If
                        'determine if date is between first and last
                        datFirstDay = Format(datFirstDay, "MMMM") & " " & intDayFirst & ", " & datFirstDay.Year & " " & datTimePeriod.ToShortTimeString
                        ' If now lies between this month's DayFirst and DayLast boundaries, the
                        ' first half of this month is the completed period. Example: DayFirst 15,
                        ' DayLast 0, time 00:00, now March 20 gives February 29 00:00 to March 14
                        ' 23:59.
                        If DateDiff(DateInterval.Minute, datFirstDay, Now) >= 0 And DateDiff(DateInterval.Minute, datLastDay, Now) <= 0 Then
                            datLastDay = DateAdd(DateInterval.Minute, -1, datFirstDay)
                            datMonthLast = DateAdd(DateInterval.Month, -1, Now)
                            ' The previous month's last day number is recomputed because
                            ' intDayLast still holds the current month's value.
                            If .Item("DayLast") = 0 Or .Item("DayLast") = 99 Then
                                datFirstDay = DateAdd(DateInterval.Month, 1, datMonthLast)
                                datFirstDay = Format(datFirstDay, "MMMM") & "1, " & datFirstDay.Year
                                datFirstDay = DateAdd(DateInterval.Day, -1, datFirstDay)
                                intDayLast = datFirstDay.Day
                            End If
                            datFirstDay = Format(datMonthLast, "MMMM") & " " & intDayLast & ", " & datMonthLast.Year & " " & datTimePeriod.ToShortTimeString

                            'just after end of pay period
                        ElseIf DateDiff(DateInterval.Minute, datLastDay, Now) < 0 Then
                            datMonthLast = DateAdd(DateInterval.Month, -1, Now)
                            If .Item("DayLast") = 0 Or .Item("DayLast") = 99 Then
                                datFirstDay = DateAdd(DateInterval.Month, 1, datMonthLast)
                                datFirstDay = Format(datFirstDay, "MMMM") & "1, " & datFirstDay.Year
                                datFirstDay = DateAdd(DateInterval.Day, -1, datFirstDay)
                                intDayLast = datFirstDay.Day
                            End If
                            datLastDay = Format(datMonthLast, "MMMM") & " " & intDayLast & ", " & datMonthLast.Year & " " & datTimePeriod.ToShortTimeString
                            datLastDay = DateAdd(DateInterval.Minute, -1, datLastDay)
                            datFirstDay = Format(datMonthLast, "MMMM") & " " & .Item("DayFirst") & ", " & datMonthLast.Year & " " & datTimePeriod.ToShortTimeString
                        End If

                    Case "Monthly"
                        datTimePeriod = .Item("TimePeriod")
                        intDayFirst = .Item("DayFirst")
                        ' For 0 or 99, the period starts at the previous month's last day at
                        ' TimePeriod. A March date gives February 29 at that time.
                        If intDayFirst = 0 Or intDayFirst = 99 Then
                            datFirstDay = Format(Now, "MMMM") & "1, " & Now.Year & " " & datTimePeriod.ToShortTimeString
                            datFirstDay = DateAdd(DateInterval.Day, -1, datFirstDay)
                        Else
                            datFirstDay = Format(Now, "MMMM") & " " & intDayFirst & ", " & Now.Year & " " & datTimePeriod.ToShortTimeString
                            datFirstDay = DateAdd(DateInterval.Month, -1, datFirstDay)
                        End If
                        If intDayFirst = 0 Or intDayFirst = 99 Then
                            ' Adding one day, then one month, then subtracting one day reaches the
                            ' current month's last day, which avoids month-length clipping. The
                            ' end is then taken one minute earlier.
                            datLastDay = DateAdd(DateInterval.Day, 1, datFirstDay)
                            datLastDay = DateAdd(DateInterval.Month, 1, datLastDay)
                            datLastDay = DateAdd(DateInterval.Day, -1, datLastDay)
                        Else
                            datLastDay = DateAdd(DateInterval.Month, 1, datFirstDay)
                        End If
                        datLastDay = DateAdd(DateInterval.Minute, -1, datLastDay)
                        ' If now is still inside the computed period, that period is not yet
                        ' complete, so both ends move back one month. Example: DayFirst 10 and now
                        ' March 5 gives January 10 to February 10, one minute before TimePeriod.
                        If DateDiff(DateInterval.Minute, datFirstDay, Now) >= 0 And DateDiff(DateInterval.Minute, datLastDay, Now) <= 0 Then
                            If intDayFirst = 0 Or intDayFirst = 99 Then
                                ' The end becomes one minute before the old start. The start is
                                ' recomputed through the first of the month, so the prior month's
                                ' last day is found.
                                datLastDay = DateAdd(DateInterval.Minute, -1, datFirstDay)
                                datFirstDay = DateAdd(DateInterval.Day, 1, datFirstDay)
                                datFirstDay = DateAdd(DateInterval.Month, -1, datFirstDay)
                                datFirstDay = DateAdd(DateInterval.Day, -1, datFirstDay)
                            Else
                                datLastDay = DateAdd(DateInterval.Month, -1, datLastDay)
                                datFirstDay = DateAdd(DateInterval.Month, -1, datFirstDay)
                            End If
                        End If
                End Select
            End With

            ' An unrecognised PayCycle leaves both variables at their default Date value, and that
            ' value is what gets written here.
            BririniaMod.tpPayPeriodDates.DateBegin = datFirstDay
            BririniaMod.tpPayPeriodDates.DateEnd = datLastDay

        End If

    End Function
End Module
