<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class WizWhichClocks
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
        Me.btnExit = New System.Windows.Forms.Button()
        Me.BtnNext = New System.Windows.Forms.Button()
        Me.rbBririnia = New System.Windows.Forms.RadioButton()
        Me.rbExtreme = New System.Windows.Forms.RadioButton()
        Me.rbTap = New System.Windows.Forms.RadioButton()
        Me.rbPC = New System.Windows.Forms.RadioButton()
        Me.PnlNote = New System.Windows.Forms.Panel()
        Me.lblNote = New System.Windows.Forms.Label()
        Me.picPC = New System.Windows.Forms.PictureBox()
        Me.picTap = New System.Windows.Forms.PictureBox()
        Me.picExtreme = New System.Windows.Forms.PictureBox()
        Me.picBririnia = New System.Windows.Forms.PictureBox()
        Me.lblTab = New System.Windows.Forms.Label()
        Me.picPhone = New System.Windows.Forms.PictureBox()
        Me.rbPhone = New System.Windows.Forms.RadioButton()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.rbExtremeBlue = New System.Windows.Forms.RadioButton()
        Me.PnlNote.SuspendLayout()
        CType(Me.picPC, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picTap, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picExtreme, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picBririnia, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picPhone, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Trebuchet MS", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(65, 21)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(464, 24)
        Me.Label1.TabIndex = 156
        Me.Label1.Text = "Which of the following clocks do you want to add?"
        '
        'btnExit
        '
        Me.btnExit.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnExit.Location = New System.Drawing.Point(69, 382)
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Size = New System.Drawing.Size(93, 28)
        Me.btnExit.TabIndex = 159
        Me.btnExit.Text = "Close"
        Me.btnExit.UseVisualStyleBackColor = True
        '
        'BtnNext
        '
        Me.BtnNext.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnNext.Location = New System.Drawing.Point(578, 382)
        Me.BtnNext.Name = "BtnNext"
        Me.BtnNext.Size = New System.Drawing.Size(80, 28)
        Me.BtnNext.TabIndex = 158
        Me.BtnNext.Text = "Next >>"
        Me.BtnNext.UseVisualStyleBackColor = True
        '
        'rbBririnia
        '
        Me.rbBririnia.AutoSize = True
        Me.rbBririnia.BackColor = System.Drawing.Color.Transparent
        Me.rbBririnia.Font = New System.Drawing.Font("Trebuchet MS", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbBririnia.Location = New System.Drawing.Point(79, 184)
        Me.rbBririnia.Name = "rbBririnia"
        Me.rbBririnia.Size = New System.Drawing.Size(58, 22)
        Me.rbBririnia.TabIndex = 160
        Me.rbBririnia.Text = "Bririnia"
        Me.rbBririnia.UseVisualStyleBackColor = False
        '
        'rbExtreme
        '
        Me.rbExtreme.AutoSize = True
        Me.rbExtreme.Font = New System.Drawing.Font("Trebuchet MS", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbExtreme.Location = New System.Drawing.Point(172, 184)
        Me.rbExtreme.Name = "rbExtreme"
        Me.rbExtreme.Size = New System.Drawing.Size(76, 22)
        Me.rbExtreme.TabIndex = 161
        Me.rbExtreme.Text = "Extreme"
        Me.rbExtreme.UseVisualStyleBackColor = True
        '
        'rbTap
        '
        Me.rbTap.Font = New System.Drawing.Font("Trebuchet MS", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbTap.Location = New System.Drawing.Point(385, 184)
        Me.rbTap.Name = "rbTap"
        Me.rbTap.Size = New System.Drawing.Size(54, 22)
        Me.rbTap.TabIndex = 162
        Me.rbTap.Text = "Tap+"
        Me.rbTap.UseVisualStyleBackColor = True
        '
        'rbPC
        '
        Me.rbPC.AutoSize = True
        Me.rbPC.Font = New System.Drawing.Font("Trebuchet MS", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbPC.Location = New System.Drawing.Point(468, 184)
        Me.rbPC.Name = "rbPC"
        Me.rbPC.Size = New System.Drawing.Size(104, 22)
        Me.rbPC.TabIndex = 163
        Me.rbPC.Text = "ZalvaRex PC"
        Me.rbPC.UseVisualStyleBackColor = True
        '
        'PnlNote
        '
        Me.PnlNote.BackColor = System.Drawing.Color.Gainsboro
        Me.PnlNote.Controls.Add(Me.lblNote)
        Me.PnlNote.Location = New System.Drawing.Point(54, 221)
        Me.PnlNote.Name = "PnlNote"
        Me.PnlNote.Size = New System.Drawing.Size(625, 143)
        Me.PnlNote.TabIndex = 166
        Me.PnlNote.Visible = False
        '
        'lblNote
        '
        Me.lblNote.BackColor = System.Drawing.Color.Gainsboro
        Me.lblNote.Font = New System.Drawing.Font("Trebuchet MS", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNote.Location = New System.Drawing.Point(22, 15)
        Me.lblNote.Name = "lblNote"
        Me.lblNote.Size = New System.Drawing.Size(592, 115)
        Me.lblNote.TabIndex = 0
        Me.lblNote.Text = "If you don't wish to add any clocks at this time click 'Close'.   You can always " & _
            "add clocks at a later time from the setup menu." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'picPC
        '
        Me.picPC.Image = My.Resources.Resources.PC_Icon
        Me.picPC.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.picPC.Location = New System.Drawing.Point(471, 57)
        Me.picPC.Name = "picPC"
        Me.picPC.Size = New System.Drawing.Size(90, 111)
        Me.picPC.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picPC.TabIndex = 151
        Me.picPC.TabStop = False
        '
        'picTap
        '
        Me.picTap.Image = My.Resources.Resources.Tap_Icon
        Me.picTap.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.picTap.Location = New System.Drawing.Point(365, 57)
        Me.picTap.Name = "picTap"
        Me.picTap.Size = New System.Drawing.Size(90, 111)
        Me.picTap.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picTap.TabIndex = 150
        Me.picTap.TabStop = False
        '
        'picExtreme
        '
        Me.picExtreme.Image = My.Resources.Resources.Extreme_Icon
        Me.picExtreme.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.picExtreme.Location = New System.Drawing.Point(159, 57)
        Me.picExtreme.Name = "picExtreme"
        Me.picExtreme.Size = New System.Drawing.Size(90, 111)
        Me.picExtreme.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picExtreme.TabIndex = 149
        Me.picExtreme.TabStop = False
        '
        'picBririnia
        '
        Me.picBririnia.Image = My.Resources.Resources.Bririnia_Icon
        Me.picBririnia.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.picBririnia.Location = New System.Drawing.Point(57, 57)
        Me.picBririnia.Name = "picBririnia"
        Me.picBririnia.Size = New System.Drawing.Size(90, 111)
        Me.picBririnia.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picBririnia.TabIndex = 148
        Me.picBririnia.TabStop = False
        '
        'lblTab
        '
        Me.lblTab.BackColor = System.Drawing.Color.Gainsboro
        Me.lblTab.Location = New System.Drawing.Point(55, 168)
        Me.lblTab.Name = "lblTab"
        Me.lblTab.Size = New System.Drawing.Size(101, 53)
        Me.lblTab.TabIndex = 1
        '
        'picPhone
        '
        Me.picPhone.Image = My.Resources.Resources.iPhone_Icon
        Me.picPhone.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.picPhone.Location = New System.Drawing.Point(578, 57)
        Me.picPhone.Name = "picPhone"
        Me.picPhone.Size = New System.Drawing.Size(90, 111)
        Me.picPhone.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picPhone.TabIndex = 168
        Me.picPhone.TabStop = False
        '
        'rbPhone
        '
        Me.rbPhone.AutoSize = True
        Me.rbPhone.BackColor = System.Drawing.Color.White
        Me.rbPhone.Font = New System.Drawing.Font("Trebuchet MS", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbPhone.Location = New System.Drawing.Point(577, 184)
        Me.rbPhone.Name = "rbPhone"
        Me.rbPhone.Size = New System.Drawing.Size(100, 22)
        Me.rbPhone.TabIndex = 169
        Me.rbPhone.Text = "Smartphone"
        Me.rbPhone.UseVisualStyleBackColor = False
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = My.Resources.Resources.Extreme_Blue_Icon
        Me.PictureBox1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.PictureBox1.Location = New System.Drawing.Point(264, 57)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(90, 111)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox1.TabIndex = 170
        Me.PictureBox1.TabStop = False
        '
        'rbExtremeBlue
        '
        Me.rbExtremeBlue.AutoSize = True
        Me.rbExtremeBlue.Font = New System.Drawing.Font("Trebuchet MS", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbExtremeBlue.Location = New System.Drawing.Point(261, 184)
        Me.rbExtremeBlue.Name = "rbExtremeBlue"
        Me.rbExtremeBlue.Size = New System.Drawing.Size(107, 22)
        Me.rbExtremeBlue.TabIndex = 171
        Me.rbExtremeBlue.Text = "Extreme Blue"
        Me.rbExtremeBlue.UseVisualStyleBackColor = True
        '
        'WizWhichClocks
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(706, 443)
        Me.Controls.Add(Me.rbExtremeBlue)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.rbPhone)
        Me.Controls.Add(Me.picPhone)
        Me.Controls.Add(Me.PnlNote)
        Me.Controls.Add(Me.rbPC)
        Me.Controls.Add(Me.rbTap)
        Me.Controls.Add(Me.rbExtreme)
        Me.Controls.Add(Me.rbBririnia)
        Me.Controls.Add(Me.btnExit)
        Me.Controls.Add(Me.BtnNext)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.picPC)
        Me.Controls.Add(Me.picTap)
        Me.Controls.Add(Me.picExtreme)
        Me.Controls.Add(Me.picBririnia)
        Me.Controls.Add(Me.lblTab)
        Me.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Name = "WizWhichClocks"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Add a Clock"
        Me.TopMost = True
        Me.PnlNote.ResumeLayout(False)
        CType(Me.picPC, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picTap, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picExtreme, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picBririnia, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picPhone, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents picPC As System.Windows.Forms.PictureBox
    Friend WithEvents picTap As System.Windows.Forms.PictureBox
    Friend WithEvents picExtreme As System.Windows.Forms.PictureBox
    Friend WithEvents picBririnia As System.Windows.Forms.PictureBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents btnExit As System.Windows.Forms.Button
    Friend WithEvents BtnNext As System.Windows.Forms.Button
    Friend WithEvents rbBririnia As System.Windows.Forms.RadioButton
    Friend WithEvents rbExtreme As System.Windows.Forms.RadioButton
    Friend WithEvents rbTap As System.Windows.Forms.RadioButton
    Friend WithEvents rbPC As System.Windows.Forms.RadioButton
    Friend WithEvents PnlNote As System.Windows.Forms.Panel
    Friend WithEvents lblTab As System.Windows.Forms.Label
    Friend WithEvents lblNote As System.Windows.Forms.Label
    Friend WithEvents picPhone As System.Windows.Forms.PictureBox
    Friend WithEvents rbPhone As System.Windows.Forms.RadioButton
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents rbExtremeBlue As System.Windows.Forms.RadioButton
End Class
