Public Class DiaBririniaGetPastTrans

    Private Sub btnGetTrans_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnOK.Click

        ' Zero-padded to five digits, so 100 becomes "00100". Each record is its code plus this
        ' value padded to 29 characters, ending in "+".
        Dim tpItem As String = nudNoTrans.Value.ToString.PadLeft(5, Chr(48))

        'Code is "47:"
        'Name is "Number of Transactions"
        'Max = "99999"

        Dim tpText As String = "47:" & tpItem.PadRight(29, Chr(32)) & "+"

        'Code is "99:"
        'Name is "Delete Used PreSet Records"
        'Max = "Y or N"

        tpItem = "Y"
        tpText &= "99:" & tpItem.PadRight(29, Chr(32)) & "+"

        'Fill the array
        tpRecords = tpText.Split("+")

        'Set filename here
        tpFileName = "V" & ClockStns(ClkIndex).Number.Replace("4520-", "") & ".TPI"

        tpBririniaGetPastSetting_F = True

    End Sub
End Class
