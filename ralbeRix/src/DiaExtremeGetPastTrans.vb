Public Class DiaExtremeGetPastTrans

#Region "Defines"
    Private Declare Unicode Function RegisterWindowMessage Lib "user32.dll" Alias "RegisterWindowMessageW" (ByVal lpString As String) As UInt32
#End Region

#Region "Global Variables"
    Private g_QueryCanceLAutoPlay As UInt32 = 0
#End Region

#Region "Windows Procedure"
    ''' <summary>
    ''' WndProc() Get the windows messages
    ''' </summary>
    ''' <remarks></remarks>
    Protected Overrides Sub WndProc(ByRef m As System.Windows.Forms.Message)
        If m.Msg = g_QueryCanceLAutoPlay Then
            ' Answer the autoplay request so that its dialog stays closed.
            m.Result = CType(1, IntPtr)
            Return
        End If
        MyBase.WndProc(m)
    End Sub
#End Region

#Region "On Button Click"
    ''' <summary>
    ''' BtnSubtractFromTail_Click - when the btnGetTrans is clicked, for the TLV-2835
    ''' send the count as a decimal number, for other clocks set the records accordingly for Extreme
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub BtnSubtractFromTail_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGetTrans.Click
        tpBririniaWizardMod.tpExtremeGetPastSetting_F = True

        If (tpClockMod.ClockStns(tpClockMod.ClkIndex).Number.Contains("2835-")) Then

            ' The TLV-2835 takes the plain decimal count instead. For example, 100 is sent as
            ' "0100".
            Dim TempHex As String = NUDSubtractFromTail.Value.ToString.PadLeft(4, "0"c)
            Dim tpStr As String = "07:" + TempHex + "+"
            tpStr = tpStr + "99:Y                +"

            ' The trailing "+" leaves an empty last element, so three records result.
            tpBririniaWizardMod.tpRecords = tpStr.Split("+"c)
            ' Number must be at least ten characters long. Characters six to ten form the file
            ' name.
            tpBririniaWizardMod.tpFileName = "X" + tpClockMod.ClockStns(tpClockMod.ClkIndex).Number.Substring(5, 5) + "00.XBI"
        Else

            ' The count is multiplied by 11 and sent as hex, padded to five digits. For example,
            ' 100 becomes 1100, which is 44C, sent as "0044C". Larger products are capped at
            ' FFFFF so the field keeps its five digits.
            Dim TempHex As String = Hex(Math.Min(NUDSubtractFromTail.Value * 11, CDec(&HFFFFF))).PadLeft(5, "0"c)
            Dim tpStr As String = "07:" + TempHex + "            +"

            tpStr = tpStr + "99:Y                +"

            tpBririniaWizardMod.tpRecords = tpStr.Split("+"c)
            tpBririniaWizardMod.tpFileName = "X" + tpClockMod.ClockStns(tpClockMod.ClkIndex).Number.Substring(5, 5) + "00.TPI"
        End If
    End Sub

#End Region

#Region "On Load Form"
    ''' <summary>
    ''' DiaGetPastExtremeTrans_Load - Initialing process when loading the form
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub DiaGetPastExtremeTrans_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Listen for the message to make the autoplay dialog close itself.
        Try
            g_QueryCanceLAutoPlay = RegisterWindowMessage("QueryCancelAutoPlay")
        Catch ex As TypeLoadException
            ' No user32.dll here (DllNotFound or EntryPointNotFound): no message is registered, the id stays 0.
        End Try
        ' This flag is set True only by the Next button, so Cancel leaves it False.
        tpBririniaWizardMod.tpExtremeGetPastSetting_F = False

    End Sub
#End Region

End Class
