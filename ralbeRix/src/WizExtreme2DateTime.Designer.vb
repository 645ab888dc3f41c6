<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class WizExtreme2DateTime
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
        Me.components = New System.ComponentModel.Container
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.RBCurrentDateTime = New System.Windows.Forms.RadioButton
        Me.DTPTime = New System.Windows.Forms.DateTimePicker
        Me.RBAhead = New System.Windows.Forms.RadioButton
        Me.LblNow = New System.Windows.Forms.Label
        Me.DTPDate = New System.Windows.Forms.DateTimePicker
        Me.TimerCurrent = New System.Windows.Forms.Timer(Me.components)
        Me.BtnCancel = New System.Windows.Forms.Button
        Me.BtnPrev = New System.Windows.Forms.Button
        Me.BtnNext = New System.Windows.Forms.Button
        Me.picIcon = New System.Windows.Forms.PictureBox
        CType(Me.picIcon, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(418, 206)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(38, 14)
        Me.Label10.TabIndex = 120
        Me.Label10.Text = "Time:"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(184, 206)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(36, 16)
        Me.Label9.TabIndex = 119
        Me.Label9.Text = "Date:"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Font = New System.Drawing.Font("Trebuchet MS", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(183, 29)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(241, 24)
        Me.Label7.TabIndex = 116
        Me.Label7.Text = "Setting the date and time"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(159, 121)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(59, 16)
        Me.Label8.TabIndex = 118
        Me.Label8.Text = "PC Clock:"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'RBCurrentDateTime
        '
        Me.RBCurrentDateTime.AutoSize = True
        Me.RBCurrentDateTime.BackColor = System.Drawing.Color.Transparent
        Me.RBCurrentDateTime.Checked = True
        Me.RBCurrentDateTime.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RBCurrentDateTime.Location = New System.Drawing.Point(118, 98)
        Me.RBCurrentDateTime.Name = "RBCurrentDateTime"
        Me.RBCurrentDateTime.Size = New System.Drawing.Size(389, 20)
        Me.RBCurrentDateTime.TabIndex = 112
        Me.RBCurrentDateTime.TabStop = True
        Me.RBCurrentDateTime.Text = "Set the date and time on this clock to match this PC's date and time."
        Me.RBCurrentDateTime.UseVisualStyleBackColor = False
        '
        'DTPTime
        '
        Me.DTPTime.CustomFormat = "h:mm tt"
        Me.DTPTime.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DTPTime.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DTPTime.Location = New System.Drawing.Point(471, 206)
        Me.DTPTime.Name = "DTPTime"
        Me.DTPTime.ShowUpDown = True
        Me.DTPTime.Size = New System.Drawing.Size(73, 20)
        Me.DTPTime.TabIndex = 117
        Me.DTPTime.Value = New Date(2007, 6, 22, 0, 59, 0, 0)
        '
        'RBAhead
        '
        Me.RBAhead.AutoSize = True
        Me.RBAhead.BackColor = System.Drawing.Color.Transparent
        Me.RBAhead.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RBAhead.Location = New System.Drawing.Point(118, 182)
        Me.RBAhead.Name = "RBAhead"
        Me.RBAhead.Size = New System.Drawing.Size(418, 20)
        Me.RBAhead.TabIndex = 113
        Me.RBAhead.TabStop = True
        Me.RBAhead.Text = "Set the date and time on this clock to the date and time indicated below."
        Me.RBAhead.UseVisualStyleBackColor = False
        '
        'LblNow
        '
        Me.LblNow.BackColor = System.Drawing.Color.White
        Me.LblNow.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblNow.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblNow.ForeColor = System.Drawing.Color.Blue
        Me.LblNow.Location = New System.Drawing.Point(235, 121)
        Me.LblNow.Name = "LblNow"
        Me.LblNow.Size = New System.Drawing.Size(130, 16)
        Me.LblNow.TabIndex = 114
        Me.LblNow.Text = "Sep 22, 2007  3:00pm"
        Me.LblNow.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'DTPDate
        '
        Me.DTPDate.CustomFormat = "MMMM d, yyyy"
        Me.DTPDate.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DTPDate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DTPDate.Location = New System.Drawing.Point(235, 205)
        Me.DTPDate.Name = "DTPDate"
        Me.DTPDate.Size = New System.Drawing.Size(164, 20)
        Me.DTPDate.TabIndex = 115
        '
        'TimerCurrent
        '
        Me.TimerCurrent.Enabled = True
        Me.TimerCurrent.Interval = 1000
        '
        'BtnCancel
        '
        Me.BtnCancel.Location = New System.Drawing.Point(23, 310)
        Me.BtnCancel.Name = "BtnCancel"
        Me.BtnCancel.Size = New System.Drawing.Size(80, 28)
        Me.BtnCancel.TabIndex = 124
        Me.BtnCancel.Text = "Exit Wizard"
        Me.BtnCancel.UseVisualStyleBackColor = True
        '
        'BtnPrev
        '
        Me.BtnPrev.Location = New System.Drawing.Point(349, 310)
        Me.BtnPrev.Name = "BtnPrev"
        Me.BtnPrev.Size = New System.Drawing.Size(80, 28)
        Me.BtnPrev.TabIndex = 123
        Me.BtnPrev.Text = "<< Prev"
        Me.BtnPrev.UseVisualStyleBackColor = True
        '
        'BtnNext
        '
        Me.BtnNext.Location = New System.Drawing.Point(453, 310)
        Me.BtnNext.Name = "BtnNext"
        Me.BtnNext.Size = New System.Drawing.Size(80, 28)
        Me.BtnNext.TabIndex = 122
        Me.BtnNext.Text = "Next >>"
        Me.BtnNext.UseVisualStyleBackColor = True
        '
        'picIcon
        '
        Me.picIcon.Image = My.Resources.Resources.Extreme_Icon
        Me.picIcon.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.picIcon.Location = New System.Drawing.Point(12, 12)
        Me.picIcon.Name = "picIcon"
        Me.picIcon.Size = New System.Drawing.Size(90, 111)
        Me.picIcon.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picIcon.TabIndex = 125
        Me.picIcon.TabStop = False
        '
        'WizExtreme2DateTime
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(587, 363)
        Me.Controls.Add(Me.picIcon)
        Me.Controls.Add(Me.BtnCancel)
        Me.Controls.Add(Me.BtnPrev)
        Me.Controls.Add(Me.BtnNext)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.RBCurrentDateTime)
        Me.Controls.Add(Me.DTPTime)
        Me.Controls.Add(Me.RBAhead)
        Me.Controls.Add(Me.LblNow)
        Me.Controls.Add(Me.DTPDate)
        Me.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Name = "WizExtreme2DateTime"
        Me.Text = "Add Extreme Clock Wizard"
        CType(Me.picIcon, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents RBCurrentDateTime As System.Windows.Forms.RadioButton
    Friend WithEvents DTPTime As System.Windows.Forms.DateTimePicker
    Friend WithEvents RBAhead As System.Windows.Forms.RadioButton
    Friend WithEvents LblNow As System.Windows.Forms.Label
    Friend WithEvents DTPDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents TimerCurrent As System.Windows.Forms.Timer
    Friend WithEvents BtnCancel As System.Windows.Forms.Button
    Friend WithEvents BtnPrev As System.Windows.Forms.Button
    Friend WithEvents BtnNext As System.Windows.Forms.Button
    Friend WithEvents picIcon As System.Windows.Forms.PictureBox
End Class
