' Module TPUtilityMod: the members that ralbeRix calls through TPUtilityMod, or unqualified, and that no file
' of the first commit holds. Those that tpService holds under the same name are written here from
' tpService's code (BririniaMod: the enums and records, TPOnTime, TPRound, TPGENPRIMARYKEY,
' TPResolveSnapTo2, TPResolveOnTime2, TPDateBetween, TPChangeDatabaseDataSource; ExtremeMod:
' Trim_CRLF); the others are written from their callers in ralbeRix.
Module TPUtilityMod
    ''' <summary>
    ''' Holds one cloud user's record. The employee setup writer reads IDEnable, UserID, iButton and
    ''' DisplayName from it, and the totals are kept as text rather than as numbers.
    ''' </summary>
    Structure tpRemoteUser_Rec
        Dim Status As Integer
        Dim DisplayName As String
        Dim UserID As Integer
        Dim iButton As String
        Dim TransDate As Date
        Dim RegTotal As String
        Dim OT1Total As String
        Dim OT2Total As String
        Dim OT3Total As String
        Dim PR4Total As String
        Dim PR5Total As String
        Dim PR6Total As String
        Dim CompanyName As String
        Dim LocationName As String
        Dim DeptName As String
        Dim ShiftName As String
        Dim PayTypeName As String
        Dim StationName As String
        Dim List7 As String
        Dim IDEnable As Boolean
        Dim Exception As Boolean
        Dim Check3 As Boolean
        Dim Check4 As Boolean
        Dim Check5 As Boolean
        Dim Check6 As Boolean
        Dim Check7 As Boolean
        Dim GPSx As String
        Dim GPSy As String
        Dim OTQualify As Integer
    End Structure
    ''' <summary>
    ''' Punch status codes. TPRound and the two resolvers compare against ClockIn and ClockOut.
    ''' Because ClockOut is 0, an Integer status that was never set reads as ClockOut.
    ''' </summary>
    Enum TPStatus
        ClockOut = 0
        ClockIn = 1
        PlusTime = 2
        MinusTime = 3
        PlusPay = 4
        MinusPay = 5
        OnSite = 6
        OffSite = 7
        BreakIN = 8
        BreakOUT = 9
        IgnoreIn = 10
        IgnoreOUT = 11
        Plus1Start = 12
    End Enum
    ''' <summary>
    ''' Dash and RedX hold the same numbers as Blank and Exception in TPTotalContants, so a value
    ''' written through one enum compares equal to the matching member of the other.
    ''' </summary>
    Enum TP_TotalValues
        Dash = -1000000
        RedX = -1000001
    End Enum
    Enum TPTotalContants
        Blank = -1000000
        Exception = -1000001
    End Enum
    ' Clock status codes of the USB transaction files (GetBririniaTransStatus), as punch states.
    Enum TPOld
        ''' <summary>
        ''' These resolve to the same numbers as TPStatus ClockOut and ClockIn, so either name can
        ''' be compared with a stored status.
        ''' </summary>
        TP_Out = TPStatus.ClockOut
        TP_In = TPStatus.ClockIn
    End Enum
    ' Transaction types of the USB transaction files: event punches come from the keypad, demand
    ' punches from an iButton (as tpService sets them for the same clock's network punches).
    ' ProfileType of a profile that FrmProfile adds.
    Enum KntProfileType
        Member = 0
    End Enum
    Enum TP_Transactions
        ''' <summary>
        ''' EventPunch and DemandPunch take their numbers from TPTransTypeValue, so they follow any
        ''' change to that enum.
        ''' </summary>
        EventPunch = TPTransTypeValue.Keypad
        DemandPunch = TPTransTypeValue.iButton
    End Enum
    ''' <summary>
    ''' OnTime_Value holds a code from TPOnTime(String). OnTime_Amount holds a count of minutes
    ''' early or late, and is 0 when the punch is on time or unscheduled.
    ''' </summary>
    Structure tpOnTime_Rec
        Dim OnTime_Value As Integer
        Dim OnTime_Amount As Integer
    End Structure
    Public tpOntime_Values As tpOnTime_Rec
    Public TPTimeBeforeAutoLunch As Integer
    ''' <summary>
    ''' Filled by TPGetAppPath and holds nothing until that runs.
    ''' </summary>
    Public tpAppPath As TPAppPath_Rec

    ''' <summary>
    ''' Maps a status name to its stored code. A name not listed, including one in different letter
    ''' case, falls through the Select with no Case Else and returns the Integer default 0, the same
    ''' as "OnTime". Codes 7, 8 and 10 have no name.
    ''' </summary>
    Function TPOnTime(ByRef s As String) As Integer
        Select Case s
            Case "OnTime"
                Return 0
            Case "InEarly"
                Return 1
            Case "InLate"
                Return 2
            Case "OutEarly"
                Return 3
            Case "OutLate"
                Return 4
            Case "Unscheduled"
                Return 5
            Case "Approved"
                Return 6
            Case "Unknown"
                Return 9
            Case "LunchInEarly"
                Return 11
            Case "LunchInLate"
                Return 12
            Case "LunchOutEarly"
                Return 13
            Case "LunchOutLate"
                Return 14
        End Select
    End Function


    ''' <summary>
    ''' Reverse mapping to short display text. The lunch codes collapse onto plain "Early" and
    ''' "Late", so code 1 and code 11 both give "Early" and the text cannot be turned back into its
    ''' code. Any unlisted code gives "Unknown", as 9 does.
    ''' </summary>
    Function TPOnTime(ByRef i As Integer) As String
        Select Case i
            Case 0
                Return "On Time"
            Case 1
                Return "Early"
            Case 2
                Return "Late"
            Case 3
                Return "Early"
            Case 4
                Return "Late"
            Case 5
                Return "Unsched"
            Case 6
                Return "Approved"
            Case 9
                Return "Unknown"
            Case 11
                Return "Early"
            Case 12
                Return "Late"
            Case 13
                Return "Early"
            Case 14
                Return "Late"
            Case Else
                Return "Unknown"
        End Select
    End Function

    ''' <summary>
    ''' Rounds a punch time by rounding type RndType, using a step of rndMin minutes. InOut carries
    ''' a TPStatus number as text, and type 4 converts it with CDbl, so it must be numeric there.
    ''' rndMin must not be 0 for types 1, 4, 5 and 6, because it is used as an integer divisor.
    ''' </summary>
    Function TPRound(ByVal timeValue As Date, ByVal InOut As String, ByVal RndType As Integer, ByVal rndMin As Integer) As Date
        Dim holdHH As Integer
        Dim rndDate As Date
        Dim rndHH, rndMM, wHH, wMM As Integer

        ' Formatting to minutes and converting back drops the seconds, so every type returns a
        ' time with zero seconds, even 0, 2 and 3. The string is converted back to Date using the
        ' current culture.
        TPRound = Format(timeValue, "yyyy-MM-dd HH:mm")
        Select Case RndType
            Case 0      '-----------------NO ROUND--------------

            Case 1      '-----------------EXACT-----------------
                Select Case InOut
                    Case TPStatus.ClockIn, TPStatus.ClockOut, TPStatus.BreakIN, TPStatus.BreakOUT, TPStatus.IgnoreIn, TPStatus.IgnoreOUT
                        ' Rounds to the nearest step, and a remainder of exactly half the step or
                        ' less rounds down. With rndMin 15, 08:07 gives 08:00 because 7 is not
                        ' above 7 (15 \ 2), while 08:08 gives 08:15.
                        wMM = Val(Format(timeValue, "mm"))
                        rndMM = (wMM \ Val(rndMin)) * Val(rndMin)
                        If (wMM Mod Val(rndMin)) > (Val(rndMin) \ 2) Then
                            rndMM = rndMM + Val(rndMin)
                        End If
                        wHH = CInt(Format(timeValue, "HH"))
                        holdHH = wHH
                        ' A rounded minute of 60 carries into the hour. For example, 23:53 with
                        ' rndMin 15 rounds to 60, the hour becomes 24 and wraps to 0 below, and
                        ' the date moves on, giving 00:00 of the following day.
                        If rndMM >= 60 Then
                            rndMM = 0
                            wHH = wHH + 1
                        End If
                        rndDate = Format(timeValue, "yyyy-MM-dd ")
                        If wHH >= 24 Then
                            wHH = 0
                            If holdHH = 23 Then
                                rndDate = Format(DateAdd("d", 1, rndDate), "yyyy-MM-dd ")
                            End If
                        End If
                        ' The result is assembled as text, with the hour and minute padded to two
                        ' digits, and converted to Date on return.
                        TPRound = rndDate & " " & wHH.ToString.PadLeft(2, "0"c) & ":" & rndMM.ToString.PadLeft(2, "0"c)
                    ' Statuses not listed above keep the minute-truncated time from the first
                    ' line.
                    Case Else
                End Select

            Case 2      '-----------------EXCEPTION-------------
            Case 3      '-----------------ONSITE----------------
            ' Type 4 splits by direction. A clock-in rounds forward, and every other status rounds
            ' back, including clock-out, breaks and on-site.
            Case 4
                If CDbl(InOut) = TPStatus.ClockIn Then 'ClockIn ROUND FORWARD
                    TPRound = TPRoundForward(timeValue, CInt(rndMin))
                Else    '---CLOCK OUT, ONSITE, BREAKOUT---ROUND BACK
                    TPRound = TPRoundBack(timeValue, CInt(rndMin))
                End If
            Case 5      '-----------------ROUND FORWARD---------
                TPRound = TPRoundForward(timeValue, CInt(rndMin))
            Case 6      '-----------------ROUND BACK------------
                TPRound = TPRoundBack(timeValue, CInt(rndMin))
        End Select
    End Function

    ''' <summary>
    ''' Truncates the minute down to a multiple of the step. With rndMin 15, 08:14 gives 08:00 and
    ''' 08:59 gives 08:45.
    ''' </summary>
    Function TPRoundBack(ByVal timeValue As Date, ByVal rndMin As Integer) As Date
        Dim wMM As Integer
        Dim wHH, holdHH As String
        Dim rndDate As Date
        Dim rndHH, rndMM As Integer

        wMM = CInt(Val(Format(timeValue, "mm")))
        ' This is integer division by the step, so a step of 0 throws here.
        rndMM = (wMM \ Val(rndMin)) * Val(rndMin)

        wHH = Format(timeValue, "HH")
        holdHH = wHH
        If rndMM >= 60 Then
            rndMM = 0
            wHH = CDbl(wHH) + 1
        End If

        rndDate = timeValue.Date
        If CDbl(wHH) >= 24 Then
            wHH = 0
            If CDbl(holdHH) = 23 Then
                rndDate = DateAdd("d", 1, rndDate)
            End If
        End If

        TPRoundBack = rndDate & " " & wHH.ToString.PadLeft(2, "0"c) & ":" & rndMM.ToString.PadLeft(2, "0"c)

    End Function

    ''' <summary>
    ''' Raises the minute to the next multiple of the step unless it already is one. With rndMin 15,
    ''' 08:00 stays 08:00 and 08:01 gives 08:15.
    ''' </summary>
    Function TPRoundForward(ByVal timeValue As Date, ByVal rndMin As Integer) As Date
        Dim wMM As Integer
        Dim wHH, holdHH As String
        Dim rndDate As Date
        Dim rndHH, rndMM As Integer

        wMM = CInt(Val(Format(timeValue, "mm")))
        rndMM = (wMM \ Val(rndMin)) * Val(rndMin)

        If (wMM Mod rndMin) > 0 Then
            rndMM = rndMM + rndMin
        End If

        wHH = Format(timeValue, "HH")
        holdHH = wHH
        ' With rndMin 15, 08:50 reaches 60 and becomes 09:00. At 23:50 the hour wraps to 0 and the
        ' date moves forward one day, giving 00:00 of the next day.
        If rndMM >= 60 Then
            rndMM = 0
            wHH = CDbl(wHH) + 1
        End If

        rndDate = timeValue.Date
        If CDbl(wHH) >= 24 Then
            wHH = 0
            If CDbl(holdHH) = 23 Then
                rndDate = DateAdd("d", 1, rndDate)
            End If
        End If

        ' As in TPRoundBack, the result is built as text from the date and the padded hour and
        ' minute, then converted to Date.
        TPRoundForward = rndDate & " " & wHH.ToString.PadLeft(2, "0"c) & ":" & rndMM.ToString.PadLeft(2, "0"c)

    End Function

    ''' <summary>
    ''' Builds a numeric key from the current time plus a running counter. The counter lives in the
    ''' Static variable for the life of the process.
    ''' </summary>
    Function TPGENPRIMARYKEY() As Long

        Static c As Integer = 0
        c += 1
        ' The stamp is 12 digits of date and time, with hh giving a 12-hour clock, followed by 3
        ' digits of milliseconds, 15 digits in all. The counter rises by one on each call, so two
        ' calls within the same millisecond still get different keys.
        TPGENPRIMARYKEY = Val(Format(Now, "yyMMddhhmmss") & Now.Millisecond.ToString.PadLeft(3, "0"c)) + c

    End Function

    ''' <summary>
    ''' Moves a punch onto a scheduled shift boundary when it falls within a snap window of the
    ''' shift row. Snapped becomes True only when a move happens; otherwise TDate comes back
    ''' unchanged with Snapped False. The row must have the per-day columns, such as EnableMon and
    ''' BeginMon, and the snap columns read below.
    ''' </summary>
    Function TPResolveSnapTo2(ByVal TransStatus As Integer, ByVal TDate As Date, ByRef Snapped As Boolean, ByVal rowShift As DataRow) As Date
        Dim t As Integer
        Dim BeginDate, ShiftDeft, LunchEnd, LunchBegin, EndDate, SnapDTime As Date
        Dim holdBeginDate, ratiofull, surr, SnapDate, ShiftEndDate As Date
        Dim weekofday As Integer
        Dim DaystrSTR, Enablestr, TimeStr As String

        Dim tempDate = TDate
        weekofday = tempDate.DayOfWeek
        Dim h1 As Date
        Dim rval As Date
        h1 = TDate
        Snapped = False
        rval = TDate
        ' Runs twice, for t = 0 and then t = -1. The first pass uses the schedule of the punch's
        ' own day and the second that of the previous day, so a punch after midnight can still
        ' snap to a shift that began the day before.
        For t = 0 To -1 - 0 Step -1
            SnapDate = TDate
            SnapDate = DateAdd(DateInterval.Day, t, SnapDate)
            ' The column suffix is the first three letters of the English DayOfWeek name, such as
            ' "Mon", giving names like "EnableMon" and "BeginMon".
            DaystrSTR = SnapDate.DayOfWeek.ToString.Substring(0, 3)
            Enablestr = "Enable" & DaystrSTR
            If CBool(rowShift.Item(Enablestr)) = True Then
                TimeStr = "Begin" & DaystrSTR
                BeginDate = rowShift.Item(TimeStr)
                ' Only the time of day is taken from the stored value. It is placed on SnapDate
                ' through a date-and-time string, which is converted back with the current
                ' culture.
                BeginDate = SnapDate.ToShortDateString & " " & BeginDate.TimeOfDay.ToString
                If TransStatus = TPStatus.ClockIn Then
                    TimeStr = "LunchEnd" & DaystrSTR
                    LunchEnd = rowShift.Item(TimeStr)
                    LunchEnd = SnapDate.ToShortDateString & " " & LunchEnd.TimeOfDay.ToString
                    ' A lunch end earlier than the shift begin belongs to the next day. A shift
                    ' beginning at 22:00 with lunch ending at 02:00 gets its lunch end moved one
                    ' day forward.
                    If DateDiff(DateInterval.Minute, BeginDate, LunchEnd) < 0 Then LunchEnd = DateAdd(DateInterval.Day, 1, LunchEnd)
                    ' The four clock-in windows are tried in a fixed order and the first match
                    ' wins: before begin, before lunch end, after begin, then after lunch end.
                    ' With Begin 08:00 and SnapInBeforeTime 10, a punch at 07:55 lies in 07:50 to
                    ' 08:00 and returns 08:00.
                    If CBool(rowShift.Item("SnapInBeforeEnable")) = True Then
                        ShiftDeft = DateAdd(DateInterval.Minute, -rowShift.Item("SnapInBeforeTime"), BeginDate)
                        If TPDateBetween(ShiftDeft, TDate, BeginDate) Then
                            Snapped = True
                            Return BeginDate
                        End If
                    End If
                    If CBool(rowShift.Item("SnapLunchInBeforeEnable")) = True Then
                        ShiftDeft = DateAdd(DateInterval.Minute, -rowShift.Item("SnapLunchInBeforeTime"), LunchEnd)
                        If TPDateBetween(ShiftDeft, TDate, LunchEnd) Then
                            Snapped = True
                            Return LunchEnd
                        End If
                    End If

                    If CBool(rowShift.Item("SnapInAfterEnable")) = True Then
                        ShiftDeft = DateAdd(DateInterval.Minute, rowShift.Item("SnapInAfterTime"), BeginDate)
                        If TPDateBetween(BeginDate, TDate, ShiftDeft) Then
                            Snapped = True
                            Return BeginDate
                        End If
                    End If

                    If CBool(rowShift.Item("SnapLunchInAfterEnable")) = True Then
                        ShiftDeft = DateAdd(DateInterval.Minute, rowShift.Item("SnapLunchInAfterTime"), LunchEnd)
                        If TPDateBetween(LunchEnd, TDate, ShiftDeft) Then
                            Snapped = True
                            Return LunchEnd
                        End If
                    End If
                End If

                '----------------CLOCK OUT-------------------
                If TransStatus = TPStatus.ClockOut Then
                    ' Clock-out uses lunch begin and shift end, each moved one day forward when it
                    ' falls before the shift begin. The windows are tried in this order: before
                    ' end, before lunch begin, after end, then after lunch begin.
                    TimeStr = "LunchBegin" & DaystrSTR
                    LunchBegin = rowShift.Item(TimeStr)
                    LunchBegin = SnapDate.ToShortDateString & " " & LunchBegin.TimeOfDay.ToString
                    If DateDiff(DateInterval.Minute, BeginDate, LunchBegin) < 0 Then LunchBegin = DateAdd(DateInterval.Day, 1, LunchBegin)
                    TimeStr = "End" & DaystrSTR
                    EndDate = rowShift.Item(TimeStr)
                    EndDate = SnapDate.ToShortDateString & " " & EndDate.TimeOfDay.ToString
                    If DateDiff(DateInterval.Minute, BeginDate, EndDate) < 0 Then EndDate = DateAdd(DateInterval.Day, 1, EndDate)

                    If CBool(rowShift.Item("SnapOutBeforeEnable")) = True Then
                        ShiftDeft = DateAdd(DateInterval.Minute, -rowShift.Item("SnapOutBeforeTime"), EndDate)
                        If TPDateBetween(ShiftDeft, TDate, EndDate) Then
                            Snapped = True
                            Return EndDate
                        End If
                    End If

                    If CBool(rowShift.Item("SnapLunchOutBeforeEnable")) = True Then
                        ShiftDeft = DateAdd(DateInterval.Minute, -rowShift.Item("SnapLunchOutBeforeTime"), LunchBegin)
                        If TPDateBetween(ShiftDeft, TDate, LunchBegin) Then
                            Snapped = True
                            Return LunchBegin
                        End If
                    End If

                    If CBool(rowShift.Item("SnapOutAfterEnable")) = True Then
                        ShiftDeft = DateAdd(DateInterval.Minute, rowShift.Item("SnapOutAfterTime"), EndDate)
                        If TPDateBetween(EndDate, TDate, ShiftDeft) Then
                            Snapped = True
                            Return EndDate
                        End If
                    End If

                    If CBool(rowShift.Item("SnapLunchOutAfterEnable")) = True Then
                        ShiftDeft = DateAdd(DateInterval.Minute, rowShift.Item("SnapLunchOutAfterTime"), LunchBegin)
                        If TPDateBetween(LunchBegin, TDate, ShiftDeft) Then
                            Snapped = True
                            Return LunchBegin
                        End If
                    End If
                End If
            End If

        Next
        ' Reached only when no window matched on either day, or when neither day is enabled.
        Return rval
    End Function

    ''' <summary>
    ''' Classifies a punch against the shift row as on time, early, late or unscheduled, and returns
    ''' the code with the minutes of difference. Like TPResolveSnapTo2, it looks first at the
    ''' punch's own day and then at the previous day.
    ''' </summary>
    Function TPResolveOnTime2(ByVal TransStatus As Integer, ByVal TDate As Date, ByVal rowShift As DataRow) As tpOnTime_Rec

        Dim t As Integer
        Dim BeginDate, LunchEnd, LunchBegin, EndDate As Date
        Dim ratiofull, surr As Date
        Dim weekofday As Integer
        Dim DaystrSTR, Enablestr, TimeStr As String

        ' Starts as on time with 0 minutes. This is also the result when neither status branch
        ' below applies, as for break or on-site statuses.
        TPResolveOnTime2.OnTime_Value = TPOnTime("OnTime")
        TPResolveOnTime2.OnTime_Amount = 0
        Dim h1 As Date
        h1 = TDate
        Dim tempDate = TDate
        weekofday = tempDate.DayOfWeek
        For t = 0 To -1 - 0 Step -1
            Dim SnapDate As Date
            SnapDate = TDate
            SnapDate = DateAdd(DateInterval.Day, t, SnapDate)
            DaystrSTR = SnapDate.DayOfWeek.ToString.Substring(0, 3)
            Enablestr = "Enable" & DaystrSTR
            If CBool(rowShift.Item(Enablestr)) = True Then
                TimeStr = "Begin" & DaystrSTR
                BeginDate = rowShift.Item(TimeStr)
                BeginDate = SnapDate.ToShortDateString & " " & BeginDate.TimeOfDay.ToString

                If TransStatus = TPStatus.ClockIn Then
                    TimeStr = "LunchEnd" & DaystrSTR
                    LunchEnd = rowShift.Item(TimeStr)
                    LunchEnd = SnapDate.ToShortDateString & " " & LunchEnd.TimeOfDay.ToString
                    If DateDiff(DateInterval.Minute, BeginDate, LunchEnd) < 0 Then LunchEnd = DateAdd(DateInterval.Day, 1, LunchEnd)
                    ' Half the minutes from shift begin to lunch end sets the reach of the
                    ' windows. With Begin 08:00 and LunchEnd 12:30, HalfBlock is 135, so the zone
                    ' runs from 05:45 (BLunchIn) to 14:45 (ELunchOut). ELunchIn, the split between
                    ' shift start and lunch return, is 10:15.
                    Dim HalfBlock = CInt(DateDiff(DateInterval.Minute, BeginDate, LunchEnd) / 2)
                    Dim ELunchIn = DateAdd(DateInterval.Minute, HalfBlock, BeginDate)
                    Dim BLunchIn = DateAdd(DateInterval.Minute, -HalfBlock, BeginDate)
                    Dim EInStart = DateAdd(DateInterval.Minute, -rowShift.Item("InEarlyTime"), BeginDate)
                    Dim LInStart = DateAdd(DateInterval.Minute, rowShift.Item("InLateTime"), BeginDate)
                    Dim ELunchOut = DateAdd(DateInterval.Minute, HalfBlock, LunchEnd)
                    Dim ELunchInStart = DateAdd(DateInterval.Minute, -rowShift.Item("LunchInEarlyTime"), LunchEnd)
                    Dim LLunchInStart = DateAdd(DateInterval.Minute, rowShift.Item("LunchInLateTime"), LunchEnd)

                    ' A punch is on time from InEarlyTime minutes before begin up to, but not
                    ' including, InLateTime minutes after it. With both set to 5 and Begin 08:00,
                    ' a punch from 07:55 to 08:04 is on time.
                    If DateDiff(DateInterval.Minute, EInStart, TDate) >= 0 And DateDiff(DateInterval.Minute, TDate, LInStart) > 0 Then
                        TPResolveOnTime2.OnTime_Value = TPOnTime("OnTime")
                        TPResolveOnTime2.OnTime_Amount = 0
                        Exit For
                    ElseIf DateDiff(DateInterval.Minute, ELunchInStart, TDate) >= 0 And DateDiff(DateInterval.Minute, TDate, LLunchInStart) > 0 Then
                        TPResolveOnTime2.OnTime_Value = TPOnTime("OnTime")
                        TPResolveOnTime2.OnTime_Amount = 0
                        Exit For
                    ElseIf DateDiff(DateInterval.Minute, BLunchIn, TDate) >= 0 And DateDiff(DateInterval.Minute, TDate, ELunchOut) > 0 Then
                        If CBool(rowShift.Item("InEarlyEnable")) Then
                            If DateDiff(DateInterval.Minute, BLunchIn, TDate) >= 0 And DateDiff(DateInterval.Minute, TDate, EInStart) > 0 Then
                                TPResolveOnTime2.OnTime_Value = TPOnTime("InEarly")
                                ' Continuing the example, a punch at 07:40 lies between 05:45 and
                                ' 07:55, so it is InEarly with an amount of 20 minutes up to
                                ' 08:00.
                                TPResolveOnTime2.OnTime_Amount = DateDiff(DateInterval.Minute, TDate, BeginDate)
                                Exit For
                            End If
                        End If
                        If CBool(rowShift.Item("LunchInEarlyEnable")) Then
                            If DateDiff(DateInterval.Minute, ELunchIn, TDate) >= 0 And DateDiff(DateInterval.Minute, TDate, ELunchInStart) > 0 Then
                                TPResolveOnTime2.OnTime_Value = TPOnTime("LunchInEarly")
                                TPResolveOnTime2.OnTime_Amount = DateDiff(DateInterval.Minute, TDate, LunchEnd)
                                Exit For
                            End If
                        End If
                        If CBool(rowShift.Item("InLateEnable")) Then
                            If DateDiff(DateInterval.Minute, LInStart, TDate) > 0 And DateDiff(DateInterval.Minute, TDate, ELunchIn) > 0 Then
                                TPResolveOnTime2.OnTime_Value = TPOnTime("InLate")
                                TPResolveOnTime2.OnTime_Amount = DateDiff(DateInterval.Minute, BeginDate, TDate)
                                Exit For
                            End If
                        End If
                        If CBool(rowShift.Item("LunchInLateEnable")) Then
                            If DateDiff(DateInterval.Minute, LLunchInStart, TDate) > 0 And DateDiff(DateInterval.Minute, TDate, ELunchOut) > 0 Then
                                TPResolveOnTime2.OnTime_Value = TPOnTime("LunchInLate")
                                TPResolveOnTime2.OnTime_Amount = DateDiff(DateInterval.Minute, LunchEnd, TDate)
                                Exit For
                            End If
                        End If
                        TPResolveOnTime2.OnTime_Value = TPOnTime("OnTime")
                        TPResolveOnTime2.OnTime_Amount = 0
                        Exit For
                    Else
                        ' Outside the whole zone the punch is unscheduled. There is no Exit For
                        ' here, so the previous day is still tried and may replace this result.
                        TPResolveOnTime2.OnTime_Value = TPOnTime("Unscheduled")
                        TPResolveOnTime2.OnTime_Amount = 0
                    End If

                End If

                If TransStatus = TPStatus.ClockOut Then
                    TimeStr = "LunchBegin" & DaystrSTR
                    LunchBegin = rowShift.Item(TimeStr)
                    LunchBegin = SnapDate.ToShortDateString & " " & LunchBegin.TimeOfDay.ToString
                    If DateDiff(DateInterval.Minute, BeginDate, LunchBegin) < 0 Then LunchBegin = DateAdd(DateInterval.Day, 1, LunchBegin)
                    TimeStr = "End" & DaystrSTR
                    EndDate = rowShift.Item(TimeStr)
                    EndDate = SnapDate.ToShortDateString & " " & EndDate.TimeOfDay.ToString
                    If DateDiff(DateInterval.Minute, BeginDate, EndDate) < 0 Then EndDate = DateAdd(DateInterval.Day, 1, EndDate)

                    ' Clock-out measures the zone from lunch begin to shift end, reusing the same
                    ' variable names for the out windows. With LunchBegin 12:00 and End 17:00,
                    ' HalfBlock is 150, the midpoint ELunchIn is 14:30, and the zone runs from
                    ' 09:30 to 19:30.
                    Dim HalfBlock = CInt(DateDiff(DateInterval.Minute, LunchBegin, EndDate) / 2)
                    Dim ELunchIn = DateAdd(DateInterval.Minute, HalfBlock, LunchBegin)
                    Dim BLunchIn = DateAdd(DateInterval.Minute, -HalfBlock, LunchBegin)
                    Dim EInStart = DateAdd(DateInterval.Minute, -rowShift.Item("OutEarlyTime"), EndDate)
                    Dim LInStart = DateAdd(DateInterval.Minute, rowShift.Item("OutLateTime"), EndDate)
                    Dim ELunchOut = DateAdd(DateInterval.Minute, HalfBlock, EndDate)
                    Dim ELunchInStart = DateAdd(DateInterval.Minute, -rowShift.Item("LunchOutEarlyTime"), LunchBegin)
                    Dim LLunchInStart = DateAdd(DateInterval.Minute, rowShift.Item("LunchOutLateTime"), LunchBegin)

                    If DateDiff(DateInterval.Minute, EInStart, TDate) >= 0 And DateDiff(DateInterval.Minute, TDate, LInStart) > 0 Then
                        TPResolveOnTime2.OnTime_Value = TPOnTime("OnTime")
                        TPResolveOnTime2.OnTime_Amount = 0
                        Exit For
                    ElseIf DateDiff(DateInterval.Minute, ELunchInStart, TDate) >= 0 And DateDiff(DateInterval.Minute, TDate, LLunchInStart) > 0 Then
                        TPResolveOnTime2.OnTime_Value = TPOnTime("OnTime")
                        TPResolveOnTime2.OnTime_Amount = 0
                        Exit For
                    ElseIf DateDiff(DateInterval.Minute, BLunchIn, TDate) >= 0 And DateDiff(DateInterval.Minute, TDate, ELunchOut) > 0 Then
                        If CBool(rowShift.Item("OutEarlyEnable")) Then
                            ' Leaving early counts from the lunch-end midpoint up to OutEarlyTime
                            ' minutes before the end. Earlier punches fall through to the
                            ' lunch-out checks that follow.
                            If DateDiff(DateInterval.Minute, ELunchIn, TDate) >= 0 And DateDiff(DateInterval.Minute, TDate, EInStart) > 0 Then
                                TPResolveOnTime2.OnTime_Value = TPOnTime("OutEarly")
                                TPResolveOnTime2.OnTime_Amount = DateDiff(DateInterval.Minute, TDate, EndDate)
                                Exit For
                            End If
                        End If
                        If CBool(rowShift.Item("LunchOutEarlyEnable")) Then
                            If DateDiff(DateInterval.Minute, BLunchIn, TDate) >= 0 And DateDiff(DateInterval.Minute, TDate, ELunchInStart) > 0 Then
                                TPResolveOnTime2.OnTime_Value = TPOnTime("LunchOutEarly")
                                TPResolveOnTime2.OnTime_Amount = DateDiff(DateInterval.Minute, TDate, LunchBegin)
                                Exit For
                            End If
                        End If
                        If CBool(rowShift.Item("OutLateEnable")) Then
                            If DateDiff(DateInterval.Minute, LInStart, TDate) > 0 And DateDiff(DateInterval.Minute, TDate, ELunchOut) > 0 Then
                                TPResolveOnTime2.OnTime_Value = TPOnTime("OutLate")
                                TPResolveOnTime2.OnTime_Amount = DateDiff(DateInterval.Minute, EndDate, TDate)
                                Exit For
                            End If
                        End If
                        If CBool(rowShift.Item("LunchOutLateEnable")) Then
                            If DateDiff(DateInterval.Minute, LLunchInStart, TDate) > 0 And DateDiff(DateInterval.Minute, TDate, ELunchIn) > 0 Then
                                TPResolveOnTime2.OnTime_Value = TPOnTime("LunchOutLate")
                                TPResolveOnTime2.OnTime_Amount = DateDiff(DateInterval.Minute, LunchBegin, TDate)
                                Exit For
                            End If
                        End If
                        TPResolveOnTime2.OnTime_Value = TPOnTime("OnTime")
                        TPResolveOnTime2.OnTime_Amount = 0
                        Exit For
                    Else
                        TPResolveOnTime2.OnTime_Value = TPOnTime("Unscheduled")
                        TPResolveOnTime2.OnTime_Amount = 0
                    End If
                End If
            Else
                ' When the day examined is not enabled, the result is on time and the loop stops,
                ' so no further day is examined.
                TPResolveOnTime2.OnTime_Value = TPOnTime("OnTime")
                TPResolveOnTime2.OnTime_Amount = 0
                Exit For
            End If
        Next

    End Function

    ''' <summary>
    ''' True when D lies within bDate to eDate, with both ends included. With bDate 07:50 and eDate
    ''' 08:00, a D of 08:00 is inside.
    ''' </summary>
    Function TPDateBetween(ByVal bDate As Date, ByVal D As Date, ByVal eDate As Date) As Boolean
        If DateDiff("n", bDate, D) >= 0 And DateDiff("n", D, eDate) >= 0 Then Return True
        Return False
    End Function

    ''' <summary>
    ''' Builds a Jet 4.0 OLE DB connection string whose Data Source is newdatapath.
    ''' </summary>
    Function TPChangeDatabaseDataSource(ByVal constring As String, ByVal newdatapath As String) As String

        Dim constr As String

        constr = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & newdatapath & ";Persist Security Info=True;Jet OLEDB:Database Password=YOUR_DATABASE_PASSWORD"

        Return constr

    End Function

    ''' <summary>
    ''' Removes every carriage return and line feed anywhere in the text, not only at the ends.
    ''' Nothing compares equal to "" in Visual Basic, so Nothing is returned as Nothing.
    ''' </summary>
    Function Trim_CRLF(strIn As String) As String
        If strIn <> "" Then
            strIn = strIn.Replace(vbLf, "")
            strIn = strIn.Replace(vbCr, "")
        End If
        Return strIn
    End Function

    ''' <summary>
    ''' True when a process of that name (without ".exe") runs on this machine.
    ''' </summary>
    Function IsProcessRunning(ByVal Name As String) As Boolean
        Return Process.GetProcessesByName(Name).Length > 0
    End Function

    ''' <summary>
    ''' Fills tpAppPath from the running program; Root is its folder, without a closing separator.
    ''' </summary>
    Sub TPGetAppPath()
        tpAppPath.Root = Application.StartupPath
        tpAppPath.AppName = Application.ProductName
        tpAppPath.AppVersion = Application.ProductVersion
    End Sub

    Function tpReadFile(ByVal FN As String) As String
        ' Reads the whole file as one string, and a missing or locked file throws to the caller.
        Return IO.File.ReadAllText(FN)
    End Function

    ''' <summary>
    ''' Writes a clock file: each record on its own line. The empty piece that Split leaves after
    ''' the last "+" is not written.
    ''' </summary>
    Function TPWriteFile(ByVal FN As String, ByVal Records() As String) As Boolean
        Dim S As New Text.StringBuilder
        For Each R As String In Records
            If R <> "" Then S.Append(R & vbCrLf)
        Next
        ' The file is replaced, not appended to. Errors from WriteAllText are not caught, so a
        ' True result only means the write completed.
        IO.File.WriteAllText(FN, S.ToString)
        Return True
    End Function

    Function TPTrimNull(ByVal S As String) As String
        ' Cuts the text at the first null character, which ends a string that a Windows API writes
        ' into a blank-filled buffer. Text with no null is returned whole.
        Dim I As Integer = S.IndexOf(Chr(0))
        If I >= 0 Then Return S.Substring(0, I)
        Return S
    End Function

    Function isRemoveableDrive(ByVal D As String) As Boolean
        ' DriveInfo throws for a name it cannot read as a drive. RAM disks are treated the same as
        ' removable drives.
        Dim T As IO.DriveType = New IO.DriveInfo(D).DriveType
        Return T = IO.DriveType.Removable OrElse T = IO.DriveType.Ram
    End Function

    ''' <summary>
    ''' Returns the root of the first removable drive, other than A or B, that holds the V4520 marker
    ''' file, or "" when there is none. The root ends with a separator (Mono gives "/media/x").
    ''' </summary>
    Function tpGetUSBDrive() As String
        For Each R As String In IO.Directory.GetLogicalDrives()
            ' Trailing separators are stripped and exactly one is added back, so "E:\" stays "E:\"
            ' and a root without one gains it. The A and B drives are skipped, and an error on any
            ' drive, such as one not ready, moves on to the next.
            Dim D As String = R.TrimEnd("\"c, "/"c) & IO.Path.DirectorySeparatorChar
            Try
                If D <> "A:\" And D <> "B:\" AndAlso isRemoveableDrive(D) AndAlso IO.File.Exists(D & "V4520") Then Return D
            Catch
            End Try
        Next
        Return ""
    End Function

    ''' <summary>
    ''' Writes a command for the service: file "Command" &amp; SN &amp; ".txt" in the command folder, one
    ''' line of tab-separated fields, the action first (read by tpService's fswCommand_Changed).
    ''' </summary>
    Function tpWriteNetCommandFile(ByVal SN As String, ByVal Command As String) As Boolean
        Try
            ' Any earlier command file for the same SN is overwritten. A missing folder, or any
            ' other write failure, returns False.
            IO.File.WriteAllText(IO.Path.Combine(tpSysInfo.NetCommandPath, "Command" & SN & ".txt"), Command & vbCrLf)
            Return True
        Catch
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Deletes the service's answer file for SN, so that only a new answer is read.
    ''' </summary>
    Sub tpDeleteResponseFile(ByVal SN As String)
        ' The answer file name puts SN first, so SN "12" gives "12Response.txt", while the command
        ' file name puts it last.
        Dim F As String = IO.Path.Combine(tpSysInfo.NetResponsePath, SN & "Response.txt")
        If IO.File.Exists(F) Then IO.File.Delete(F)
    End Sub

    ''' <summary>
    ''' Writes a dotted address with its numbers as plain decimals ("192.168.000.010" gives
    ''' "192.168.0.10"); any other text is returned trimmed.
    ''' </summary>
    Function FormatIPAddress(ByVal IP As String) As String
        ' Text without exactly four dot-separated parts, or with a part that is not numeric, is
        ' returned trimmed and otherwise unchanged.
        Dim P() As String = IP.Trim.Split("."c)
        If P.Length <> 4 Then Return IP.Trim
        For I As Integer = 0 To 3
            If Not IsNumeric(P(I)) Then Return IP.Trim
            P(I) = CInt(P(I)).ToString
        Next
        Return String.Join(".", P)
    End Function

    ''' <summary>
    ''' Formats IP in place and tells whether it is a valid IPv4 address.
    ''' </summary>
    Function tpFormatIP(ByRef IP As String) As Boolean
        If IP Is Nothing Then Return False
        IP = FormatIPAddress(IP)
        Dim A As Net.IPAddress = Nothing
        ' IPAddress.TryParse on its own also accepts shorter forms such as "10.1", so requiring
        ' four parts keeps only full dotted addresses. A part above 255 fails TryParse.
        Return IP.Split("."c).Length = 4 AndAlso Net.IPAddress.TryParse(IP, A)
    End Function

    ''' <summary>
    ''' The password of a cloud location, from the DWP file that DiaNewLocation writes; "" when it has
    ''' none (the file holds "!!!!") or the file is missing.
    ''' </summary>
    Function tpGetLocationPassword(ByVal Location As String) As String
        ' When tpReadSecureFile returns Nothing the result is "". Otherwise only the trimmed first
        ' line is used.
        Dim S() As String = tpReadSecureFile(IO.Path.Combine(tpCloudPath.Root, "SETUP", "LOCATIONS", Location, "DWP"))
        If S Is Nothing OrElse S(0).Trim = "!!!!" Then Return ""
        Return S(0).Trim
    End Function

    ''' <summary>
    ''' Fills tpRecords with the clock file records that set the name (24) and password (27).
    ''' </summary>
    Sub tpCreateChangeSettingsFile(ByVal Name As String, ByVal Password As String)
        ' Each record is a two-digit code, a colon and a value padded to 29 characters, ended by
        ' "+". Longer values are kept whole. Name and Password must not contain "+", because the
        ' records are cut apart on it.
        Dim Data As String = "24:" & Name.PadRight(29, " "c) & "+"
        Data &= "27:" & Password.PadRight(29, " "c) & "+"
        Data &= "99:" & "Y".PadRight(29, " "c) & "+"
        ' Split leaves an empty last element after the final "+", and TPWriteFile skips it when
        ' the records are written.
        tpRecords = Data.Split("+"c)
    End Sub

    ''' <summary>
    ''' One employee line of a clock's setup file: ID enabled (1/0), user ID, iButton (16 digits) and
    ''' the quoted name, as tpService sends users to the clock and tpReadBririniaSetupFile reads them back.
    ''' </summary>
    Function tpEmployeeSetupLine(ByVal IDEnable As Boolean, ByVal UID As Integer, ByVal IB As String, ByVal Name As String) As String
        ' An iButton that is missing or not exactly 16 characters is written as sixteen zeros. The
        ' user ID is padded to four digits and the name to 20 characters, but longer values are
        ' not cut, so the line grows. For example, (True, 7, Nothing, "Crew") gives
        ' 1,0007,0000000000000000,"Crew" followed by 16 spaces inside the quotes.
        If IB Is Nothing OrElse IB.Length <> 16 Then IB = "0000000000000000"
        Return If(IDEnable, "1", "0") & "," & UID.ToString.PadLeft(4, "0"c) & "," & IB & "," & Chr(34) & Name.PadRight(20, " "c) & Chr(34) & vbCrLf
    End Function

    ''' <summary>
    ''' Writes the active profiles of the database as a clock's employee setup file.
    ''' </summary>
    Sub tpWriteEmployeeSetupFile(ByVal FN As String)
        Dim dt As New alvovexData
        Dim ta As New alvovexDataTableAdapters.tblProfileTableAdapter
        Dim S As New Text.StringBuilder
        Dim IB As String
        ' Only the profiles returned by FillByActiveProfiles are written, in the order that query
        ' returns them.
        ta.FillByActiveProfiles(dt.tblProfile)
        For Each R As DataRow In dt.tblProfile.Rows
            IB = If(IsDBNull(R.Item("iButton")), "", CStr(R.Item("iButton")))
            ' A 12-character iButton is widened. An all-zero value gets four more zeros; otherwise
            ' iButtonCS goes in front and iButtonFamily behind. If the result is not 16
            ' characters, tpEmployeeSetupLine writes zeros instead, and a null iButton becomes ""
            ' and so zeros as well.
            If IB.Length = 12 Then
                If IB = "000000000000" Then IB &= "0000" Else IB = R.Item("iButtonCS") & IB & R.Item("iButtonFamily")
            End If
            S.Append(tpEmployeeSetupLine(CBool(R.Item("IDEnable")), CInt(R.Item("UserID")), IB, CStr(R.Item("NameDisplay"))))
        Next
        IO.File.WriteAllText(FN, S.ToString)
    End Sub

    ''' <summary>
    ''' Writes the users of the cloud folder (one UserID.csv each) as a clock's employee setup file.
    ''' </summary>
    Sub tpWriteEmployeeSetupFileFromCloud(ByVal FN As String)
        Dim S As New Text.StringBuilder
        Dim User As New tpRemoteUser_Rec
        ' Each CSV file name, without its extension, is taken as a user ID, and files whose record
        ' cannot be read are skipped. The same record variable is reused for every file.
        For Each F As String In IO.Directory.GetFiles(tpCloudPath.Root, "*.CSV")
            If tpGetUserCloudRecordByUserID(IO.Path.GetFileNameWithoutExtension(F), User) Then
                S.Append(tpEmployeeSetupLine(User.IDEnable, User.UserID, User.iButton, User.DisplayName))
            End If
        Next
        ' The setup file is replaced in full, even when no user was found.
        IO.File.WriteAllText(FN, S.ToString)
    End Sub

    ''' <summary>
    ''' Reads the Profiles file that an XBlue phone leaves in its cloud folder (Status,ID,"Name",...):
    ''' each profile that is on the phone but not in the database is offered for adding, as the
    ''' Android import does; then the file is archived under the data root's Phone folder.
    ''' </summary>
    Sub tpUpdateLocalProfilesFromCloud(ByVal F As String, ByVal idx As Integer)
        Dim TA As New alvovexDataTableAdapters.tblProfileTableAdapter
        Dim x() As String
        ' Quoted fields may hold commas. Rows with fewer than three fields, or whose second field
        ' is not numeric (such as a header), are passed over.
        Using R As New FileIO.TextFieldParser(F)
            R.Delimiters = New String() {","}
            R.HasFieldsEnclosedInQuotes = True
            While Not R.EndOfData
                x = R.ReadFields()
                If x.Length > 2 AndAlso IsNumeric(x(1)) Then
                    ' A profile is offered only when no database row has that user ID. The prompt
                    ' pads the ID to four digits.
                    If TA.GetByUserID(CInt(x(1))).Rows.Count = 0 Then
                        If MsgBox("The profile: " & vbCrLf & vbCrLf & "Profile Name: " & x(2) & vbCrLf & "User ID:  " & x(1).PadLeft(4, "0"c) & vbCrLf & vbCrLf & _
                                  "is set up in the phone but not in ZalvaRex Central." & vbCrLf & vbCrLf & _
                                  "Do you want to add this profile to ZalvaRex Central?", MsgBoxStyle.Question + MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                            ' The ID and name are placed in the module-level UserID and
                            ' NameDisplay before FrmProfile opens. The dialog is modal, so each
                            ' offered profile is handled before the next row is read.
                            UserID = x(1)
                            NameDisplay = x(2)
                            Dim FProfile As New FrmProfile
                            FProfile.ShowDialog()
                        End If
                    End If
                End If
            End While
        End Using
        ' Runs after the Using block has closed the reader, so the file is no longer open when it
        ' is archived. Root is joined without a separator, so it must end with one: "X:\TP\" gives
        ' "X:\TP\Phone".
        ArchiveFile(F, TPDataPath.Root + "Phone")
    End Sub

    ''' <summary>
    ''' XBlue Android punch file: read by the main window's Android reader.
    ''' </summary>
    Function tpReadaXPhoneDataFile(ByVal F As String, ByVal idx As Integer) As Boolean
        ' My.Forms returns the default FrmMain instance, creating it when none exists, so the
        ' reader always runs on that instance.
        Return My.Forms.FrmMain.tpReadaPhoneDataFile(F, idx)
    End Function

    ''' <summary>
    ''' XBlue iPhone punch file: read by the main window's iPhone reader, which takes the XBlue
    ''' lines with their extra field.
    ''' </summary>
    Function tpReadiXPhoneDataFile(ByVal F As String, ByVal idx As Integer) As Boolean
        Return My.Forms.FrmMain.tpReadiPhoneDataFile(F, idx)
    End Function

    ''' <summary>
    ''' An Extreme clock date "yyMMddHHmm" as "20yy-MM-dd HH:mm"; other text is returned as it is.
    ''' </summary>
    Function tpConvertExtremeStrtoDate(ByVal S As String) As String
        ' Text that is Nothing, shorter than 10 characters, or not numeric in its first 10
        ' characters is returned as it came. Characters after the tenth are dropped from a
        ' converted result.
        If S Is Nothing OrElse S.Length < 10 OrElse Not IsNumeric(S.Substring(0, 10)) Then Return S
        ' The five two-digit pairs are read as year, month, day, hour and minute, and the century
        ' is always 20.
        Return "20" & S.Substring(0, 2) & "-" & S.Substring(2, 2) & "-" & S.Substring(4, 2) & " " & S.Substring(6, 2) & ":" & S.Substring(8, 2)
    End Function
End Module
