<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DiaAppSettings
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
        Me.btnClose = New System.Windows.Forms.Button()
        Me.lblWeekDefinition = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.lblPayPeriodDefinition = New System.Windows.Forms.Label()
        Me.lblPhoneTypeHeader = New System.Windows.Forms.Label()
        Me.lblTitle = New System.Windows.Forms.Label()
        Me.lblPhoneNumber = New System.Windows.Forms.Label()
        Me.lblName = New System.Windows.Forms.Label()
        Me.lblSN = New System.Windows.Forms.Label()
        Me.lbl1 = New System.Windows.Forms.Label()
        Me.cboxEnablePayPeriod = New System.Windows.Forms.CheckBox()
        Me.lblFirstDay = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.lblSecondDay = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.cboxEnableOT = New System.Windows.Forms.CheckBox()
        Me.cboxEnableWeeklyOT = New System.Windows.Forms.CheckBox()
        Me.cboxEnableDailyOT = New System.Windows.Forms.CheckBox()
        Me.cboxEnableRounding = New System.Windows.Forms.CheckBox()
        Me.lblWeeklyHours = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.lblDailyHours = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.lblRoundingMinutes = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.pic1 = New System.Windows.Forms.PictureBox()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        CType(Me.pic1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btnClose
        '
        Me.btnClose.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btnClose.Location = New System.Drawing.Point(194, 576)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(75, 26)
        Me.btnClose.TabIndex = 82
        Me.btnClose.Text = "Close"
        Me.btnClose.UseVisualStyleBackColor = True
        '
        'lblWeekDefinition
        '
        Me.lblWeekDefinition.Location = New System.Drawing.Point(153, 75)
        Me.lblWeekDefinition.Name = "lblWeekDefinition"
        Me.lblWeekDefinition.Size = New System.Drawing.Size(59, 16)
        Me.lblWeekDefinition.TabIndex = 93
        Me.lblWeekDefinition.Text = "Monday"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(48, 75)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(99, 16)
        Me.Label2.TabIndex = 92
        Me.Label2.Text = "Week Definition:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblPayPeriodDefinition
        '
        Me.lblPayPeriodDefinition.Location = New System.Drawing.Point(153, 40)
        Me.lblPayPeriodDefinition.Name = "lblPayPeriodDefinition"
        Me.lblPayPeriodDefinition.Size = New System.Drawing.Size(91, 16)
        Me.lblPayPeriodDefinition.TabIndex = 91
        Me.lblPayPeriodDefinition.Text = "Weekly"
        '
        'lblPhoneTypeHeader
        '
        Me.lblPhoneTypeHeader.AutoSize = True
        Me.lblPhoneTypeHeader.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPhoneTypeHeader.Location = New System.Drawing.Point(25, 40)
        Me.lblPhoneTypeHeader.Name = "lblPhoneTypeHeader"
        Me.lblPhoneTypeHeader.Size = New System.Drawing.Size(122, 16)
        Me.lblPhoneTypeHeader.TabIndex = 90
        Me.lblPhoneTypeHeader.Text = "Pay Period Definition:"
        Me.lblPhoneTypeHeader.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblTitle
        '
        Me.lblTitle.AutoSize = True
        Me.lblTitle.Font = New System.Drawing.Font("Trebuchet MS", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTitle.Location = New System.Drawing.Point(176, 21)
        Me.lblTitle.Name = "lblTitle"
        Me.lblTitle.Size = New System.Drawing.Size(122, 24)
        Me.lblTitle.TabIndex = 88
        Me.lblTitle.Text = "App Settings"
        Me.lblTitle.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblPhoneNumber
        '
        Me.lblPhoneNumber.Location = New System.Drawing.Point(238, 88)
        Me.lblPhoneNumber.Name = "lblPhoneNumber"
        Me.lblPhoneNumber.Size = New System.Drawing.Size(164, 13)
        Me.lblPhoneNumber.TabIndex = 87
        Me.lblPhoneNumber.Text = "2880-000000"
        '
        'lblName
        '
        Me.lblName.Location = New System.Drawing.Point(238, 59)
        Me.lblName.Name = "lblName"
        Me.lblName.Size = New System.Drawing.Size(164, 13)
        Me.lblName.TabIndex = 86
        Me.lblName.Text = "Clock Name"
        '
        'lblSN
        '
        Me.lblSN.AutoSize = True
        Me.lblSN.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSN.Location = New System.Drawing.Point(141, 88)
        Me.lblSN.Name = "lblSN"
        Me.lblSN.Size = New System.Drawing.Size(91, 16)
        Me.lblSN.TabIndex = 85
        Me.lblSN.Text = "Phone Number:"
        Me.lblSN.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lbl1
        '
        Me.lbl1.AutoSize = True
        Me.lbl1.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl1.Location = New System.Drawing.Point(191, 59)
        Me.lbl1.Name = "lbl1"
        Me.lbl1.Size = New System.Drawing.Size(41, 16)
        Me.lbl1.TabIndex = 84
        Me.lbl1.Text = "Name:"
        Me.lbl1.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'cboxEnablePayPeriod
        '
        Me.cboxEnablePayPeriod.AutoSize = True
        Me.cboxEnablePayPeriod.Enabled = False
        Me.cboxEnablePayPeriod.Location = New System.Drawing.Point(16, 0)
        Me.cboxEnablePayPeriod.Name = "cboxEnablePayPeriod"
        Me.cboxEnablePayPeriod.Size = New System.Drawing.Size(175, 20)
        Me.cboxEnablePayPeriod.TabIndex = 94
        Me.cboxEnablePayPeriod.Text = "Pay Period Processing Enabled"
        Me.cboxEnablePayPeriod.UseVisualStyleBackColor = True
        '
        'lblFirstDay
        '
        Me.lblFirstDay.Location = New System.Drawing.Point(153, 105)
        Me.lblFirstDay.Name = "lblFirstDay"
        Me.lblFirstDay.Size = New System.Drawing.Size(59, 13)
        Me.lblFirstDay.TabIndex = 96
        Me.lblFirstDay.Text = "1"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(89, 102)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(58, 16)
        Me.Label3.TabIndex = 95
        Me.Label3.Text = "First Day:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblSecondDay
        '
        Me.lblSecondDay.Location = New System.Drawing.Point(153, 133)
        Me.lblSecondDay.Name = "lblSecondDay"
        Me.lblSecondDay.Size = New System.Drawing.Size(59, 16)
        Me.lblSecondDay.TabIndex = 98
        Me.lblSecondDay.Text = "15"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(71, 133)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(76, 16)
        Me.Label5.TabIndex = 97
        Me.Label5.Text = "Second Day:"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'cboxEnableOT
        '
        Me.cboxEnableOT.AutoSize = True
        Me.cboxEnableOT.Enabled = False
        Me.cboxEnableOT.Location = New System.Drawing.Point(17, 0)
        Me.cboxEnableOT.Name = "cboxEnableOT"
        Me.cboxEnableOT.Size = New System.Drawing.Size(115, 20)
        Me.cboxEnableOT.TabIndex = 99
        Me.cboxEnableOT.Text = "Overtime Enabled"
        Me.cboxEnableOT.UseVisualStyleBackColor = True
        '
        'cboxEnableWeeklyOT
        '
        Me.cboxEnableWeeklyOT.AutoSize = True
        Me.cboxEnableWeeklyOT.Enabled = False
        Me.cboxEnableWeeklyOT.Location = New System.Drawing.Point(27, 32)
        Me.cboxEnableWeeklyOT.Name = "cboxEnableWeeklyOT"
        Me.cboxEnableWeeklyOT.Size = New System.Drawing.Size(153, 20)
        Me.cboxEnableWeeklyOT.TabIndex = 100
        Me.cboxEnableWeeklyOT.Text = "Weekly Overtime Enabled"
        Me.cboxEnableWeeklyOT.UseVisualStyleBackColor = True
        '
        'cboxEnableDailyOT
        '
        Me.cboxEnableDailyOT.AutoSize = True
        Me.cboxEnableDailyOT.Enabled = False
        Me.cboxEnableDailyOT.Location = New System.Drawing.Point(27, 90)
        Me.cboxEnableDailyOT.Name = "cboxEnableDailyOT"
        Me.cboxEnableDailyOT.Size = New System.Drawing.Size(142, 20)
        Me.cboxEnableDailyOT.TabIndex = 101
        Me.cboxEnableDailyOT.Text = "Daily Overtime Enabled"
        Me.cboxEnableDailyOT.UseVisualStyleBackColor = True
        '
        'cboxEnableRounding
        '
        Me.cboxEnableRounding.AutoSize = True
        Me.cboxEnableRounding.Checked = True
        Me.cboxEnableRounding.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cboxEnableRounding.Location = New System.Drawing.Point(16, 0)
        Me.cboxEnableRounding.Name = "cboxEnableRounding"
        Me.cboxEnableRounding.Size = New System.Drawing.Size(113, 20)
        Me.cboxEnableRounding.TabIndex = 102
        Me.cboxEnableRounding.Text = "Rounding Enabled"
        Me.cboxEnableRounding.UseVisualStyleBackColor = True
        '
        'lblWeeklyHours
        '
        Me.lblWeeklyHours.Location = New System.Drawing.Point(152, 56)
        Me.lblWeeklyHours.Name = "lblWeeklyHours"
        Me.lblWeeklyHours.Size = New System.Drawing.Size(70, 16)
        Me.lblWeeklyHours.TabIndex = 104
        Me.lblWeeklyHours.Text = "0.0"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(50, 55)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(96, 16)
        Me.Label7.TabIndex = 103
        Me.Label7.Text = "Any hours over:"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblDailyHours
        '
        Me.lblDailyHours.Location = New System.Drawing.Point(152, 113)
        Me.lblDailyHours.Name = "lblDailyHours"
        Me.lblDailyHours.Size = New System.Drawing.Size(48, 16)
        Me.lblDailyHours.TabIndex = 106
        Me.lblDailyHours.Text = "0.0"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(50, 113)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(96, 16)
        Me.Label9.TabIndex = 105
        Me.Label9.Text = "Any hours over:"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblRoundingMinutes
        '
        Me.lblRoundingMinutes.Location = New System.Drawing.Point(161, 41)
        Me.lblRoundingMinutes.Name = "lblRoundingMinutes"
        Me.lblRoundingMinutes.Size = New System.Drawing.Size(30, 21)
        Me.lblRoundingMinutes.TabIndex = 108
        Me.lblRoundingMinutes.Text = "0.0"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(23, 41)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(138, 16)
        Me.Label11.TabIndex = 107
        Me.Label11.Text = "Rounding to the nearest"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label12)
        Me.GroupBox1.Controls.Add(Me.cboxEnableRounding)
        Me.GroupBox1.Controls.Add(Me.lblRoundingMinutes)
        Me.GroupBox1.Controls.Add(Me.Label11)
        Me.GroupBox1.Location = New System.Drawing.Point(144, 466)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(279, 92)
        Me.GroupBox1.TabIndex = 109
        Me.GroupBox1.TabStop = False
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(197, 41)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(50, 16)
        Me.Label12.TabIndex = 109
        Me.Label12.Text = "minutes"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.cboxEnablePayPeriod)
        Me.GroupBox2.Controls.Add(Me.lblPhoneTypeHeader)
        Me.GroupBox2.Controls.Add(Me.lblPayPeriodDefinition)
        Me.GroupBox2.Controls.Add(Me.Label2)
        Me.GroupBox2.Controls.Add(Me.lblWeekDefinition)
        Me.GroupBox2.Controls.Add(Me.Label3)
        Me.GroupBox2.Controls.Add(Me.lblFirstDay)
        Me.GroupBox2.Controls.Add(Me.Label5)
        Me.GroupBox2.Controls.Add(Me.lblSecondDay)
        Me.GroupBox2.Location = New System.Drawing.Point(144, 118)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(279, 180)
        Me.GroupBox2.TabIndex = 110
        Me.GroupBox2.TabStop = False
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.cboxEnableOT)
        Me.GroupBox3.Controls.Add(Me.cboxEnableWeeklyOT)
        Me.GroupBox3.Controls.Add(Me.lblWeeklyHours)
        Me.GroupBox3.Controls.Add(Me.lblDailyHours)
        Me.GroupBox3.Controls.Add(Me.Label7)
        Me.GroupBox3.Controls.Add(Me.Label9)
        Me.GroupBox3.Controls.Add(Me.cboxEnableDailyOT)
        Me.GroupBox3.Location = New System.Drawing.Point(145, 304)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(278, 147)
        Me.GroupBox3.TabIndex = 111
        Me.GroupBox3.TabStop = False
        '
        'pic1
        '
        Me.pic1.Image = My.Resources.Resources.iPhone_Cloud_Icon
        Me.pic1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.pic1.Location = New System.Drawing.Point(12, 12)
        Me.pic1.Name = "pic1"
        Me.pic1.Size = New System.Drawing.Size(90, 111)
        Me.pic1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.pic1.TabIndex = 89
        Me.pic1.TabStop = False
        '
        'DiaAppSettings
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(473, 614)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.pic1)
        Me.Controls.Add(Me.lblTitle)
        Me.Controls.Add(Me.lblPhoneNumber)
        Me.Controls.Add(Me.lblName)
        Me.Controls.Add(Me.lblSN)
        Me.Controls.Add(Me.lbl1)
        Me.Controls.Add(Me.btnClose)
        Me.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Name = "DiaAppSettings"
        Me.Text = "App Settings"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        CType(Me.pic1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btnClose As System.Windows.Forms.Button
    Friend WithEvents lblWeekDefinition As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents lblPayPeriodDefinition As System.Windows.Forms.Label
    Friend WithEvents lblPhoneTypeHeader As System.Windows.Forms.Label
    Friend WithEvents pic1 As System.Windows.Forms.PictureBox
    Friend WithEvents lblTitle As System.Windows.Forms.Label
    Friend WithEvents lblPhoneNumber As System.Windows.Forms.Label
    Friend WithEvents lblName As System.Windows.Forms.Label
    Friend WithEvents lblSN As System.Windows.Forms.Label
    Friend WithEvents lbl1 As System.Windows.Forms.Label
    Friend WithEvents cboxEnablePayPeriod As System.Windows.Forms.CheckBox
    Friend WithEvents lblFirstDay As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents lblSecondDay As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents cboxEnableOT As System.Windows.Forms.CheckBox
    Friend WithEvents cboxEnableWeeklyOT As System.Windows.Forms.CheckBox
    Friend WithEvents cboxEnableDailyOT As System.Windows.Forms.CheckBox
    Friend WithEvents cboxEnableRounding As System.Windows.Forms.CheckBox
    Friend WithEvents lblWeeklyHours As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents lblDailyHours As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents lblRoundingMinutes As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
End Class
