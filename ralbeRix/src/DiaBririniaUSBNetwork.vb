' A dialog that edits a clock's Ethernet settings (enabled flag, DHCP, IP address, subnet), writes
' them to a file on a USB drive and then saves the full record. Load fills VStn by serial number,
' from the cloud properties file when remote or from the database otherwise, then copies it into
' the controls. A timer enables Next only while tpDriveLetter is set. Next copies the controls
' back into VStn and fills the shared Records array through CreateNetworkSettingsFile. It then
' writes and clears that array. WndProc answers the registered AutoPlay query so the shell does
' not start AutoPlay while the dialog is in the foreground.
Imports System.Runtime.InteropServices

Public Class DiaBririniaUSBNetwork
    Dim VStn As tpClockMod.BririniaStnRec = Nothing
    Dim Records() As String

    ''' <summary>
    ''' Holds the id of the registered QueryCancelAutoPlay message; it stays 0 until Load registers
    ''' it.
    ''' </summary>
    Dim g_QueryCanceLAutoPlay As UInteger = 0

    <DllImport("user32.dll", EntryPoint:="RegisterWindowMessage", CharSet:=CharSet.Unicode, SetLastError:=True)> _
    Private Shared Function RegisterWindowMessage(ByVal lpString As String) As UInteger
    End Function

    Protected Overrides Sub WndProc(ByRef m As System.Windows.Forms.Message)

        If m.Msg = g_QueryCanceLAutoPlay Then
            ' A nonzero result to QueryCancelAutoPlay tells the Windows shell to cancel AutoPlay
            ' for the inserted media, so the message is not passed to the base handler.
            m.Result = New IntPtr(1)
            Exit Sub
        End If
        MyBase.WndProc(m)

    End Sub
    Private Sub btnNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNext.Click

        VStn.EthernetEnabled = chkNetworkEnabled.Checked
        VStn.DHCPEnabled = rbDHCP.Checked
        VStn.IPAddress = txtIpAddress.IPAddress
        VStn.SubnetMask = txtSubnet.IPAddress
        ' With an empty drive letter nothing is written or saved, and the dialog stays open for
        ' another try.
        Dim DriveLetter As String = tpGetUSBDrive()

        If DriveLetter <> "" Then
            CreateNetworkSettingsFile(VStn.IPAddress, VStn.SubnetMask, VStn.DHCPEnabled)
            ' The name is the drive letter plus V, the serial with "4520-" removed, and .TPI. For
            ' example, serial "4520-0012" gives "V0012.TPI" after the drive letter.
            Dim FileName As String = DriveLetter & "V" & VStn.SN.Replace("4520-", "") & ".TPI"
            TPWriteFile(FileName, Records)
            ' Cleared after writing so that a later click always rebuilds the records from the
            ' current values.
            Records = Nothing
        Else
            MsgBox("Insert the ZalvaRex USB drive and try again.", MsgBoxStyle.Information)
            Exit Sub
        End If

        If tpSysInfo.Remote Then
            tpWriteBririniaPropertiesFile(VStn)
        Else
            ' The Cloud value comes from the selected ClockStns entry, not from VStn; every other
            ' field comes from the edited record.
            taBririnia.UpdateBririnia(VStn.Name, _
                                       VStn.CompanyName, _
                                       VStn.MfgDate, _
                                       VStn.Version, _
                                       VStn.LastImportDate, _
                                       VStn.IPAddress, _
                                       VStn.SubnetMask, _
                                       VStn.MACAddress, _
                                       VStn.Password, _
                                       VStn.EthernetEnabled, _
                                       VStn.Gateway, _
                                       VStn.DHCPEnabled, _
                                       VStn.SyncEnabled, _
                                       VStn.SyncInterval, _
                                       ClockStns(ClkIndex).Cloud, _
                                       VStn.Location, _
                                       VStn.LocationEnable, _
                                       VStn.SN)
        End If
        ' OK is reached only after both the USB write and the save have run.
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()

    End Sub
    Private Sub DiaBririniaUSBNetwork_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        If tpSysInfo.Remote Then
            ' The serial is set before the fill call in both branches; on failure the form closes
            ' before any control is filled.
            VStn.SN = ClockStns(ClkIndex).Number
            If GetBririniaCloudProperties(VStn) = False Then
                MsgBox("Error openning or locating Bririnia properties file for this clock", MsgBoxStyle.Exclamation)
                Me.Close()
                Exit Sub
            End If

        Else
            VStn.SN = ClockStns(ClkIndex).Number
            If tpClockMod.FillVRecFromDB(VStn) = False Then
                MsgBox("Error accessing properties of this clock.", MsgBoxStyle.Exclamation)
                Me.Close()
                Exit Sub
            End If
        End If

        chkNetworkEnabled.Checked = VStn.EthernetEnabled
        rbDHCP.Checked = VStn.DHCPEnabled
        gbStatic.Enabled = Not (VStn.DHCPEnabled)
        txtIpAddress.IPAddress = VStn.IPAddress
        txtSubnet.IPAddress = VStn.SubnetMask
        gboxNetwork.Enabled = VStn.EthernetEnabled
        gbStatic.Enabled = Not (VStn.DHCPEnabled)
        Try
            g_QueryCanceLAutoPlay = RegisterWindowMessage("QueryCancelAutoPlay")
        Catch ex As TypeLoadException
            ' No user32.dll here (DllNotFound or EntryPointNotFound): no message is registered, the id stays 0.
        End Try

    End Sub

    ''' <summary>
    ''' Builds one record per setting as a two-digit code, a colon, and the value padded with spaces
    ''' to 29 characters, each followed by '+'. Codes are 28 for IP, 29 for subnet, 31 for DHCP Y/N,
    ''' and 99 with Y. Because the text ends in '+', Split yields five entries, the last one empty.
    ''' </summary>
    Public Sub CreateNetworkSettingsFile(ByVal IP As String, ByVal Subnet As String, ByVal DHCP As Boolean)

        Dim Record As String
        Dim DHCPRecord As String = ""
        Dim Data As String = ""

        ' A formatted address of 15 characters gets 14 spaces, so every record field is exactly 29
        ' characters long.
        IP = FormatIPAddress(IP)
        Data = Data & "28:" & IP.PadRight(29, " "c) & "+"

        Subnet = FormatIPAddress(Subnet)
        Data = Data & "29:" & Subnet.PadRight(29, " "c) & "+"

        If DHCP = True Then
            DHCPRecord = "Y"
            Data = Data & "31:" & DHCPRecord.PadRight(29, " "c) & "+"
        Else
            DHCPRecord = "N"
            Data = Data & "31:" & DHCPRecord.PadRight(29, " "c) & "+"
        End If

        Record = "Y"
        Data = Data & "99:" & Record.PadRight(29, " "c) & "+"
        Records = Data.Split("+"c)

    End Sub

    Private Sub TimerCurrent_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles TimerCurrent.Tick

        ' Next is enabled only while a drive letter is known. The click handler still checks the
        ' drive itself through tpGetUSBDrive.
        If tpDriveLetter = "" Then
            picUSBDrive.Visible = False
            btnNext.Enabled = False
            lblUSBdrive.Text = "Insert USB Drive."
        Else
            picUSBDrive.Visible = True
            lblUSBdrive.Visible = True
            lblUSBdrive.Text = "USB Drive inserted as " & tpDriveLetter
            btnNext.Enabled = True
        End If

    End Sub

    Private Sub rbDHCP_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbDHCP.CheckedChanged

        ' Static address fields are editable only when DHCP is off.
        gbStatic.Enabled = Not (rbDHCP.Checked)

    End Sub


    Private Sub rbStatic_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbStatic.CheckedChanged

        ' Both radio handlers derive the state from rbDHCP, so a change on either button leaves
        ' the static group consistent.
        gbStatic.Enabled = Not (rbDHCP.Checked)

    End Sub

End Class
