Partial Module tpMod

    ''' <summary>
    ''' Recalculates one profile for its current pay period: pair totals, daily totals, the
    ''' overtime, holiday and day-part rules, and the profile's tblTotals row; then saves the
    ''' transactions. Snap-to and rounding were applied to CalcAsTransDate when each punch was
    ''' recorded.
    ''' </summary>
    Public Sub tpCalcProfile(ByVal idxProfile As Double)
        Dim taPro As New alvovexDataTableAdapters.tblProfileTableAdapter
        Dim taOT As New alvovexDataTableAdapters.tblOvertimeTableAdapter
        Dim taTrans As New alvovexDataTableAdapters.tblTransactionsTableAdapter
        Dim dtPro As DataTable = taPro.GetDataByIdx(idxProfile)

        If dtPro.Rows.Count = 0 Then Exit Sub
        rowProfile = dtPro.Rows(0)
        Dim dtOT As DataTable = taOT.GetDataByIdx(If(IsDBNull(rowProfile("ptrOvertime")), 0, rowProfile("ptrOvertime")))
        ' A pay type without overtime rules gets a row with every rule off.
        If dtOT.Rows.Count = 0 Then
            rowOT = dtOT.NewRow
            For Each c As DataColumn In dtOT.Columns
                If c.DataType IsNot GetType(String) Then rowOT(c) = 0
            Next
        Else
            rowOT = dtOT.Rows(0)
        End If
        tpGetCurrentPayPeriodDates(rowProfile("ptrCompany"))
        ' The period's rows in CalcAsTransDate order (an in and an out that round to the same minute in
        ' the order they were punched), which every step below relies on; imported rows
        ' keep their saved state, so Update writes only what changed.
        dsTransCalc = New alvovexData
        dtTrans = dsTransCalc.tblTransactions
        For Each r As DataRow In taTrans.GetDataByProfileIdxDateRange(idxProfile, tpPayPeriodDates.DateBegin, tpPayPeriodDates.DateEnd).Select("", "CalcAsTransDate, TransDate")
            dtTrans.ImportRow(r)
        Next

        tpCalcTransTotals()
        TPInsertNonQualifyingRegTime()
        tpReInsertIntoRegTotals()
        tpCalcOvertime()
        tpCalcWeekTotals()
        tpCalcOvertimeTotals()
        taTrans.Update(dtTrans)
    End Sub

    ''' <summary>
    ''' Clears the calculated fields, then gives each clock-out after a clock-in its minutes as
    ''' TransTotal (and RegularTime for hourly profiles); a clock-out with no clock-in before it
    ''' is an exception.
    ''' </summary>
    Sub tpCalcTransTotals()
        Dim rowPrev As DataRow = Nothing
        For Each rowT As DataRow In dtTrans.Rows
            rowT("RegularTime") = 0
            rowT("TransTotal") = TPTotalContants.Blank
            rowT("DailyTotal") = TPTotalContants.Blank
            rowT("WeekTotal") = TPTotalContants.Blank
            If Not rowT("Ignore") Then
                If rowT("Status") = TPStatus.ClockOut Then
                    If rowPrev IsNot Nothing AndAlso rowPrev("Status") = TPStatus.ClockIn Then
                        rowT("TransTotal") = DateDiff(DateInterval.Minute, CDate(rowPrev("CalcAsTransDate")), CDate(rowT("CalcAsTransDate")))
                        If rowProfile("Hourly") Then rowT("RegularTime") = rowT("TransTotal")
                    Else
                        rowT("TransTotal") = TPTotalContants.Exception
                    End If
                End If
                rowPrev = rowT
            End If
        Next
    End Sub

    ''' <summary>
    ''' Puts each week's sum of TransTotal on the week's last row; a week starts on the
    ''' profile's WeekDefinition day at its TimePeriod time.
    ''' </summary>
    Sub tpCalcWeekTotals()
        Dim weekEnd As Date = Date.MinValue
        Dim total As Integer = 0
        Dim rowLast As DataRow = Nothing
        For Each rowT As DataRow In dtTrans.Rows
            If Not rowT("Ignore") Then
                Dim d As Date = rowT("CalcAsTransDate")
                If d >= weekEnd Then
                    If rowLast IsNot Nothing Then rowLast("WeekTotal") = total
                    total = 0
                    weekEnd = d.Date.AddDays(rowProfile("WeekDefinition") - d.DayOfWeek) + CDate(rowProfile("TimePeriod")).TimeOfDay
                    If weekEnd > d Then weekEnd = weekEnd.AddDays(-7)
                    weekEnd = weekEnd.AddDays(7)
                End If
                If rowT("TransTotal") >= 0 Then total += rowT("TransTotal")
                rowLast = rowT
            End If
        Next
        If rowLast IsNot Nothing Then rowLast("WeekTotal") = total
    End Sub

    ''' <summary>
    ''' True when the pay type's OTQualify (Yes/No) counts inserted time of a qualifying type as
    ''' overtime rather than regular time.
    ''' </summary>
    Function tpOTQualify(ByVal OTQualify As Object, ByVal TransType As Object) As Boolean
        Return CBool(OTQualify)
    End Function

    Public Sub tpCalcOTHoliday(ByRef rowTrans As DataRow)
        If rowTrans!Status = TPStatus.ClockOut AndAlso isHoliday(rowProfile, rowTrans!CalcAsTransDate) Then tpSplitOT(rowTrans, "Hol")
    End Sub

    Public Sub tpCalcOTSaturday(ByRef rowTrans As DataRow)
        Dim d As Date = rowTrans!CalcAsTransDate
        If rowTrans!Status = TPStatus.ClockOut AndAlso d.DayOfWeek = DayOfWeek.Saturday Then tpSplitOT(rowTrans, "Sat")
    End Sub

    ''' <summary>
    ''' Splits the row's regular time against the Rate1-3 limits of one rule (e.g. "Sat" reads
    ''' Rate1SatEnable/Rate1SatHours), as tpCalcOTDaily does.
    ''' </summary>
    Sub tpSplitOT(ByVal rowTrans As DataRow, ByVal Rule As String)
        Dim iTotal As Integer = rowTrans!RegularTime
        If iTotal <= 0 Then Exit Sub
        For r As Integer = 3 To 1 Step -1
            If rowOT("Rate" & r & Rule & "Enable") AndAlso iTotal > rowOT("Rate" & r & Rule & "Hours") Then
                rowTrans("OT" & r) += iTotal - rowOT("Rate" & r & Rule & "Hours")
                iTotal = rowOT("Rate" & r & Rule & "Hours")
            End If
        Next
        rowTrans!RegularTime = iTotal
    End Sub

    ''' <summary>
    ''' True when the punch's time of day lies in the window BTime-ETime (a window that ends at or
    ''' before its start runs past midnight); TAmount is then the window's minutes after a clock-in
    ''' or before a clock-out.
    ''' </summary>
    Function isBetweenTime(ByVal Status As Integer, ByVal TDate As Date, ByVal BTime As Date, ByVal ETime As Date, ByRef TAmount As Integer) As Boolean
        Dim t As Integer = TDate.TimeOfDay.TotalMinutes
        Dim b As Integer = BTime.TimeOfDay.TotalMinutes
        Dim e As Integer = ETime.TimeOfDay.TotalMinutes
        If e <= b Then e += 1440
        If t < b Then t += 1440
        If t > e Then Return False
        Select Case Status
            Case TPStatus.ClockIn
                TAmount = e - t
            Case TPStatus.ClockOut
                TAmount = t - b
            Case Else
                Return False
        End Select
        Return True
    End Function

    ''' <summary>
    ''' True when a clock-in followed by a clock-out spans the whole window BTime-ETime on one of
    ''' the days they cover; TAmount is then the window's length in minutes.
    ''' </summary>
    Function isDayPartBetweenINandOut(ByVal PreStatus As Integer, ByVal PreDate As Date, ByVal CurStatus As Integer, ByVal CurDate As Date, ByVal BTime As Date, ByVal ETime As Date, ByRef TAmount As Integer, ByVal rowDayPart As DataRow) As Boolean
        If PreStatus <> TPStatus.ClockIn Or CurStatus <> TPStatus.ClockOut Then Return False
        Dim d As Date = PreDate.Date
        Do While d <= CurDate.Date
            Dim wb As Date = d + BTime.TimeOfDay
            Dim we As Date = d + ETime.TimeOfDay
            If we <= wb Then we = we.AddDays(1)
            If wb >= PreDate And we <= CurDate Then
                TAmount = DateDiff(DateInterval.Minute, wb, we)
                Return True
            End If
            d = d.AddDays(1)
        Loop
        Return False
    End Function

End Module
