' Lets the user set a clock station's date and time, either to now or to a picked date and time,
' and turns that choice into records and a file name held in shared variables. The save handler
' picks one of two record formats from the station number, fills tpRecords and tpFileName, then
' raises tpExtremeDateTimeSetting_F. While the form is open it also cancels AutoPlay: Load
' registers the message id, and WndProc answers that message with 1.
Imports System.Drawing.Image
Partial Public Class DiaExtremeSetDateAndTime
    ' Avoiding AutoPlay feature of CD/DVD
    Private g_QueryCanceLAutoPlay As UInt32 = 0

#Region "Register QueryCancelAutoPlay message and WndProc override"
    Private Declare Unicode Function RegisterWindowMessage _
    Lib "user32.dll" _
    Alias "RegisterWindowMessageW" _
    (ByVal lpString As String) As UInt32
    Protected Overrides Sub WndProc(ByRef m As System.Windows.Forms.Message)
        If m.Msg = g_QueryCanceLAutoPlay Then
            m.Result = New IntPtr(1) ' Cancel AutoPlay
        Else
            MyBase.WndProc(m)
        End If
    End Sub
#End Region

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        Dim tmp As Date
        Dim tmp1 As String
        Dim recordText As String
        ' Numbers containing "2835-" get dash-separated dates with seconds and an .XBI name; all
        ' others get a yyMMddHHmm stamp and a .TPI name.
        If ClockStns(ClkIndex).Number.Contains("2835-") Then
            If RBCurrentDateTime.Checked Then  ' Set to current time
                tmp = tpAdjustforDayLightSavings(Format(Now, "yyyy/MM/dd HH:mm:ss"), -1)
                tmp1 = Format(tmp, "yyyy-MM-dd HH:mm:ss")
            Else
                tmp = tpAdjustforDayLightSavings(Format(DTPDate.Value, "yyyy/MM/dd") & " " & Format(DTPTime.Value, "HH:mm"), -1)
                tmp1 = Format(tmp, "yyyy-MM-dd HH:mm:ss")
            End If
            recordText = "03:" & tmp1 & "+"
            recordText &= "99:Y+"
            ' The trailing + makes Split return three items, the last one empty.
            tpRecords = recordText.Split("+"c)
            ' Characters 5 to 9 of the number form the name, so "2835-12345" gives "X1234500.XBI";
            ' a number shorter than 10 characters throws.
            tpFileName = "X" & ClockStns(ClkIndex).Number.Substring(5, 5) & "00.XBI"
        Else
            If RBCurrentDateTime.Checked Then  ' Set to current time
                tmp = tpAdjustforDayLightSavings(Format(Now, "yyyy/MM/dd HH:mm"), -1)
                tmp1 = Format(tmp, "yyMMddHHmm")
            Else
                tmp = tpAdjustforDayLightSavings(Format(DTPDate.Value, "yyyy/MM/dd") & " " & Format(DTPTime.Value, "HH:mm"), -1)
                tmp1 = Format(tmp, "yyMMddHHmm")
            End If
            recordText = "03:" & tmp1.PadRight(17) & "+"
            ' Y plus 16 spaces fills the same 17-character width as the padded date field above.
            recordText &= "99:Y                +"
            tpRecords = recordText.Split("+"c)
            tpFileName = "X" & ClockStns(ClkIndex).Number.Substring(5, 5) & "00.TPI"
        End If

        tpExtremeDateTimeSetting_F = True
    End Sub
    Private Sub DiaSetDateAndTime_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        LblNow.Text = Now.ToString("MMM d, yyyy  H:mm:ss")
        ' Avoiding AutoPlay feature of CD/DVD
        Try
            g_QueryCanceLAutoPlay = RegisterWindowMessage("QueryCancelAutoPlay")
        Catch ex As TypeLoadException
            ' No user32.dll here (DllNotFound or EntryPointNotFound): no message is registered, the id stays 0.
        End Try

        If ClockStns(ClkIndex).Number.Contains("2835-") Then
            ' Use new icon
            picIcon.Image = My.Resources.Extreme_Blue_Icon
        End If
    End Sub

    Private Sub TimerCurrent_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimerCurrent.Tick
        LblNow.Text = Now.ToString("MMM d, yyyy  H:mm:ss")
    End Sub
End Class
