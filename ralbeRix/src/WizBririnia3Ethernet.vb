' Runs a wizard page that finds a network clock and then registers it, talking to a background
' service only through files. The search and next buttons each write a command file, turn on the
' folder watcher, wait with tpTimeOut, and read the answer with tpExtractResponse. The watcher
' handler sets the shared Gotit_F flag when the expected response file exists. NewBririniaSearch_F
' picks which file name counts. BririniaNew carries what the search learned into the SET ALL step,
' so Search must succeed before Next is enabled.
Imports System.IO

Public Class WizBririnia3Ethernet

    ''' <summary>
    ''' Sends SET ALL to the clock found by the search and, if it answers, saves it. On a local
    ''' install it adds a row through the table adapter; on a remote one it writes a properties
    ''' file. Each wait that ends in a timeout or an unreadable answer jumps back to Begin.
    ''' iAttempts starts at 0 and is incremented on each failure, so five commands go out before the
    ''' user is asked; answering Yes resets the count to 0 and starts again.
    ''' </summary>
    Private Sub btnNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNext.Click
        Dim sCommand As String
        Dim sSN As String
        Dim sValue As String
        Dim iRet As Integer
        Dim iAttempts As Integer

        iAttempts = 0

Begin:
        ' Every field, the last one included, is followed by a tab: the command, then Name,
        ' CompanyName, Password and IPAddress.
        sCommand = "SET ALL" & vbTab

        sSN = ""
        ' False makes the watcher look for this clock's own response file instead of the search
        ' file named 000000.
        NewBririniaSearch_F = False


        ' The key must be built the same way as in fswResponse_Changed, or the response is never
        ' noticed. For example, "4520-000123" loses "4520" and the dash and becomes "000123".
        sSN = BririniaNew.SN
        sSN = sSN.Replace("4520", "")
        sSN = sSN.Replace("-", "")

        Try
            sCommand = sCommand & BririniaNew.Name & vbTab
            sCommand = sCommand & BririniaNew.CompanyName & vbTab
            sCommand = sCommand & BririniaNew.Password & vbTab

            sCommand = sCommand & BririniaNew.IPAddress & vbTab


            fswResponse.Path = tpSysInfo.NetResponsePath.Replace("\"c, IO.Path.DirectorySeparatorChar) ' the watcher takes no backslashes (Mono)
            ' From here fswResponse_Changed may set Gotit_F. The flag is cleared just before the
            ' wait, so only a change seen during this wait counts.
            fswResponse.EnableRaisingEvents = True
            TimeOut_F = False

            Cursor = Cursors.WaitCursor

            If tpWriteNetCommandFile(sSN, sCommand) Then
                Gotit_F = False
                ' A True result is handled as no answer in time, and it starts the retry or ask
                ' path. On a False result the code goes on to check Gotit_F.
                If (tpTimeOut(10000)) Then
                    If iAttempts > 3 Then
                        Cursor = Cursors.Default
                        iRet = MsgBox("The Bririnia Service is either not running or this particular clock is not connected." & vbCrLf & vbCrLf & _
                                      "Do you want to try again?", MsgBoxStyle.YesNo + MsgBoxStyle.Question)

                        If iRet = vbYes Then
                            iAttempts = 0
                            GoTo Begin
                        Else
                            Exit Try
                        End If


                    Else
                        iAttempts = iAttempts + 1
                        GoTo Begin
                    End If

                End If

                If Gotit_F Then
                    Cursor = Cursors.Default

                    sValue = ""

                    ' A file can be seen without holding a usable SET ALL answer. That case gets
                    ' the same five-try counting as a timeout.
                    If tpExtractResponse(sSN, "SET ALL", sValue) Then

                        If Not tpSysInfo.Remote Then

                            Dim NetworkTableAdapter As New alvovexNetworkTableAdapters.tbl4520TableAdapter
                            Dim LocationTableAdapter As New alvovexDataTableAdapters.tblLocationTableAdapter
                            Dim sLocation As String
                            sLocation = LocationTableAdapter.GetDefaultLocationName

                            ' The two calls differ only in the thirteenth argument, which carries
                            ' DHCPEnabled as True or False. The time is stored as text in the form
                            ' yyyy-MM-dd HH:mm, and the remaining arguments are fixed values.
                            If BririniaNew.DHCPEnabled Then
                                NetworkTableAdapter.InsertBririnia( _
                                BririniaNew.Name, _
                                BririniaNew.SN, _
                                BririniaNew.CompanyName, _
                                BririniaNew.MfgDate, _
                                BririniaNew.Version, _
                                Now.ToString("yyyy-MM-dd HH:mm"), _
                                BririniaNew.IPAddress, _
                                BririniaNew.SubnetMask, _
                                BririniaNew.MACAddress, _
                                BririniaNew.Password, _
                                True, _
                                "0.0.0.0", _
                                True, _
                                True, _
                                1, _
                                False, _
                                sLocation, _
                                False _
                                )
                            Else
                                NetworkTableAdapter.InsertBririnia( _
                                BririniaNew.Name, _
                                BririniaNew.SN, _
                                BririniaNew.CompanyName, _
                                BririniaNew.MfgDate, _
                                BririniaNew.Version, _
                                Now.ToString("yyyy-MM-dd HH:mm"), _
                                BririniaNew.IPAddress, _
                                BririniaNew.SubnetMask, _
                                BririniaNew.MACAddress, _
                                BririniaNew.Password, _
                                True, _
                                "0.0.0.0", _
                                False, _
                                True, _
                                1, _
                                False, _
                                sLocation, _
                                False _
                                )

                            End If


                            ' OK is set before Close, so the caller can tell that registration
                            ' succeeded. The REFRESH command is still written afterwards, with a
                            ' one-second pause before and after it.
                            Me.DialogResult = Windows.Forms.DialogResult.OK
                            Me.Close()

                            Threading.Thread.Sleep(1000)
                            tpWriteNetCommandFile("00000", "REFRESH" & vbTab)
                            Threading.Thread.Sleep(1000)
                        Else
                            ' A remote install writes the clock's properties to a file instead of
                            ' the database. It then sends the same REFRESH command as the local
                            ' path.
                            tpWriteBririniaPropertiesFile(BririniaNew)
                            Threading.Thread.Sleep(1000)
                            tpWriteNetCommandFile("00000", "REFRESH" & vbTab)
                            Threading.Thread.Sleep(1000)
                        End If

                    Else
                        If iAttempts > 3 Then
                            Cursor = Cursors.Default
                            iRet = MsgBox("The Bririnia Service is either not running or this particular clock is not connected." & vbCrLf & vbCrLf & _
                                          "Do you want to try again?", MsgBoxStyle.YesNo + MsgBoxStyle.Question)

                            If iRet = vbYes Then
                                iAttempts = 0
                                GoTo Begin
                            Else
                                Exit Try
                            End If


                        Else
                            iAttempts = iAttempts + 1
                            GoTo Begin
                        End If

                        Me.DialogResult = Windows.Forms.DialogResult.Cancel
                    End If

                Else
                    ' The wait ended without a timeout, yet no response file was seen, so the page
                    ' reports Cancel.
                    Cursor = Cursors.Default
                    Me.DialogResult = Windows.Forms.DialogResult.Cancel

                End If

            End If

        Catch ex As Exception
            ' Any exception is shown to the user and the page reports Cancel. The cursor is reset
            ' first so the message box does not appear under a wait cursor.
            Cursor = Cursors.Default

            MsgBox(ex.Message)
            Me.DialogResult = Windows.Forms.DialogResult.Cancel
        End Try

        ' Every path that leaves the Try ends here. Declining to retry closes the page too, with
        ' whatever DialogResult was set before.
        Cursor = Cursors.Default

        Me.Close()

    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.Close()
    End Sub


    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Me.Close()
    End Sub

    ' The next page waits for the clock's answer to SET DATE/TIME through this page's watcher. Once the
    ' page is closed it has no window, and its watcher raises on its own thread, as on Windows.
    Private Sub WizBririnia3Ethernet_FormClosed(ByVal sender As Object, ByVal e As FormClosedEventArgs) Handles Me.FormClosed
        fswResponse.SynchronizingObject = Nothing
    End Sub

    ''' <summary>
    ''' The address and mask boxes get defaults, but the static group stays disabled until Static is
    ''' chosen. Next stays disabled until btnSearch has filled BririniaNew.
    ''' </summary>
    Private Sub WizBririnia3Ethernet_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        txtIpAddress.IPAddress = "192.168.0.1"
        txtSubnet.IPAddress = "255.255.255.0"
        gbStatic.Enabled = False
        btnNext.Enabled = False

    End Sub

    ''' <summary>
    ''' rbStatic, rbDHCP and rbSerialNumber share this same body, so whichever option fires, the
    ''' enabled state of all three is brought back in line. Setting Checked to the value it already
    ''' has does not raise the event again.
    ''' </summary>
    Private Sub rbStatic_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbStatic.CheckedChanged

        If rbDHCP.Checked Then
            rbDHCP.Enabled = True
            rbDHCP.Checked = True

            rbStatic.Enabled = True
            gbStatic.Enabled = False
            lbl4520.Enabled = False
            txtSN.Enabled = False

        End If

        If rbStatic.Checked Then

            gbStatic.Enabled = True
            rbStatic.Enabled = True
            rbStatic.Checked = True
            txtIpAddress.Enabled = True
            ' Choosing static fills the boxes from BririniaNew, which overwrites the defaults set in
            ' Load.
            txtIpAddress.Text = BririniaNew.IPAddress
            txtSubnet.Enabled = True
            txtSubnet.Text = BririniaNew.SubnetMask

            lbl4520.Enabled = False
            txtSN.Enabled = False


        End If

        ' Serial number mode unchecks DHCP and turns off the static group. Only the serial box is
        ' left enabled, together with its label.
        If rbSerialNumber.Checked Then
            rbDHCP.Enabled = True
            rbDHCP.Checked = False

            rbStatic.Enabled = True
            gbStatic.Enabled = False

            rbSerialNumber.Checked = True
            lbl4520.Enabled = True
            txtSN.Enabled = True
        End If

    End Sub

    Private Sub rbDHCP_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbDHCP.CheckedChanged

        If rbDHCP.Checked Then
            rbDHCP.Enabled = True
            rbDHCP.Checked = True

            rbStatic.Enabled = True
            gbStatic.Enabled = False
            lbl4520.Enabled = False
            txtSN.Enabled = False

        End If

        If rbStatic.Checked Then

            gbStatic.Enabled = True
            rbStatic.Enabled = True
            rbStatic.Checked = True
            txtIpAddress.Enabled = True
            txtIpAddress.Text = BririniaNew.IPAddress
            txtSubnet.Enabled = True
            txtSubnet.Text = BririniaNew.SubnetMask
            lbl4520.Enabled = False
            txtSN.Enabled = False
        End If

        If rbSerialNumber.Checked Then
            rbDHCP.Enabled = True
            rbDHCP.Checked = False

            rbStatic.Enabled = True
            gbStatic.Enabled = False

            rbSerialNumber.Checked = True
            lbl4520.Enabled = True
            txtSN.Enabled = True
        End If

    End Sub

    Private Sub btnSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearch.Click
        Dim sFilename As String
        Dim sCommand As String
        Dim sSN As String
        Dim sValue As String
        Dim sBririniaName() As String

        ' An old 000000 response would make the watcher report an answer at once, so it is removed
        ' before searching.
        sFilename = Path.Combine(tpSysInfo.NetResponsePath, "000000Response.txt")
        If File.Exists(sFilename) Then
            File.Delete(sFilename)
        End If

        sCommand = "WHO IS OUT THERE" & vbTab
        sSN = "000000"

        If rbDHCP.Checked Then
            sCommand = sCommand & "0.0.0.0" & vbTab
        End If
        If rbStatic.Checked Then
            sCommand = sCommand & txtIpAddress.IPAddress & vbTab
        End If
        If rbSerialNumber.Checked Then
            ' Text that is not numeric, or that evaluates to zero, is rejected before anything is
            ' shown or sent. For example, "0" and "abc" both stop here.
            If IsNumeric(txtSN.Text) Then
                If Val(txtSN.Text) <> 0 Then
                    ' The serial is trimmed and left-padded with zeros to six digits. For example,
                    ' "123" is sent as "4520-000123".
                    sCommand = sCommand & "4520-" & txtSN.Text.Trim.PadLeft(6, "0") & vbTab

                Else
                    MsgBox("Invalid Clock Serial Number!", MsgBoxStyle.Information)
                    Exit Sub
                End If
            Else
                MsgBox("Invalid Clock Serial Number!", MsgBoxStyle.Information)
                Exit Sub
            End If
        End If

        pnlNetworkSettings.Visible = False

        ' Lets the hidden settings panel repaint before the search label and progress bar appear.
        Application.DoEvents()
        lblSearch.Visible = True
        pBar.Visible = True

        ' True makes fswResponse_Changed watch for 000000Response.txt instead of a file named
        ' after a clock.
        NewBririniaSearch_F = True

        Try
            fswResponse.Path = tpSysInfo.NetResponsePath.Replace("\"c, IO.Path.DirectorySeparatorChar) ' the watcher takes no backslashes (Mono)
            fswResponse.EnableRaisingEvents = True
            TimeOut_F = False

            If tpWriteNetCommandFile(sSN, sCommand) Then
                Gotit_F = False
                ' After a timeout message the code still checks Gotit_F, so a file that arrived
                ' late is still read.
                If (tpTimeOut(20000)) Then
                    pBar.Visible = False
                    lblSearch.Visible = False
                    pnlNetworkSettings.Visible = True
                    pnlNetworkSettings.BringToFront()
                    Application.DoEvents()

                    MsgBox("Timed out!  The Bririnia Service is either not running or this particular clock is not connected.", _
                    MsgBoxStyle.Exclamation)
                End If

                If Gotit_F Then
                    sValue = ""

                    If tpExtractResponse(sSN, "WHO IS OUT THERE", sValue) Then
                        ' The reply is split on "+". Field 0 is not used. Fields 1 and 2 give the
                        ' IP and MAC addresses, fields 3 and 4 are joined with a dash to form SN,
                        ' and fields 5 and 6 give MfgDate and Version. If fields 3 and 4 are A and
                        ' B, SN becomes "A-B", and btnNext_Click later strips this to the key it
                        ' writes under.
                        sBririniaName = sValue.Split("+")

                        pnlFound.Visible = True
                        pnlFound.BringToFront()
                        Application.DoEvents()

                        lblLogicalName.Text = "New Clock"

                        BririniaNew.IPAddress = sBririniaName(1)
                        BririniaNew.MACAddress = sBririniaName(2)
                        BririniaNew.SN = sBririniaName(3) & "-" & sBririniaName(4)
                        BririniaNew.MfgDate = sBririniaName(5)
                        BririniaNew.Version = sBririniaName(6)

                        BririniaNew.Location = tpSysInfo.Location


                        lblSerialNumber.Text = BririniaNew.SN
                        lblIPAddress.Text = sBririniaName(1)

                        pBar.Visible = False
                        lblSearch.Visible = False
                        btnSearch.Visible = False
                        lblNewFound.Visible = True
                        ' Next is enabled only here, after BririniaNew holds what the clock
                        ' reported.
                        btnNext.Enabled = True
                    Else
                        pBar.Visible = False
                        lblSearch.Visible = False
                        pnlNetworkSettings.Visible = True
                        pnlNetworkSettings.BringToFront()

                        MsgBox("No new Bririnia Clocks were located.", MsgBoxStyle.Information)

                    End If
                End If

            Else
                ' The command file could not be written, so the page goes back to the settings
                ' panel. No message is shown on this path.
                pBar.Visible = False
                lblSearch.Visible = False
                pnlNetworkSettings.Visible = True
                pnlNetworkSettings.BringToFront()
            End If

        Catch ex As Exception
            pBar.Visible = False
            lblSearch.Visible = False
            pnlNetworkSettings.Visible = True
            pnlNetworkSettings.BringToFront()
            MsgBox(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Runs for every change in the response folder. It only ever sets Gotit_F and never clears it;
    ''' the button handlers clear it before each wait.
    ''' </summary>
    Private Sub fswResponse_Changed(ByVal sender As System.Object, ByVal e As System.IO.FileSystemEventArgs) Handles fswResponse.Changed
        Dim sSN As String
        Dim sFilename As String

        sSN = ""
        ' The expected file name follows NewBririniaSearch_F. Every change in the folder triggers
        ' this check, but only the expected file sets Gotit_F.
        If NewBririniaSearch_F Then
            sSN = "000000"
        Else
            sSN = BririniaNew.SN
            sSN = sSN.Replace("4520", "")
            sSN = sSN.Replace("-", "")
        End If

        sFilename = ""
        ' The name "<key>Response.txt" must match both the file btnSearch_Click deletes and the
        ' key btnNext_Click writes its command under.
        sFilename = Path.Combine(tpSysInfo.NetResponsePath, sSN & "Response.txt")

        If File.Exists(sFilename) Then
            Gotit_F = True
        End If


    End Sub

    Private Sub rbSerialNumber_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbSerialNumber.CheckedChanged

        If rbDHCP.Checked Then
            rbDHCP.Enabled = True
            rbDHCP.Checked = True
            rbStatic.Enabled = True
            gbStatic.Enabled = False
            lbl4520.Enabled = False
            txtSN.Enabled = False

        End If

        If rbStatic.Checked Then

            gbStatic.Enabled = True
            rbStatic.Enabled = True
            rbStatic.Checked = True
            txtIpAddress.Enabled = True
            txtIpAddress.Text = BririniaNew.IPAddress
            txtSubnet.Enabled = True
            txtSubnet.Text = BririniaNew.SubnetMask
            lbl4520.Enabled = False
            txtSN.Enabled = False
        End If

        If rbSerialNumber.Checked Then
            rbDHCP.Enabled = True
            rbDHCP.Checked = False

            rbStatic.Enabled = True
            gbStatic.Enabled = False

            rbSerialNumber.Checked = True
            lbl4520.Enabled = True
            txtSN.Enabled = True
        End If
    End Sub

    Private Sub txtIpAddress_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtIpAddress.Load

    End Sub
End Class
