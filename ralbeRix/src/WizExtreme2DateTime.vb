''' <summary>
''' Records a reset date and time chosen on a form, either a literal "Now" marker or the two
''' pickers' values, into tpNewXStn.ResetDate. It closes with Yes after storing, No from BtnPrev, or
''' Cancel, none of which store anything, while load and each timer tick refresh a clock label.
''' </summary>
Public Class WizExtreme2DateTime

    Private Sub BtnNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnNext.Click

        If RBCurrentDateTime.Checked = True Then       'Sets a marker that reset to current date and time
            tpNewXStn.ResetDate = "Now"
        Else
            ' Short date and short time are joined with one space, so their form follows the
            ' current culture.
            tpNewXStn.ResetDate = DTPDate.Value.ToShortDateString & " " & DTPTime.Value.ToShortTimeString
        End If
        DialogResult = Windows.Forms.DialogResult.Yes
        Me.Close()

    End Sub
    Private Sub BtnPrev_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnPrev.Click
        DialogResult = Windows.Forms.DialogResult.No
        Me.Close()

    End Sub
    Private Sub BtnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnCancel.Click
        DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()

    End Sub
    Private Sub WizTwo_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Setting the label here shows the time before the timer's first tick.
        LblNow.Text = Format(Now, "MMM d, yyyy H:mm:ss")
        If tpExtremeBlueWiz_F = True Then
            picIcon.Image = My.Resources.Extreme_Cloud_Blue_Icon
        End If
    End Sub

    Private Sub TimerCurrent_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimerCurrent.Tick
        LblNow.Text = Format(Now, "MMM d, yyyy H:mm:ss")

    End Sub
End Class
