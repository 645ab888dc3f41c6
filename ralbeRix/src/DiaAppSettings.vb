''' <summary>
''' Shows the stored settings for the current clock station's phone as read-only controls. On load,
''' unless the system runs remotely, it fetches the phone's row by station index. It then copies
''' that row's fields into labels, check boxes and an icon, showing minute limits as decimal hours.
''' </summary>
Public Class DiaAppSettings
    Private Sub btnClose_Click(sender As System.Object, e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

    Private Sub DiaAppSettings_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Dim tbl As DataTable
        Dim row As DataRow
        Dim hours As Double
        Dim fullHours As Double
        Dim idx As Integer

        ' When running remotely nothing is loaded, so every control keeps its designer value.
        If Not tpSysInfo.Remote Then

            ' The station index is read from the ClockStns entry at ClkIndex, so both must be set
            ' before the dialog opens.
            idx = CInt(ClockStns(ClkIndex).idx)
            tbl = taPhone.GetDataByIdx(idx)
            ' Only the first returned row is used; with no rows the controls stay unchanged.
            If tbl.Rows.Count > 0 Then
                row = tbl.Rows.Item(0)


                ' phone type
                If row.Item("Type") = "XBlue Android" Then
                    pic1.Image = My.Resources.Phone_Cloud_Blue_Icon
                Else
                    pic1.Image = My.Resources.iPhone_Cloud_Icon
                End If

                ' Name
                lblName.Text = row.Item("LogicalName")

                'Phone Number
                lblPhoneNumber.Text = row.Item("PhoneNumber")

                ' Pay Period
                cboxEnablePayPeriod.Checked = (row.Item("EnablePayPeriod"))
                lblPayPeriodDefinition.Text = row.Item("PayPeriodDef")

                ' First and Second Days
                lblFirstDay.Text = row.Item("FirstDay")
                lblSecondDay.Text = row.Item("SecondDay")

                ' Week Definition
                lblWeekDefinition.Text = row.Item("WeekDef")

                ' Overtime
                cboxEnableOT.Checked = (row.Item("EnableOT"))

                ' Weekly Overtime
                cboxEnableWeeklyOT.Checked = (row.Item("EnableWeeklyOT"))
                hours = row.Item("WeeklyHours") ' hours in minutes
                ' Whole hours plus leftover minutes over 60 give decimal hours: 450 minutes gives
                ' 7 + 30/60 = 7.50.
                fullHours = ((hours \ 60) + ((hours - (hours \ 60) * 60) / 60))
                lblWeeklyHours.Text = Format(fullHours, "0.00")

                ' Daily Overtime
                cboxEnableDailyOT.Checked = (row.Item("EnableDailyOT"))
                hours = row.Item("DailyHours") ' hours in minutes
                ' Same conversion as the weekly limit, so 480 minutes shows 8.00.
                fullHours = ((hours \ 60) + ((hours - (hours \ 60) * 60) / 60))
                lblDailyHours.Text = Format(fullHours, "0.00")

                ' Rounding
                cboxEnableRounding.Checked = (row.Item("EnableRounding"))
                lblRoundingMinutes.Text = row.Item("RoundingMinutes")
                row = Nothing
            End If
        End If

    End Sub

End Class
