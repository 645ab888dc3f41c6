''' <summary>
''' Intro step of a setup wizard: on load it writes default settings into BririniaNew, and on OK it
''' records whether the network option was chosen.
''' </summary>
Public Class WizBririnia1Intro
    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        ' Setting DialogResult lets a caller that used ShowDialog see Cancel, and
        ' BririniaNew.EthernetEnabled is left as it was.
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        '''''''''Bririnia Setup Adaptation Starts''''''''''''
        BririniaNew.EthernetEnabled = rbNetwork.Checked
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
        '''''''''Bririnia Setup Adaptation Ends''''''''''''''
    End Sub

    ''' <summary>
    ''' Runs on every load, so these defaults overwrite whatever BririniaNew already held.
    ''' </summary>
    Private Sub WizBririnia1Intro_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        '''''''''Bririnia Setup Adaptation Starts''''''''''''
        BririniaNew.CompanyName = "Company Name"
        BririniaNew.Name = " "
        BririniaNew.DHCPEnabled = True
        BririniaNew.IPAddress = "192.168.0.2"
        BririniaNew.SubnetMask = "255.255.255.0"
        BririniaNew.MACAddress = "123"
        BririniaNew.Password = ""
        ' The network option can only be chosen when IsDriveLocal reports the database path's
        ' drive as local; otherwise the option and its note are greyed out.
        If TPRegistryMod.IsDriveLocal(TPDataPath.Database) Then
            rbNetwork.Enabled = True
            lblNetworkNote.Enabled = True
        Else
            rbNetwork.Enabled = False
            lblNetworkNote.Enabled = False
        End If
        '''''''''Bririnia Setup Adaptation Ends''''''''''''''
    End Sub

    Private Sub llNetworkNote_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles llNetworkNote.LinkClicked
        ' Forms shown with ShowDialog are not disposed when they close, so Using disposes the
        ' details dialog once it returns.
        Using frmNetworkDetails As New DiaNetworkDetails
            frmNetworkDetails.ShowDialog()
        End Using
    End Sub
End Class
