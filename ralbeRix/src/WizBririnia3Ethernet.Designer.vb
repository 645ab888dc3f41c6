<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class WizBririnia3Ethernet
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(WizBririnia3Ethernet))
        Me.rbStatic = New System.Windows.Forms.RadioButton
        Me.gbStatic = New System.Windows.Forms.GroupBox
        Me.txtSubnet = New IPAddress.IPAddress
        Me.txtIpAddress = New IPAddress.IPAddress
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.rbDHCP = New System.Windows.Forms.RadioButton
        Me.Label1 = New System.Windows.Forms.Label
        Me.btnExit = New System.Windows.Forms.Button
        Me.Cancel_Button = New System.Windows.Forms.Button
        Me.btnNext = New System.Windows.Forms.Button
        Me.picStn2 = New System.Windows.Forms.PictureBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.btnSearch = New System.Windows.Forms.Button
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.LblCompanyName = New System.Windows.Forms.Label
        Me.fswResponse = New System.IO.FileSystemWatcher
        Me.lblSearch = New System.Windows.Forms.Label
        Me.pBar = New System.Windows.Forms.ProgressBar
        Me.pnlNetworkSettings = New System.Windows.Forms.Panel
        Me.lbl4520 = New System.Windows.Forms.Label
        Me.txtSN = New System.Windows.Forms.TextBox
        Me.rbSerialNumber = New System.Windows.Forms.RadioButton
        Me.pnlFound = New System.Windows.Forms.Panel
        Me.lblNewFound = New System.Windows.Forms.Label
        Me.gboxNewStation = New System.Windows.Forms.GroupBox
        Me.lblIPAddressHeader = New System.Windows.Forms.Label
        Me.lblIPAddress = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.lblSerialNumber = New System.Windows.Forms.Label
        Me.picBririnia = New System.Windows.Forms.PictureBox
        Me.lblLogicalName = New System.Windows.Forms.Label
        Me.gbStatic.SuspendLayout()
        CType(Me.picStn2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.fswResponse, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlNetworkSettings.SuspendLayout()
        Me.pnlFound.SuspendLayout()
        Me.gboxNewStation.SuspendLayout()
        CType(Me.picBririnia, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'rbStatic
        '
        Me.rbStatic.AutoSize = True
        Me.rbStatic.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbStatic.Location = New System.Drawing.Point(70, 74)
        Me.rbStatic.Name = "rbStatic"
        Me.rbStatic.Size = New System.Drawing.Size(206, 20)
        Me.rbStatic.TabIndex = 4
        Me.rbStatic.Text = "Use the following IP address (Static)"
        Me.rbStatic.UseVisualStyleBackColor = True
        '
        'gbStatic
        '
        Me.gbStatic.Controls.Add(Me.txtSubnet)
        Me.gbStatic.Controls.Add(Me.txtIpAddress)
        Me.gbStatic.Controls.Add(Me.Label4)
        Me.gbStatic.Controls.Add(Me.Label3)
        Me.gbStatic.Location = New System.Drawing.Point(111, 100)
        Me.gbStatic.Name = "gbStatic"
        Me.gbStatic.Size = New System.Drawing.Size(271, 85)
        Me.gbStatic.TabIndex = 5
        Me.gbStatic.TabStop = False
        '
        'txtSubnet
        '
        Me.txtSubnet.IPAddress = "127.0.0.1"
        Me.txtSubnet.Location = New System.Drawing.Point(121, 46)
        Me.txtSubnet.Name = "txtSubnet"
        Me.txtSubnet.Size = New System.Drawing.Size(121, 21)
        Me.txtSubnet.TabIndex = 67
        Me.txtSubnet.TextBackColor = System.Drawing.SystemColors.Window
        Me.txtSubnet.TextColor = System.Drawing.SystemColors.WindowText
        '
        'txtIpAddress
        '
        Me.txtIpAddress.IPAddress = "127.0.0.1"
        Me.txtIpAddress.Location = New System.Drawing.Point(121, 17)
        Me.txtIpAddress.Name = "txtIpAddress"
        Me.txtIpAddress.Size = New System.Drawing.Size(121, 21)
        Me.txtIpAddress.TabIndex = 66
        Me.txtIpAddress.TextBackColor = System.Drawing.SystemColors.Window
        Me.txtIpAddress.TextColor = System.Drawing.SystemColors.WindowText
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(23, 51)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(74, 16)
        Me.Label4.TabIndex = 2
        Me.Label4.Text = "Subnet Mask:"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(23, 17)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(64, 16)
        Me.Label3.TabIndex = 0
        Me.Label3.Text = "IP Address:"
        '
        'rbDHCP
        '
        Me.rbDHCP.AutoSize = True
        Me.rbDHCP.Checked = True
        Me.rbDHCP.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbDHCP.Location = New System.Drawing.Point(70, 42)
        Me.rbDHCP.Name = "rbDHCP"
        Me.rbDHCP.Size = New System.Drawing.Size(223, 20)
        Me.rbDHCP.TabIndex = 3
        Me.rbDHCP.TabStop = True
        Me.rbDHCP.Text = "Obtain IP address automatically (DHCP)"
        Me.rbDHCP.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(67, 1)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(344, 38)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "Ask your network administrator for the appropriate settings to be entered below."
        '
        'btnExit
        '
        Me.btnExit.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.btnExit.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnExit.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnExit.Location = New System.Drawing.Point(105, 592)
        Me.btnExit.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Size = New System.Drawing.Size(85, 30)
        Me.btnExit.TabIndex = 65
        Me.btnExit.Text = "Exit Wizard"
        '
        'Cancel_Button
        '
        Me.Cancel_Button.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Cancel_Button.DialogResult = System.Windows.Forms.DialogResult.Retry
        Me.Cancel_Button.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Cancel_Button.Location = New System.Drawing.Point(334, 592)
        Me.Cancel_Button.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Cancel_Button.Name = "Cancel_Button"
        Me.Cancel_Button.Size = New System.Drawing.Size(85, 30)
        Me.Cancel_Button.TabIndex = 64
        Me.Cancel_Button.Text = "<< Prev"
        '
        'btnNext
        '
        Me.btnNext.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.btnNext.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btnNext.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnNext.Location = New System.Drawing.Point(485, 592)
        Me.btnNext.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnNext.Name = "btnNext"
        Me.btnNext.Size = New System.Drawing.Size(85, 30)
        Me.btnNext.TabIndex = 63
        Me.btnNext.Text = "Next >>"
        '
        'picStn2
        '
        Me.picStn2.Image = My.Resources.Resources.Bririnia_Icon
        Me.picStn2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.picStn2.Location = New System.Drawing.Point(12, 18)
        Me.picStn2.Name = "picStn2"
        Me.picStn2.Size = New System.Drawing.Size(90, 111)
        Me.picStn2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picStn2.TabIndex = 139
        Me.picStn2.TabStop = False
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Trebuchet MS", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(206, 18)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(144, 24)
        Me.Label6.TabIndex = 140
        Me.Label6.Text = "Network Setup"
        '
        'btnSearch
        '
        Me.btnSearch.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnSearch.Location = New System.Drawing.Point(132, 539)
        Me.btnSearch.Name = "btnSearch"
        Me.btnSearch.Size = New System.Drawing.Size(153, 31)
        Me.btnSearch.TabIndex = 142
        Me.btnSearch.Text = "Search for Bririnia Clocks"
        Me.btnSearch.UseVisualStyleBackColor = True
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(120, 248)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(402, 19)
        Me.Label10.TabIndex = 150
        Me.Label10.Text = "When items 1 through 3 have been completed, click the 'Search' button below." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(119, 159)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(23, 18)
        Me.Label5.TabIndex = 149
        Me.Label5.Text = "3."
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(148, 159)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(433, 90)
        Me.Label2.TabIndex = 148
        Me.Label2.Text = resources.GetString("Label2.Text")
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(119, 128)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(23, 18)
        Me.Label7.TabIndex = 147
        Me.Label7.Text = "2."
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(148, 128)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(402, 31)
        Me.Label8.TabIndex = 146
        Me.Label8.Text = "Connect the clock to your Local Area Network." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(120, 53)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(426, 39)
        Me.Label9.TabIndex = 145
        Me.Label9.Text = "Before having your local area network search for the Bririnia clock, perform the foll" & _
            "owing steps: " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'Label11
        '
        Me.Label11.BackColor = System.Drawing.Color.Transparent
        Me.Label11.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(119, 98)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(23, 18)
        Me.Label11.TabIndex = 144
        Me.Label11.Text = "1."
        '
        'LblCompanyName
        '
        Me.LblCompanyName.BackColor = System.Drawing.Color.Transparent
        Me.LblCompanyName.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblCompanyName.Location = New System.Drawing.Point(148, 98)
        Me.LblCompanyName.Name = "LblCompanyName"
        Me.LblCompanyName.Size = New System.Drawing.Size(433, 26)
        Me.LblCompanyName.TabIndex = 143
        Me.LblCompanyName.Text = "Plug the power supply into a surge protector and into the bottom of the clock." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'fswResponse
        '
        Me.fswResponse.EnableRaisingEvents = True
        Me.fswResponse.SynchronizingObject = Me
        '
        'lblSearch
        '
        Me.lblSearch.AutoSize = True
        Me.lblSearch.Location = New System.Drawing.Point(303, 538)
        Me.lblSearch.Name = "lblSearch"
        Me.lblSearch.Size = New System.Drawing.Size(69, 16)
        Me.lblSearch.TabIndex = 153
        Me.lblSearch.Text = "Searching..."
        Me.lblSearch.Visible = False
        '
        'pBar
        '
        Me.pBar.Location = New System.Drawing.Point(321, 557)
        Me.pBar.MarqueeAnimationSpeed = 20
        Me.pBar.Maximum = 30
        Me.pBar.Name = "pBar"
        Me.pBar.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.pBar.Size = New System.Drawing.Size(247, 13)
        Me.pBar.Style = System.Windows.Forms.ProgressBarStyle.Marquee
        Me.pBar.TabIndex = 152
        Me.pBar.Visible = False
        '
        'pnlNetworkSettings
        '
        Me.pnlNetworkSettings.Controls.Add(Me.lbl4520)
        Me.pnlNetworkSettings.Controls.Add(Me.txtSN)
        Me.pnlNetworkSettings.Controls.Add(Me.rbSerialNumber)
        Me.pnlNetworkSettings.Controls.Add(Me.rbStatic)
        Me.pnlNetworkSettings.Controls.Add(Me.Label1)
        Me.pnlNetworkSettings.Controls.Add(Me.rbDHCP)
        Me.pnlNetworkSettings.Controls.Add(Me.gbStatic)
        Me.pnlNetworkSettings.Location = New System.Drawing.Point(62, 280)
        Me.pnlNetworkSettings.Name = "pnlNetworkSettings"
        Me.pnlNetworkSettings.Size = New System.Drawing.Size(518, 253)
        Me.pnlNetworkSettings.TabIndex = 154
        '
        'lbl4520
        '
        Me.lbl4520.AutoSize = True
        Me.lbl4520.Location = New System.Drawing.Point(294, 199)
        Me.lbl4520.Name = "lbl4520"
        Me.lbl4520.Size = New System.Drawing.Size(36, 16)
        Me.lbl4520.TabIndex = 8
        Me.lbl4520.Text = "4520-"
        '
        'txtSN
        '
        Me.txtSN.Location = New System.Drawing.Point(330, 197)
        Me.txtSN.Name = "txtSN"
        Me.txtSN.Size = New System.Drawing.Size(52, 20)
        Me.txtSN.TabIndex = 7
        Me.txtSN.Text = "000000"
        '
        'rbSerialNumber
        '
        Me.rbSerialNumber.AutoSize = True
        Me.rbSerialNumber.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbSerialNumber.Location = New System.Drawing.Point(70, 197)
        Me.rbSerialNumber.Name = "rbSerialNumber"
        Me.rbSerialNumber.Size = New System.Drawing.Size(211, 20)
        Me.rbSerialNumber.TabIndex = 6
        Me.rbSerialNumber.Text = "Use the following Clock Serial Number"
        Me.rbSerialNumber.UseVisualStyleBackColor = True
        '
        'pnlFound
        '
        Me.pnlFound.Controls.Add(Me.lblNewFound)
        Me.pnlFound.Controls.Add(Me.gboxNewStation)
        Me.pnlFound.Location = New System.Drawing.Point(65, 271)
        Me.pnlFound.Name = "pnlFound"
        Me.pnlFound.Size = New System.Drawing.Size(518, 205)
        Me.pnlFound.TabIndex = 155
        Me.pnlFound.Visible = False
        '
        'lblNewFound
        '
        Me.lblNewFound.AutoSize = True
        Me.lblNewFound.Font = New System.Drawing.Font("Trebuchet MS", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNewFound.ForeColor = System.Drawing.Color.ForestGreen
        Me.lblNewFound.Location = New System.Drawing.Point(256, 5)
        Me.lblNewFound.Name = "lblNewFound"
        Me.lblNewFound.Size = New System.Drawing.Size(148, 22)
        Me.lblNewFound.TabIndex = 109
        Me.lblNewFound.Text = "New Clock Found!"
        '
        'gboxNewStation
        '
        Me.gboxNewStation.Controls.Add(Me.lblIPAddressHeader)
        Me.gboxNewStation.Controls.Add(Me.lblIPAddress)
        Me.gboxNewStation.Controls.Add(Me.Label12)
        Me.gboxNewStation.Controls.Add(Me.Label13)
        Me.gboxNewStation.Controls.Add(Me.lblSerialNumber)
        Me.gboxNewStation.Controls.Add(Me.picBririnia)
        Me.gboxNewStation.Controls.Add(Me.lblLogicalName)
        Me.gboxNewStation.Font = New System.Drawing.Font("Trebuchet MS", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gboxNewStation.Location = New System.Drawing.Point(80, 30)
        Me.gboxNewStation.Name = "gboxNewStation"
        Me.gboxNewStation.Size = New System.Drawing.Size(358, 145)
        Me.gboxNewStation.TabIndex = 106
        Me.gboxNewStation.TabStop = False
        Me.gboxNewStation.Text = "New Station"
        '
        'lblIPAddressHeader
        '
        Me.lblIPAddressHeader.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblIPAddressHeader.Location = New System.Drawing.Point(141, 67)
        Me.lblIPAddressHeader.Name = "lblIPAddressHeader"
        Me.lblIPAddressHeader.Size = New System.Drawing.Size(98, 14)
        Me.lblIPAddressHeader.TabIndex = 64
        Me.lblIPAddressHeader.Text = "IP Address:"
        Me.lblIPAddressHeader.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblIPAddress
        '
        Me.lblIPAddress.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblIPAddress.Location = New System.Drawing.Point(250, 67)
        Me.lblIPAddress.Name = "lblIPAddress"
        Me.lblIPAddress.Size = New System.Drawing.Size(98, 14)
        Me.lblIPAddress.TabIndex = 63
        Me.lblIPAddress.Text = "4520-000000"
        '
        'Label12
        '
        Me.Label12.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(141, 43)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(98, 14)
        Me.Label12.TabIndex = 62
        Me.Label12.Text = "Serial Number:"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label13
        '
        Me.Label13.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(141, 100)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(98, 14)
        Me.Label13.TabIndex = 61
        Me.Label13.Text = "Logical Name:"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.Label13.Visible = False
        '
        'lblSerialNumber
        '
        Me.lblSerialNumber.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSerialNumber.Location = New System.Drawing.Point(250, 43)
        Me.lblSerialNumber.Name = "lblSerialNumber"
        Me.lblSerialNumber.Size = New System.Drawing.Size(98, 14)
        Me.lblSerialNumber.TabIndex = 60
        Me.lblSerialNumber.Text = "4520-000000"
        '
        'picBririnia
        '
        Me.picBririnia.Image = My.Resources.Resources.Bririnia_Icon
        Me.picBririnia.Location = New System.Drawing.Point(49, 28)
        Me.picBririnia.Name = "picBririnia"
        Me.picBririnia.Size = New System.Drawing.Size(90, 111)
        Me.picBririnia.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picBririnia.TabIndex = 58
        Me.picBririnia.TabStop = False
        '
        'lblLogicalName
        '
        Me.lblLogicalName.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLogicalName.Location = New System.Drawing.Point(250, 100)
        Me.lblLogicalName.Name = "lblLogicalName"
        Me.lblLogicalName.Size = New System.Drawing.Size(98, 14)
        Me.lblLogicalName.TabIndex = 59
        Me.lblLogicalName.Text = "Logical Name"
        Me.lblLogicalName.Visible = False
        '
        'WizBririnia3Ethernet
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(608, 636)
        Me.Controls.Add(Me.pnlFound)
        Me.Controls.Add(Me.pnlNetworkSettings)
        Me.Controls.Add(Me.lblSearch)
        Me.Controls.Add(Me.pBar)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.LblCompanyName)
        Me.Controls.Add(Me.btnSearch)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.picStn2)
        Me.Controls.Add(Me.btnExit)
        Me.Controls.Add(Me.Cancel_Button)
        Me.Controls.Add(Me.btnNext)
        Me.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Name = "WizBririnia3Ethernet"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Bririnia Network Setup"
        Me.gbStatic.ResumeLayout(False)
        Me.gbStatic.PerformLayout()
        CType(Me.picStn2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.fswResponse, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlNetworkSettings.ResumeLayout(False)
        Me.pnlNetworkSettings.PerformLayout()
        Me.pnlFound.ResumeLayout(False)
        Me.pnlFound.PerformLayout()
        Me.gboxNewStation.ResumeLayout(False)
        Me.gboxNewStation.PerformLayout()
        CType(Me.picBririnia, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents rbStatic As System.Windows.Forms.RadioButton
    Friend WithEvents gbStatic As System.Windows.Forms.GroupBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents rbDHCP As System.Windows.Forms.RadioButton
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents btnExit As System.Windows.Forms.Button
    Friend WithEvents Cancel_Button As System.Windows.Forms.Button
    Friend WithEvents btnNext As System.Windows.Forms.Button
    Friend WithEvents txtIpAddress As IPAddress.IPAddress
    Friend WithEvents txtSubnet As IPAddress.IPAddress
    Friend WithEvents picStn2 As System.Windows.Forms.PictureBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents btnSearch As System.Windows.Forms.Button
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents LblCompanyName As System.Windows.Forms.Label
    Friend WithEvents fswResponse As System.IO.FileSystemWatcher
    Friend WithEvents lblSearch As System.Windows.Forms.Label
    Friend WithEvents pBar As System.Windows.Forms.ProgressBar
    Friend WithEvents pnlNetworkSettings As System.Windows.Forms.Panel
    Friend WithEvents pnlFound As System.Windows.Forms.Panel
    Friend WithEvents gboxNewStation As System.Windows.Forms.GroupBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents lblSerialNumber As System.Windows.Forms.Label
    Friend WithEvents picBririnia As System.Windows.Forms.PictureBox
    Friend WithEvents lblLogicalName As System.Windows.Forms.Label
    Friend WithEvents lblNewFound As System.Windows.Forms.Label
    Friend WithEvents lblIPAddressHeader As System.Windows.Forms.Label
    Friend WithEvents lblIPAddress As System.Windows.Forms.Label
    Friend WithEvents lbl4520 As System.Windows.Forms.Label
    Friend WithEvents txtSN As System.Windows.Forms.TextBox
    Friend WithEvents rbSerialNumber As System.Windows.Forms.RadioButton
End Class
