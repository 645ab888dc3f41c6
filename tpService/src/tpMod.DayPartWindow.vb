' Adds to a running total the minutes that a pair of consecutive punches (a previous row and a
' current row) spends in each enabled day-part window for one day suffix. ProcessDayPart reads
' window 1 and window 2 from rowDayPart columns named by a prefix plus DayStr. For each window it
' tries four checks in turn and adds the amount from the first one that returns True.
' isINandOUTwithinDayPart is one of those checks: it covers an IN followed by an OUT that both lie
' inside the window.
Imports System.Math
Imports System.Data.SqlClient
Imports System.IO.File
Imports System.ServiceProcess
Partial Module tpMod
    Sub ProcessDayPart(ByVal DayStr As String, ByRef DPTtl As Integer, ByVal rowPrev As Object, ByVal rowCur As Object, ByVal rowDayPart As Object)
        ' The checks run in order, so a pair counted by an earlier check is never counted again by
        ' a later check for the same window.
        If rowDayPart("Enable1" & DayStr) Then
            Dim tAmount As Integer
            If isDayPartBetweenINandOut(rowPrev("Status"), rowPrev("CalcAsTransDate"), rowCur("Status"), rowCur("CalcAsTransDate"), rowDayPart("Start1" & DayStr), rowDayPart("End1" & DayStr), tAmount, rowDayPart) Then
                DPTtl += tAmount
            Else
                If isINandOUTwithinDayPart(rowPrev("Status"), rowPrev("CalcAsTransDate"), rowCur("Status"), rowCur("CalcAsTransDate"), rowDayPart("Start1" & DayStr), rowDayPart("End1" & DayStr), tAmount) Then
                    DPTtl += tAmount
                Else
                    If isBetweenTime(rowCur("Status"), rowCur("CalcAsTransDate"), rowDayPart("Start1" & DayStr), rowDayPart("End1" & DayStr), tAmount) Then
                        DPTtl += tAmount
                    Else
                        If isBetweenTime(rowPrev("Status"), rowPrev("CalcAsTransDate"), rowDayPart("Start1" & DayStr), rowDayPart("End1" & DayStr), tAmount) Then
                            DPTtl += tAmount
                        End If
                    End If
                End If
            End If
        End If
        ' The second window is evaluated on its own, so a pair that overlaps both windows adds to
        ' DPTtl twice.
        If rowDayPart("Enable2" & DayStr) Then
            Dim tAmount As Integer
            If isDayPartBetweenINandOut(rowPrev("Status"), rowPrev("CalcAsTransDate"), rowCur("Status"), rowCur("CalcAsTransDate"), rowDayPart("Start2" & DayStr), rowDayPart("End2" & DayStr), tAmount, rowDayPart) Then
                DPTtl += tAmount
            Else
                If isINandOUTwithinDayPart(rowPrev("Status"), rowPrev("CalcAsTransDate"), rowCur("Status"), rowCur("CalcAsTransDate"), rowDayPart("Start2" & DayStr), rowDayPart("End2" & DayStr), tAmount) Then
                    DPTtl += tAmount
                Else
                    If isBetweenTime(rowCur("Status"), rowCur("CalcAsTransDate"), rowDayPart("Start2" & DayStr), rowDayPart("End2" & DayStr), tAmount) Then
                        DPTtl += tAmount
                    Else
                        If isBetweenTime(rowPrev("Status"), rowPrev("CalcAsTransDate"), rowDayPart("Start2" & DayStr), rowDayPart("End2" & DayStr), tAmount) Then
                            DPTtl += tAmount
                        End If
                    End If
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' Returns True and sets TAmount to OUT minus IN in minutes only when status 1 is followed by
    ''' status 0 and both times fall within BTime to ETime. Otherwise TAmount is left unchanged.
    ''' </summary>
    Function isINandOUTwithinDayPart(ByVal PreStatus As Integer, ByVal PreDate As Date, ByVal CurStatus As Integer, ByVal CurDate As Date, ByVal BTime As Date, ByVal ETime As Date, ByRef TAmount As Integer) As Boolean
        isINandOUTwithinDayPart = False
        Dim PreDateStr As String = PreDate.ToString("MM/dd/yyyy")
        Dim CurDateStr As String = CurDate.ToString("MM/dd/yyyy")
        If (PreStatus = 1 And CurStatus = 0) Then 'Check IN and OUT
            If PreDateStr = CurDateStr Then 'Check IN and OUT on Same day
                ' Formatting to HH:mm and assigning the result back keeps only the time of day, so
                ' all four values compare on one shared date.
                CurDate = Format(CurDate, "HH:mm")
                PreDate = Format(PreDate, "HH:mm")
                BTime = Format(BTime, "HH:mm")
                ETime = Format(ETime, "HH:mm")
                ' An end of 00:00 means midnight at the close of the window, so it is moved one
                ' day later to sort after every other time.
                If ETime = "00:00" Then
                    ETime = DateAdd(DateInterval.Day, 1, ETime)
                End If
                ' Example: IN 09:15, OUT 11:45 and a window of 09:00 to 12:00 give differences of
                ' -15 and 15, so TAmount is 150.
                If DateDiff(DateInterval.Minute, PreDate, BTime) <= 0 And DateDiff(DateInterval.Minute, CurDate, ETime) >= 0 Then
                    TAmount = DateDiff(DateInterval.Minute, PreDate, CurDate)
                    Return True
                End If
            ElseIf CurDate.ToString("HH:mm") = "00:00" Then ' Check if DayCross if time=00:00 DayCross
                Dim PreDate2 As Date = PreDate.Date
                Dim CurDate2 As Date = CurDate.Date
                If DateDiff(DateInterval.Day, PreDate2, CurDate2) = 1 Then
                    PreDate = Format(PreDate, "HH:mm")
                    CurDate = Format(CurDate, "HH:mm")
                    ' Example: IN 22:30, OUT 00:00 the next day and a window of 22:00 to 00:00.
                    ' Both ends move to the following day, the differences are -30 and 0, and
                    ' TAmount is 90.
                    CurDate = DateAdd(DateInterval.Day, 1, CurDate)
                    BTime = Format(BTime, "HH:mm")
                    ETime = Format(ETime, "HH:mm")
                    If ETime = "00:00" Then
                        ETime = DateAdd(DateInterval.Day, 1, ETime)
                    End If
                    If DateDiff(DateInterval.Minute, PreDate, BTime) <= 0 And DateDiff(DateInterval.Minute, CurDate, ETime) >= 0 Then
                        TAmount = DateDiff(DateInterval.Minute, PreDate, CurDate)
                        Return True
                    End If
                End If
            End If
        End If
    End Function
End Module
