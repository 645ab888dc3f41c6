<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DiaBririniaSettings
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
        Me.Label1 = New System.Windows.Forms.Label()
        Me.btnSave = New System.Windows.Forms.Button()
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.lblVersionText = New System.Windows.Forms.Label()
        Me.lblVersion = New System.Windows.Forms.Label()
        Me.lblSNText = New System.Windows.Forms.Label()
        Me.lblSerialNumber = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.lblDataLocationText = New System.Windows.Forms.Label()
        Me.lblNoTransText = New System.Windows.Forms.Label()
        Me.lblNoOfTrans = New System.Windows.Forms.Label()
        Me.lblClockName = New System.Windows.Forms.Label()
        Me.chkEnableLocation = New System.Windows.Forms.CheckBox()
        Me.cboxLocation = New System.Windows.Forms.ComboBox()
        Me.lblPassword = New System.Windows.Forms.Label()
        Me.gboxNetwork = New System.Windows.Forms.GroupBox()
        Me.lblMACAddress = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.lblSubnet = New System.Windows.Forms.Label()
        Me.lblIP = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.LblMfgDate = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.chkNetworkEnabled = New System.Windows.Forms.CheckBox()
        Me.picClock = New System.Windows.Forms.PictureBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.lblClockNameText = New System.Windows.Forms.Label()
        Me.lblPasswordText = New System.Windows.Forms.Label()
        Me.btnChangeSettings = New System.Windows.Forms.Button()
        Me.gboxChange = New System.Windows.Forms.GroupBox()
        Me.btnGetPastTrans = New System.Windows.Forms.Button()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.lblCommType = New System.Windows.Forms.Label()
        Me.gboxNetwork.SuspendLayout()
        CType(Me.picClock, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gboxChange.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Trebuchet MS", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(135, 11)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(193, 24)
        Me.Label1.TabIndex = 46
        Me.Label1.Text = "Bririnia Clock Settings"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'btnSave
        '
        Me.btnSave.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btnSave.Location = New System.Drawing.Point(360, 508)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(75, 26)
        Me.btnSave.TabIndex = 1
        Me.btnSave.Text = "Save"
        Me.btnSave.UseVisualStyleBackColor = True
        '
        'btnCancel
        '
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Location = New System.Drawing.Point(259, 508)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 26)
        Me.btnCancel.TabIndex = 0
        Me.btnCancel.Text = "Cancel"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'lblVersionText
        '
        Me.lblVersionText.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblVersionText.Location = New System.Drawing.Point(232, 74)
        Me.lblVersionText.Name = "lblVersionText"
        Me.lblVersionText.Size = New System.Drawing.Size(105, 13)
        Me.lblVersionText.TabIndex = 113
        Me.lblVersionText.Text = "0.00"
        '
        'lblVersion
        '
        Me.lblVersion.AutoSize = True
        Me.lblVersion.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblVersion.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblVersion.Location = New System.Drawing.Point(169, 74)
        Me.lblVersion.Name = "lblVersion"
        Me.lblVersion.Size = New System.Drawing.Size(54, 16)
        Me.lblVersion.TabIndex = 112
        Me.lblVersion.Text = "Version:"
        Me.lblVersion.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblSNText
        '
        Me.lblSNText.AutoSize = True
        Me.lblSNText.Location = New System.Drawing.Point(232, 47)
        Me.lblSNText.Name = "lblSNText"
        Me.lblSNText.Size = New System.Drawing.Size(36, 16)
        Me.lblSNText.TabIndex = 111
        Me.lblSNText.Text = "4520-"
        '
        'lblSerialNumber
        '
        Me.lblSerialNumber.AutoSize = True
        Me.lblSerialNumber.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSerialNumber.Location = New System.Drawing.Point(136, 47)
        Me.lblSerialNumber.Name = "lblSerialNumber"
        Me.lblSerialNumber.Size = New System.Drawing.Size(87, 16)
        Me.lblSerialNumber.TabIndex = 110
        Me.lblSerialNumber.Text = "Serial Number:"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(17, 467)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(85, 16)
        Me.Label2.TabIndex = 119
        Me.Label2.Text = "Data Location:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblDataLocationText
        '
        Me.lblDataLocationText.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.lblDataLocationText.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblDataLocationText.Location = New System.Drawing.Point(104, 467)
        Me.lblDataLocationText.Name = "lblDataLocationText"
        Me.lblDataLocationText.Size = New System.Drawing.Size(343, 18)
        Me.lblDataLocationText.TabIndex = 116
        Me.lblDataLocationText.Text = "---"
        '
        'lblNoTransText
        '
        Me.lblNoTransText.Location = New System.Drawing.Point(233, 208)
        Me.lblNoTransText.Name = "lblNoTransText"
        Me.lblNoTransText.Size = New System.Drawing.Size(41, 13)
        Me.lblNoTransText.TabIndex = 118
        Me.lblNoTransText.Text = "0"
        '
        'lblNoOfTrans
        '
        Me.lblNoOfTrans.AutoSize = True
        Me.lblNoOfTrans.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNoOfTrans.Location = New System.Drawing.Point(29, 208)
        Me.lblNoOfTrans.Name = "lblNoOfTrans"
        Me.lblNoOfTrans.Size = New System.Drawing.Size(191, 16)
        Me.lblNoOfTrans.TabIndex = 117
        Me.lblNoOfTrans.Text = "Number of Transactions in queue:"
        Me.lblNoOfTrans.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblClockName
        '
        Me.lblClockName.AutoSize = True
        Me.lblClockName.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblClockName.Location = New System.Drawing.Point(16, 16)
        Me.lblClockName.Name = "lblClockName"
        Me.lblClockName.Size = New System.Drawing.Size(75, 16)
        Me.lblClockName.TabIndex = 115
        Me.lblClockName.Text = "Clock Name:"
        '
        'chkEnableLocation
        '
        Me.chkEnableLocation.Location = New System.Drawing.Point(48, 271)
        Me.chkEnableLocation.Name = "chkEnableLocation"
        Me.chkEnableLocation.Size = New System.Drawing.Size(28, 25)
        Me.chkEnableLocation.TabIndex = 4
        Me.chkEnableLocation.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.chkEnableLocation.UseVisualStyleBackColor = True
        '
        'cboxLocation
        '
        Me.cboxLocation.FormattingEnabled = True
        Me.cboxLocation.Location = New System.Drawing.Point(235, 235)
        Me.cboxLocation.Name = "cboxLocation"
        Me.cboxLocation.Size = New System.Drawing.Size(160, 24)
        Me.cboxLocation.TabIndex = 3
        '
        'lblPassword
        '
        Me.lblPassword.AutoSize = True
        Me.lblPassword.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPassword.Location = New System.Drawing.Point(29, 47)
        Me.lblPassword.Name = "lblPassword"
        Me.lblPassword.Size = New System.Drawing.Size(63, 16)
        Me.lblPassword.TabIndex = 54
        Me.lblPassword.Text = "Password:"
        '
        'gboxNetwork
        '
        Me.gboxNetwork.Controls.Add(Me.lblCommType)
        Me.gboxNetwork.Controls.Add(Me.lblMACAddress)
        Me.gboxNetwork.Controls.Add(Me.Label6)
        Me.gboxNetwork.Controls.Add(Me.lblSubnet)
        Me.gboxNetwork.Controls.Add(Me.lblIP)
        Me.gboxNetwork.Controls.Add(Me.Label4)
        Me.gboxNetwork.Controls.Add(Me.Label3)
        Me.gboxNetwork.Location = New System.Drawing.Point(72, 339)
        Me.gboxNetwork.Name = "gboxNetwork"
        Me.gboxNetwork.Size = New System.Drawing.Size(333, 107)
        Me.gboxNetwork.TabIndex = 122
        Me.gboxNetwork.TabStop = False
        '
        'lblMACAddress
        '
        Me.lblMACAddress.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblMACAddress.Location = New System.Drawing.Point(221, 19)
        Me.lblMACAddress.Name = "lblMACAddress"
        Me.lblMACAddress.Size = New System.Drawing.Size(105, 13)
        Me.lblMACAddress.TabIndex = 136
        Me.lblMACAddress.Text = "0.00"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label6.Location = New System.Drawing.Point(131, 18)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(82, 16)
        Me.Label6.TabIndex = 135
        Me.Label6.Text = "MAC Address:"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblSubnet
        '
        Me.lblSubnet.AutoSize = True
        Me.lblSubnet.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSubnet.Location = New System.Drawing.Point(221, 74)
        Me.lblSubnet.Name = "lblSubnet"
        Me.lblSubnet.Size = New System.Drawing.Size(76, 14)
        Me.lblSubnet.TabIndex = 134
        Me.lblSubnet.Text = "255.255.255.5"
        '
        'lblIP
        '
        Me.lblIP.AutoSize = True
        Me.lblIP.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblIP.Location = New System.Drawing.Point(221, 46)
        Me.lblIP.Name = "lblIP"
        Me.lblIP.Size = New System.Drawing.Size(82, 14)
        Me.lblIP.TabIndex = 133
        Me.lblIP.Text = "192.168.22.100"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(139, 74)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(74, 16)
        Me.Label4.TabIndex = 132
        Me.Label4.Text = "Subnet Mask:"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(149, 46)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(64, 16)
        Me.Label3.TabIndex = 131
        Me.Label3.Text = "IP Address:"
        '
        'LblMfgDate
        '
        Me.LblMfgDate.AutoSize = True
        Me.LblMfgDate.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblMfgDate.Location = New System.Drawing.Point(232, 179)
        Me.LblMfgDate.Name = "LblMfgDate"
        Me.LblMfgDate.Size = New System.Drawing.Size(87, 14)
        Me.LblMfgDate.TabIndex = 126
        Me.LblMfgDate.Text = "August 30, 2000"
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(104, 179)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(120, 14)
        Me.Label5.TabIndex = 125
        Me.Label5.Text = "Date of Manufacture:"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'chkNetworkEnabled
        '
        Me.chkNetworkEnabled.Location = New System.Drawing.Point(48, 321)
        Me.chkNetworkEnabled.Name = "chkNetworkEnabled"
        Me.chkNetworkEnabled.Size = New System.Drawing.Size(368, 22)
        Me.chkNetworkEnabled.TabIndex = 5
        Me.chkNetworkEnabled.Text = "Network enabled"
        Me.chkNetworkEnabled.UseVisualStyleBackColor = True
        '
        'picClock
        '
        Me.picClock.Image = Global.ralbeRix.My.Resources.Resources.Bririnia_Icon
        Me.picClock.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.picClock.Location = New System.Drawing.Point(24, 12)
        Me.picClock.Name = "picClock"
        Me.picClock.Size = New System.Drawing.Size(90, 111)
        Me.picClock.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picClock.TabIndex = 45
        Me.picClock.TabStop = False
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(161, 238)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(59, 16)
        Me.Label7.TabIndex = 128
        Me.Label7.Text = "Location:"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblClockNameText
        '
        Me.lblClockNameText.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblClockNameText.Location = New System.Drawing.Point(101, 16)
        Me.lblClockNameText.Name = "lblClockNameText"
        Me.lblClockNameText.Size = New System.Drawing.Size(105, 13)
        Me.lblClockNameText.TabIndex = 129
        Me.lblClockNameText.Text = "Clock Name"
        '
        'lblPasswordText
        '
        Me.lblPasswordText.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblPasswordText.Location = New System.Drawing.Point(101, 47)
        Me.lblPasswordText.Name = "lblPasswordText"
        Me.lblPasswordText.Size = New System.Drawing.Size(105, 13)
        Me.lblPasswordText.TabIndex = 130
        Me.lblPasswordText.Text = "123456"
        '
        'btnChangeSettings
        '
        Me.btnChangeSettings.Location = New System.Drawing.Point(212, 16)
        Me.btnChangeSettings.Name = "btnChangeSettings"
        Me.btnChangeSettings.Size = New System.Drawing.Size(75, 23)
        Me.btnChangeSettings.TabIndex = 2
        Me.btnChangeSettings.Text = "Change..."
        Me.btnChangeSettings.UseVisualStyleBackColor = True
        '
        'gboxChange
        '
        Me.gboxChange.Controls.Add(Me.btnChangeSettings)
        Me.gboxChange.Controls.Add(Me.lblPasswordText)
        Me.gboxChange.Controls.Add(Me.lblClockNameText)
        Me.gboxChange.Controls.Add(Me.lblPassword)
        Me.gboxChange.Controls.Add(Me.lblClockName)
        Me.gboxChange.Location = New System.Drawing.Point(131, 90)
        Me.gboxChange.Name = "gboxChange"
        Me.gboxChange.Size = New System.Drawing.Size(316, 77)
        Me.gboxChange.TabIndex = 132
        Me.gboxChange.TabStop = False
        '
        'btnGetPastTrans
        '
        Me.btnGetPastTrans.Location = New System.Drawing.Point(24, 508)
        Me.btnGetPastTrans.Name = "btnGetPastTrans"
        Me.btnGetPastTrans.Size = New System.Drawing.Size(157, 26)
        Me.btnGetPastTrans.TabIndex = 133
        Me.btnGetPastTrans.Text = "Get Past Transactions..."
        Me.btnGetPastTrans.UseVisualStyleBackColor = True
        '
        'Label8
        '
        Me.Label8.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(69, 273)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(378, 36)
        Me.Label8.TabIndex = 134
        Me.Label8.Text = "When employees clock in or out, include the clock's Location in the transaction d" & _
            "ata instead of the Location listed in the employee's profile."
        '
        'lblCommType
        '
        Me.lblCommType.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCommType.Location = New System.Drawing.Point(18, 18)
        Me.lblCommType.Name = "lblCommType"
        Me.lblCommType.Size = New System.Drawing.Size(107, 16)
        Me.lblCommType.TabIndex = 137
        Me.lblCommType.Text = "----"
        '
        'DiaBririniaSettings
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(466, 553)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.btnGetPastTrans)
        Me.Controls.Add(Me.gboxChange)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.chkEnableLocation)
        Me.Controls.Add(Me.chkNetworkEnabled)
        Me.Controls.Add(Me.cboxLocation)
        Me.Controls.Add(Me.LblMfgDate)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.gboxNetwork)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.lblDataLocationText)
        Me.Controls.Add(Me.lblNoTransText)
        Me.Controls.Add(Me.lblNoOfTrans)
        Me.Controls.Add(Me.lblVersionText)
        Me.Controls.Add(Me.lblVersion)
        Me.Controls.Add(Me.lblSNText)
        Me.Controls.Add(Me.lblSerialNumber)
        Me.Controls.Add(Me.btnSave)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.picClock)
        Me.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Name = "DiaBririniaSettings"
        Me.Text = "Bririnia Settings"
        Me.gboxNetwork.ResumeLayout(False)
        Me.gboxNetwork.PerformLayout()
        CType(Me.picClock, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gboxChange.ResumeLayout(False)
        Me.gboxChange.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents picClock As System.Windows.Forms.PictureBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents lblVersionText As System.Windows.Forms.Label
    Friend WithEvents lblVersion As System.Windows.Forms.Label
    Friend WithEvents lblSNText As System.Windows.Forms.Label
    Friend WithEvents lblSerialNumber As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents lblDataLocationText As System.Windows.Forms.Label
    Friend WithEvents lblNoTransText As System.Windows.Forms.Label
    Friend WithEvents lblNoOfTrans As System.Windows.Forms.Label
    Friend WithEvents lblClockName As System.Windows.Forms.Label
    Friend WithEvents chkEnableLocation As System.Windows.Forms.CheckBox
    Friend WithEvents cboxLocation As System.Windows.Forms.ComboBox
    Friend WithEvents lblPassword As System.Windows.Forms.Label
    Friend WithEvents gboxNetwork As System.Windows.Forms.GroupBox
    Friend WithEvents LblMfgDate As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents chkNetworkEnabled As System.Windows.Forms.CheckBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents lblClockNameText As System.Windows.Forms.Label
    Friend WithEvents lblPasswordText As System.Windows.Forms.Label
    Friend WithEvents btnChangeSettings As System.Windows.Forms.Button
    Friend WithEvents gboxChange As System.Windows.Forms.GroupBox
    Friend WithEvents lblSubnet As System.Windows.Forms.Label
    Friend WithEvents lblIP As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents lblMACAddress As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents btnGetPastTrans As System.Windows.Forms.Button
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents lblCommType As System.Windows.Forms.Label
End Class
