<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DiaBririniaUSBNetwork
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
        Me.components = New System.ComponentModel.Container()
        Me.picStn2 = New System.Windows.Forms.PictureBox()
        Me.lblUSBdrive = New System.Windows.Forms.Label()
        Me.picUSBDrive = New System.Windows.Forms.PictureBox()
        Me.Cancel_Button = New System.Windows.Forms.Button()
        Me.btnNext = New System.Windows.Forms.Button()
        Me.chkNetworkEnabled = New System.Windows.Forms.CheckBox()
        Me.gboxNetwork = New System.Windows.Forms.GroupBox()
        Me.gbStatic = New System.Windows.Forms.GroupBox()
        Me.txtSubnet = New IPAddress.IPAddress()
        Me.txtIpAddress = New IPAddress.IPAddress()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.rbStatic = New System.Windows.Forms.RadioButton()
        Me.rbDHCP = New System.Windows.Forms.RadioButton()
        Me.TimerCurrent = New System.Windows.Forms.Timer(Me.components)
        CType(Me.picStn2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picUSBDrive, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gboxNetwork.SuspendLayout()
        Me.gbStatic.SuspendLayout()
        Me.SuspendLayout()
        '
        'picStn2
        '
        Me.picStn2.Image = My.Resources.Resources.Bririnia_Icon
        Me.picStn2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.picStn2.Location = New System.Drawing.Point(12, 12)
        Me.picStn2.Name = "picStn2"
        Me.picStn2.Size = New System.Drawing.Size(90, 111)
        Me.picStn2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picStn2.TabIndex = 137
        Me.picStn2.TabStop = False
        '
        'lblUSBdrive
        '
        Me.lblUSBdrive.AutoSize = True
        Me.lblUSBdrive.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblUSBdrive.Location = New System.Drawing.Point(55, 257)
        Me.lblUSBdrive.Name = "lblUSBdrive"
        Me.lblUSBdrive.Size = New System.Drawing.Size(124, 16)
        Me.lblUSBdrive.TabIndex = 141
        Me.lblUSBdrive.Text = "USB Drive inserted as "
        '
        'picUSBDrive
        '
        Me.picUSBDrive.Image = My.Resources.Resources.USBIcon2_right
        Me.picUSBDrive.Location = New System.Drawing.Point(67, 204)
        Me.picUSBDrive.Name = "picUSBDrive"
        Me.picUSBDrive.Size = New System.Drawing.Size(100, 50)
        Me.picUSBDrive.TabIndex = 140
        Me.picUSBDrive.TabStop = False
        Me.picUSBDrive.Visible = False
        '
        'Cancel_Button
        '
        Me.Cancel_Button.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Cancel_Button.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Cancel_Button.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Cancel_Button.Location = New System.Drawing.Point(324, 226)
        Me.Cancel_Button.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Cancel_Button.Name = "Cancel_Button"
        Me.Cancel_Button.Size = New System.Drawing.Size(67, 28)
        Me.Cancel_Button.TabIndex = 139
        Me.Cancel_Button.Text = "Cancel"
        '
        'btnNext
        '
        Me.btnNext.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.btnNext.Enabled = False
        Me.btnNext.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnNext.Location = New System.Drawing.Point(422, 226)
        Me.btnNext.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnNext.Name = "btnNext"
        Me.btnNext.Size = New System.Drawing.Size(67, 28)
        Me.btnNext.TabIndex = 138
        Me.btnNext.Text = "Next >>"
        '
        'chkNetworkEnabled
        '
        Me.chkNetworkEnabled.Location = New System.Drawing.Point(155, 31)
        Me.chkNetworkEnabled.Name = "chkNetworkEnabled"
        Me.chkNetworkEnabled.Size = New System.Drawing.Size(126, 22)
        Me.chkNetworkEnabled.TabIndex = 143
        Me.chkNetworkEnabled.Text = "Network enabled"
        Me.chkNetworkEnabled.UseVisualStyleBackColor = True
        '
        'gboxNetwork
        '
        Me.gboxNetwork.Controls.Add(Me.gbStatic)
        Me.gboxNetwork.Controls.Add(Me.rbStatic)
        Me.gboxNetwork.Controls.Add(Me.rbDHCP)
        Me.gboxNetwork.Enabled = False
        Me.gboxNetwork.Location = New System.Drawing.Point(143, 38)
        Me.gboxNetwork.Name = "gboxNetwork"
        Me.gboxNetwork.Size = New System.Drawing.Size(355, 141)
        Me.gboxNetwork.TabIndex = 142
        Me.gboxNetwork.TabStop = False
        '
        'gbStatic
        '
        Me.gbStatic.Controls.Add(Me.txtSubnet)
        Me.gbStatic.Controls.Add(Me.txtIpAddress)
        Me.gbStatic.Controls.Add(Me.Label4)
        Me.gbStatic.Controls.Add(Me.Label3)
        Me.gbStatic.Location = New System.Drawing.Point(51, 45)
        Me.gbStatic.Name = "gbStatic"
        Me.gbStatic.Size = New System.Drawing.Size(271, 85)
        Me.gbStatic.TabIndex = 125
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
        'rbStatic
        '
        Me.rbStatic.AutoSize = True
        Me.rbStatic.Location = New System.Drawing.Point(118, 19)
        Me.rbStatic.Name = "rbStatic"
        Me.rbStatic.Size = New System.Drawing.Size(69, 20)
        Me.rbStatic.TabIndex = 124
        Me.rbStatic.Text = "Static IP"
        Me.rbStatic.UseVisualStyleBackColor = True
        '
        'rbDHCP
        '
        Me.rbDHCP.AutoSize = True
        Me.rbDHCP.Checked = True
        Me.rbDHCP.Location = New System.Drawing.Point(37, 21)
        Me.rbDHCP.Name = "rbDHCP"
        Me.rbDHCP.Size = New System.Drawing.Size(53, 20)
        Me.rbDHCP.TabIndex = 123
        Me.rbDHCP.TabStop = True
        Me.rbDHCP.Text = "DHCP"
        Me.rbDHCP.UseVisualStyleBackColor = True
        '
        'TimerCurrent
        '
        Me.TimerCurrent.Enabled = True
        Me.TimerCurrent.Interval = 1000
        '
        'DiaBririniaUSBNetwork
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(537, 292)
        Me.Controls.Add(Me.chkNetworkEnabled)
        Me.Controls.Add(Me.gboxNetwork)
        Me.Controls.Add(Me.lblUSBdrive)
        Me.Controls.Add(Me.picUSBDrive)
        Me.Controls.Add(Me.Cancel_Button)
        Me.Controls.Add(Me.btnNext)
        Me.Controls.Add(Me.picStn2)
        Me.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Name = "DiaBririniaUSBNetwork"
        Me.Text = "Change Network Settings"
        CType(Me.picStn2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picUSBDrive, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gboxNetwork.ResumeLayout(False)
        Me.gboxNetwork.PerformLayout()
        Me.gbStatic.ResumeLayout(False)
        Me.gbStatic.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents picStn2 As System.Windows.Forms.PictureBox
    Friend WithEvents lblUSBdrive As System.Windows.Forms.Label
    Friend WithEvents picUSBDrive As System.Windows.Forms.PictureBox
    Friend WithEvents Cancel_Button As System.Windows.Forms.Button
    Friend WithEvents btnNext As System.Windows.Forms.Button
    Friend WithEvents chkNetworkEnabled As System.Windows.Forms.CheckBox
    Friend WithEvents gboxNetwork As System.Windows.Forms.GroupBox
    Friend WithEvents gbStatic As System.Windows.Forms.GroupBox
    Friend WithEvents txtSubnet As IPAddress.IPAddress
    Friend WithEvents txtIpAddress As IPAddress.IPAddress
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents rbStatic As System.Windows.Forms.RadioButton
    Friend WithEvents rbDHCP As System.Windows.Forms.RadioButton
    Friend WithEvents TimerCurrent As System.Windows.Forms.Timer
End Class
