''' <summary>
''' Form that opens external pages about a smartphone app and lets the user turn on the cloud
''' connection. Enabling runs two dialogs in order, a message dialog and then a path-locating dialog
''' rooted at the cloud path root. The enabled state is saved only if both return OK, and then in
''' three places: the system table, the in-memory system info and the management cloud setting.
''' </summary>
Public Class WizSmartPhoneInfo


    Private Sub lliPhoneLearnMore_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lliPhoneLearnMore.LinkClicked
        System.Diagnostics.Process.Start("http://www.zalvarex.com/Smartphone/iPhone-Sales.htm")
    End Sub

    Private Sub lliPhonePurchase_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lliPhonePurchase.LinkClicked
        System.Diagnostics.Process.Start("https://itunes.apple.com/us/app/zalvarex/id502324940?ls=1&mt=8")
    End Sub

    Private Sub btnCloudConnection_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCloudConnection.Click
        Dim Cloud As New WizCloudMessage

        Cloud.ShowDialog()
        If Cloud.DialogResult = Windows.Forms.DialogResult.OK Then
            Dim frm As New DiaCloudPathLocate(tpClockMod.tpCloudPath.Root)
            frm.ShowDialog()

            ' Cancelling either dialog leaves all three settings unchanged.
            If frm.DialogResult = Windows.Forms.DialogResult.OK Then
                Dim tblSys As New alvovexDataTableAdapters.tblSystemTableAdapter

                tblSys.SetEnableCloudConnection(True)
                tpClockMod.tpSysInfo.CloudConnection = True
                tpCloudWizardMod.tpSetManagmentCloudEnabled(True)
            End If
        End If
    End Sub

    Private Sub WizSmartPhoneInfo_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' The button is hidden once the cloud connection is on, so enabling cannot be started
        ' twice.
        If tpClockMod.tpSysInfo.CloudConnection Then
            btnCloudConnection.Visible = False
        Else
            btnCloudConnection.Visible = True
        End If
    End Sub
End Class
