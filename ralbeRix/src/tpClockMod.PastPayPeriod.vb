' Works out the begin and end of the last completed pay period for one company and stores them in
' the shared tpPayPeriodDates. The company row is loaded through a table adapter, and its PayCycle
' chooses how the dates are built. Weekly and Bi-Weekly count back from the latest WeekDefinition
' weekday at the TimePeriod time of day. Semi-Monthly and Monthly build dates from DayFirst and
' DayLast, then step back one period when the current time still falls inside the window just
' built.
Imports System.Data.SqlClient
Imports System.Net.Mail
Imports System.Data.Odbc
Imports System.Security.Cryptography
Partial Module tpClockMod

    ''' <summary>
    ''' Returns True in every case; results are only visible through tpPayPeriodDates.
    ''' </summary>
    Public Function tpGetPastPayPeriodDates(ByVal idxCompany As Double) As Boolean

        Dim tpData As New alvovexData
        Dim dvTable As DataTable
        Dim drRow As DataRow
        Dim dtEnd As DateTime
        Dim dtBegin As DateTime
        Dim tpCompanyTA As alvovexDataTableAdapters.tblCompanyTableAdapter
        Dim pastdow As Integer
        Dim dtDOW As Date

        tpGetPastPayPeriodDates = True

        tpCompanyTA = New ralbeRix.alvovexDataTableAdapters.tblCompanyTableAdapter
        ' Only row 0 of the filled table is read, so the first row returned for idxCompany decides
        ' the cycle.
        tpCompanyTA.FillByIdx(tpData.tblCompany, idxCompany)
        dvTable = tpData.tblCompany
        ' With no matching row, tpPayPeriodDates keeps its earlier values.
        If dvTable.Rows.Count > 0 Then
            drRow = dvTable.Rows(0)
            With drRow
                Select Case .Item("PayCycle")

                    Case "Weekly"
                        ' WeekDefinition is compared with the DayOfWeek number, where Sunday is 0.
                        ' A larger weekday number means the boundary day already passed this week.
                        If Now.DayOfWeek > .Item("WeekDefinition") Then
                            pastdow = Now.DayOfWeek - .Item("WeekDefinition")
                            dtDOW = DateAdd(DateInterval.Day, -pastdow, Now)
                            dtDOW = CDate(dtDOW.ToShortDateString & " " & .Item("TimePeriod").toShortTimeString)
                        Else
                            pastdow = .Item("WeekDefinition") - Now.DayOfWeek
                            ' VB Mod keeps the sign of the dividend, so this moves 0 to 6 days
                            ' back. Example: Tuesday (2) with WeekDefinition 4 gives (2-7) Mod 7 =
                            ' -5, which is the previous Thursday. On the boundary day itself it
                            ' gives 0.
                            dtDOW = DateAdd(DateInterval.Day, (pastdow - 7) Mod 7, Now)
                            dtDOW = CDate(dtDOW.ToShortDateString & " " & .Item("TimePeriod").toShortTimeString)
                            ' On the boundary day before TimePeriod's time, that week's boundary
                            ' has not been reached yet, so the previous week's boundary is used.
                            If dtDOW > Now Then dtDOW = DateAdd(DateInterval.Day, -7, dtDOW)
                        End If
                        ' The window ends one minute before the boundary, so that minute starts
                        ' the current period.
                        dtBegin = DateAdd(DateInterval.Day, -7, dtDOW)
                        dtEnd = DateAdd(DateInterval.Minute, -1, dtDOW)

                    Case "Bi-Weekly"
                        If Now.DayOfWeek > .Item("WeekDefinition") Then
                            pastdow = Now.DayOfWeek - .Item("WeekDefinition")
                            dtDOW = DateAdd(DateInterval.Day, -pastdow, Now)
                            dtDOW = CDate(dtDOW.ToShortDateString & " " & .Item("TimePeriod").toShortTimeString)
                        Else
                            pastdow = .Item("WeekDefinition") - Now.DayOfWeek
                            dtDOW = DateAdd(DateInterval.Day, (pastdow - 7) Mod 7, Now)
                            dtDOW = CDate(dtDOW.ToShortDateString & " " & .Item("TimePeriod").toShortTimeString)
                            If dtDOW > Now Then dtDOW = DateAdd(DateInterval.Day, -7, dtDOW)
                        End If
                        ' Same boundary as Weekly, but the window reaches 14 days back.
                        dtBegin = DateAdd(DateInterval.Day, -14, dtDOW)
                        dtEnd = DateAdd(DateInterval.Minute, -1, dtDOW)

                    Case "Semi-Monthly"
                        Dim daylast As Integer = .Item("DayLast")
                        Dim dayfirst As Integer
                        Dim tempDate As Date
                        Dim pastMonth As Date
                        Dim TimePeriod As Date
                        ' DayLast of 0 or 99 means the last day of the month. It is found as the
                        ' first of next month minus one day. Example: in April, May 1 minus 1
                        ' gives 30.
                        If daylast = 99 Or daylast = 0 Then
                            tempDate = DateAdd(DateInterval.Month, 1, Now)
                            tempDate = CDate(Format(tempDate, "MMMM") & "1" & ", " & tempDate.Year)
                            tempDate = DateAdd(DateInterval.Day, -1, tempDate)
                            daylast = tempDate.Day
                        End If
                        TimePeriod = CDate(.Item("TimePeriod"))
                        dtEnd = CDate(Format(Now, "MMMM") & " " & daylast & ", " & Now.Year & " " & TimePeriod.ToShortTimeString)
                        dtEnd = DateAdd(DateInterval.Minute, -1, dtEnd)
                        dayfirst = .Item("DayFirst")
                        tempDate = Now
                        ' DayFirst of 0 or 99 moves tempDate to the last day of the previous
                        ' month. Begin then takes that month, year and day, not the current ones.
                        If dayfirst = 99 Or dayfirst = 0 Then
                            tempDate = CDate(Format(tempDate, "MMMM") & "1" & ", " & tempDate.Year)
                            tempDate = DateAdd(DateInterval.Day, -1, tempDate)
                            dayfirst = tempDate.Day
                        End If
                        dtBegin = CDate(Format(tempDate, "MMMM") & " " & dayfirst & ", " & tempDate.Year & " " & TimePeriod.ToShortTimeString)
                        ' Now lies in the current month's DayFirst to DayLast window. The past
                        ' period is therefore the stretch before dtBegin, starting at last month's
                        ' DayLast.
                        If DateDiff(DateInterval.Minute, dtBegin, Now) >= 0 And DateDiff(DateInterval.Minute, dtEnd, Now) <= 0 Then
                            dtEnd = DateAdd(DateInterval.Minute, -1, dtBegin)
                            pastMonth = DateAdd(DateInterval.Month, -1, Now)
                            If .Item("DayLast") = 0 Or .Item("DayLast") = 99 Then
                                ' Going forward a month and back to the 1st minus a day gives last
                                ' month's length. Example: for Now March 10 this gives February 28
                                ' or 29.
                                tempDate = DateAdd(DateInterval.Month, 1, pastMonth)
                                tempDate = CDate(Format(tempDate, "MMMM") & "1" & ", " & tempDate.Year)
                                tempDate = DateAdd(DateInterval.Day, -1, tempDate)
                                daylast = tempDate.Day
                            End If
                            dtBegin = CDate(Format(pastMonth, "MMMM") & " " & daylast & ", " & pastMonth.Year & " " & TimePeriod.ToShortTimeString)
                        ElseIf DateDiff(DateInterval.Minute, dtEnd, Now) < 0 Then
                            pastMonth = DateAdd(DateInterval.Month, -1, Now)
                            If .Item("DayLast") = 0 Or .Item("DayLast") = 99 Then
                                tempDate = DateAdd(DateInterval.Month, 1, pastMonth)
                                tempDate = CDate(Format(tempDate, "MMMM") & "1" & ", " & tempDate.Year)
                                tempDate = DateAdd(DateInterval.Day, -1, tempDate)
                                daylast = tempDate.Day
                            End If
                            dtEnd = CDate(Format(pastMonth, "MMMM") & " " & daylast & ", " & pastMonth.Year & " " & TimePeriod.ToShortTimeString)
                            dtEnd = DateAdd(DateInterval.Minute, -1, dtEnd)
                            dtBegin = CDate(Format(pastMonth, "MMMM") & " " & .Item("DayFirst") & ", " & pastMonth.Year & " " & TimePeriod.ToShortTimeString)
                        End If

                    Case "Monthly"
                        Dim TimePeriod As Date
                        Dim firstday As Integer
                        TimePeriod = CDate(.Item("TimePeriod"))
                        firstday = .Item("DayFirst")
                        ' Begin becomes the last day of the previous month and end becomes the
                        ' last day of this month, both at TimePeriod.
                        If firstday = 0 Or firstday = 99 Then
                            dtBegin = CDate(Format(Now, "MMMM") & "1" & ", " & Now.Year & " " & TimePeriod.ToShortTimeString)
                            dtEnd = DateAdd(DateInterval.Day, -1, DateAdd(DateInterval.Month, 1, dtBegin))
                            dtBegin = DateAdd(DateInterval.Day, -1, dtBegin)
                        Else
                            ' Begin moves one month back from this month's DayFirst, and end lands
                            ' on this month's DayFirst.
                            dtBegin = CDate(Format(Now, "MMMM") & " " & firstday & ", " & Now.Year & " " & TimePeriod.ToShortTimeString)
                            dtBegin = DateAdd(DateInterval.Month, -1, dtBegin)
                            dtEnd = DateAdd(DateInterval.Month, 1, dtBegin)
                        End If
                        dtEnd = DateAdd(DateInterval.Minute, -1, dtEnd)
                        ' If the window built above still contains Now, it is not finished, so it
                        ' shifts back one month.
                        If DateDiff(DateInterval.Minute, dtBegin, Now) >= 0 And DateDiff(DateInterval.Minute, dtEnd, Now) <= 0 Then
                            If firstday = 0 Or firstday = 99 Then
                                dtEnd = DateAdd(DateInterval.Minute, -1, dtBegin)
                                ' Adding a day, subtracting a month and subtracting a day goes
                                ' through the 1st, which avoids DateAdd clamping. Example: March
                                ' 31 becomes April 1, then March 1, then February's last day,
                                ' whereas March 31 minus a month would give a clamped day.
                                dtBegin = DateAdd(DateInterval.Day, -1, DateAdd(DateInterval.Month, -1, DateAdd(DateInterval.Day, 1, dtBegin)))
                            Else
                                dtEnd = DateAdd(DateInterval.Month, -1, dtEnd)
                                dtBegin = DateAdd(DateInterval.Month, -1, dtBegin)
                            End If
                        End If

                End Select
            End With
            ' These fields are the shared output that callers read after the call.
            tpPayPeriodDates.DateBegin = dtBegin
            tpPayPeriodDates.DateEnd = dtEnd
        End If

    End Function

End Module
