<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DiaExtremeSetDateAndTime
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
        Me.btnSave = New System.Windows.Forms.Button()
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.DTPTime = New System.Windows.Forms.DateTimePicker()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.RBCurrentDateTime = New System.Windows.Forms.RadioButton()
        Me.RBAhead = New System.Windows.Forms.RadioButton()
        Me.DTPDate = New System.Windows.Forms.DateTimePicker()
        Me.LblNow = New System.Windows.Forms.Label()
        Me.TimerCurrent = New System.Windows.Forms.Timer(Me.components)
        Me.picIcon = New System.Windows.Forms.PictureBox()
        CType(Me.picIcon, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btnSave
        '
        Me.btnSave.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btnSave.Location = New System.Drawing.Point(467, 198)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(80, 28)
        Me.btnSave.TabIndex = 0
        Me.btnSave.Text = "OK"
        Me.btnSave.UseVisualStyleBackColor = True
        '
        'btnCancel
        '
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Location = New System.Drawing.Point(370, 198)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(80, 28)
        Me.btnCancel.TabIndex = 1
        Me.btnCancel.Text = "Cancel"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(440, 138)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(38, 14)
        Me.Label10.TabIndex = 129
        Me.Label10.Text = "Time:"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(227, 138)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(34, 14)
        Me.Label9.TabIndex = 128
        Me.Label9.Text = "Date:"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(202, 80)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(59, 14)
        Me.Label8.TabIndex = 127
        Me.Label8.Text = "PC Clock:"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'DTPTime
        '
        Me.DTPTime.CustomFormat = "h:mm tt"
        Me.DTPTime.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DTPTime.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DTPTime.Location = New System.Drawing.Point(493, 138)
        Me.DTPTime.Name = "DTPTime"
        Me.DTPTime.ShowUpDown = True
        Me.DTPTime.Size = New System.Drawing.Size(73, 20)
        Me.DTPTime.TabIndex = 126
        Me.DTPTime.Value = New Date(2007, 6, 22, 0, 59, 0, 0)
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(123, 25)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(271, 14)
        Me.Label7.TabIndex = 125
        Me.Label7.Text = "Select the method for setting the date and time:"
        '
        'RBCurrentDateTime
        '
        Me.RBCurrentDateTime.AutoSize = True
        Me.RBCurrentDateTime.Checked = True
        Me.RBCurrentDateTime.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RBCurrentDateTime.Location = New System.Drawing.Point(140, 53)
        Me.RBCurrentDateTime.Name = "RBCurrentDateTime"
        Me.RBCurrentDateTime.Size = New System.Drawing.Size(392, 18)
        Me.RBCurrentDateTime.TabIndex = 121
        Me.RBCurrentDateTime.TabStop = True
        Me.RBCurrentDateTime.Text = "Set the date and time of the stations clock to match this PCs clock."
        Me.RBCurrentDateTime.UseVisualStyleBackColor = True
        '
        'RBAhead
        '
        Me.RBAhead.AutoSize = True
        Me.RBAhead.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RBAhead.Location = New System.Drawing.Point(140, 114)
        Me.RBAhead.Name = "RBAhead"
        Me.RBAhead.Size = New System.Drawing.Size(426, 18)
        Me.RBAhead.TabIndex = 122
        Me.RBAhead.TabStop = True
        Me.RBAhead.Text = "Set the date and time of the stations clock to the date and time indicated."
        Me.RBAhead.UseVisualStyleBackColor = True
        '
        'DTPDate
        '
        Me.DTPDate.CustomFormat = "MMMM d, yyyy"
        Me.DTPDate.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DTPDate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DTPDate.Location = New System.Drawing.Point(270, 138)
        Me.DTPDate.Name = "DTPDate"
        Me.DTPDate.Size = New System.Drawing.Size(154, 20)
        Me.DTPDate.TabIndex = 124
        '
        'LblNow
        '
        Me.LblNow.AutoSize = True
        Me.LblNow.BackColor = System.Drawing.Color.White
        Me.LblNow.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblNow.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblNow.ForeColor = System.Drawing.Color.Blue
        Me.LblNow.Location = New System.Drawing.Point(270, 78)
        Me.LblNow.Name = "LblNow"
        Me.LblNow.Size = New System.Drawing.Size(120, 16)
        Me.LblNow.TabIndex = 123
        Me.LblNow.Text = "Sep 22, 2007  3:00pm"
        '
        'TimerCurrent
        '
        Me.TimerCurrent.Enabled = True
        Me.TimerCurrent.Interval = 1000
        '
        'picIcon
        '
        Me.picIcon.Image = My.Resources.Resources.Extreme_Icon
        Me.picIcon.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.picIcon.Location = New System.Drawing.Point(27, 25)
        Me.picIcon.Name = "picIcon"
        Me.picIcon.Size = New System.Drawing.Size(90, 111)
        Me.picIcon.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picIcon.TabIndex = 132
        Me.picIcon.TabStop = False
        '
        'DiaExtremeSetDateAndTime
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(582, 256)
        Me.Controls.Add(Me.picIcon)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.DTPTime)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.RBCurrentDateTime)
        Me.Controls.Add(Me.RBAhead)
        Me.Controls.Add(Me.DTPDate)
        Me.Controls.Add(Me.LblNow)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnSave)
        Me.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Name = "DiaExtremeSetDateAndTime"
        Me.Text = "Set Date and Time"
        CType(Me.picIcon, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents DTPTime As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents RBCurrentDateTime As System.Windows.Forms.RadioButton
    Friend WithEvents RBAhead As System.Windows.Forms.RadioButton
    Friend WithEvents DTPDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents LblNow As System.Windows.Forms.Label
    Friend WithEvents TimerCurrent As System.Windows.Forms.Timer
    Friend WithEvents picIcon As System.Windows.Forms.PictureBox
End Class
