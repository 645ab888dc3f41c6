''' <summary>
''' Renames the selected Extreme clock (ClockStns(ClkIndex)): OK stores the name there and hands
''' the name file to DiaExtremeUSBTransferSteps (tpFileName, tpRecords, tpExtremeNameSetting_F),
''' which writes it to the USB drive and saves the name in the database or the cloud.
''' </summary>
Public Class DiaExtremeSetName

    Private Sub DiaExtremeSetName_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        TxtStationName.Text = ClockStns(ClkIndex).Name
    End Sub

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        If TxtStationName.Text.Trim = "" Then
            MsgBox("Invalid Clock Name.", MsgBoxStyle.Information)
            Exit Sub
        End If

        ClockStns(ClkIndex).Name = TxtStationName.Text.Trim
        ' Records as the Extreme wizard writes them: a two-digit tag, a colon and a field of 17
        ' characters, each followed by "+".
        Dim recordText As String = "24:" & ClockStns(ClkIndex).Name.PadRight(17, " "c) & "+"
        recordText &= "99:Y                +"
        tpRecords = recordText.Split("+"c)
        If ClockStns(ClkIndex).Number.Contains("2835-") Then
            tpFileName = "X" & ClockStns(ClkIndex).Number.Substring(5, 5) & "00.XBI"
        Else
            tpFileName = "X" & ClockStns(ClkIndex).Number.Substring(5, 5) & "00.TPI"
        End If
        tpExtremeNameSetting_F = True

        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

End Class
