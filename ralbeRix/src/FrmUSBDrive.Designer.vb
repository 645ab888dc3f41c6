<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmUSBDrive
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
        Me.LblPrompt = New System.Windows.Forms.Label
        Me.LblUSBDetected = New System.Windows.Forms.Label
        Me.LblUSBDriveLetter = New System.Windows.Forms.Label
        Me.TmrUSB = New System.Windows.Forms.Timer(Me.components)
        Me.btnCancel = New System.Windows.Forms.Button
        Me.btnInitialize = New System.Windows.Forms.Button
        Me.picUSB = New System.Windows.Forms.PictureBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        CType(Me.picUSB, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'LblPrompt
        '
        Me.LblPrompt.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblPrompt.Location = New System.Drawing.Point(73, 246)
        Me.LblPrompt.Name = "LblPrompt"
        Me.LblPrompt.Size = New System.Drawing.Size(322, 22)
        Me.LblPrompt.TabIndex = 2
        Me.LblPrompt.Text = "Insert the USB Drive to be initialized" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'LblUSBDetected
        '
        Me.LblUSBDetected.AutoSize = True
        Me.LblUSBDetected.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblUSBDetected.ForeColor = System.Drawing.Color.MidnightBlue
        Me.LblUSBDetected.Location = New System.Drawing.Point(118, 298)
        Me.LblUSBDetected.Name = "LblUSBDetected"
        Me.LblUSBDetected.Size = New System.Drawing.Size(187, 16)
        Me.LblUSBDetected.TabIndex = 5
        Me.LblUSBDetected.Text = "USB Drive detected on drive"
        Me.LblUSBDetected.Visible = False
        '
        'LblUSBDriveLetter
        '
        Me.LblUSBDriveLetter.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblUSBDriveLetter.ForeColor = System.Drawing.Color.MidnightBlue
        Me.LblUSBDriveLetter.Location = New System.Drawing.Point(302, 298)
        Me.LblUSBDriveLetter.Name = "LblUSBDriveLetter"
        Me.LblUSBDriveLetter.Size = New System.Drawing.Size(31, 21)
        Me.LblUSBDriveLetter.TabIndex = 4
        Me.LblUSBDriveLetter.Text = "C:"
        Me.LblUSBDriveLetter.Visible = False
        '
        'TmrUSB
        '
        Me.TmrUSB.Enabled = True
        Me.TmrUSB.Interval = 200
        '
        'btnCancel
        '
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Location = New System.Drawing.Point(47, 381)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 29)
        Me.btnCancel.TabIndex = 6
        Me.btnCancel.Text = "Cancel"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'btnInitialize
        '
        Me.btnInitialize.Location = New System.Drawing.Point(316, 381)
        Me.btnInitialize.Name = "btnInitialize"
        Me.btnInitialize.Size = New System.Drawing.Size(127, 29)
        Me.btnInitialize.TabIndex = 7
        Me.btnInitialize.Text = "Initialize USB Drive >>"
        Me.btnInitialize.UseVisualStyleBackColor = True
        '
        'picUSB
        '
        Me.picUSB.Image = Global.ralbeRix.My.Resources.Resources.USBIcon2_right
        Me.picUSB.Location = New System.Drawing.Point(175, 317)
        Me.picUSB.Name = "picUSB"
        Me.picUSB.Size = New System.Drawing.Size(100, 50)
        Me.picUSB.TabIndex = 8
        Me.picUSB.TabStop = False
        Me.picUSB.Visible = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(74, 268)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(315, 16)
        Me.Label1.TabIndex = 9
        Me.Label1.Text = "(If the USB Drive is already inserted, remove it and reinsert.)"
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Trebuchet MS", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(506, 22)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(322, 22)
        Me.Label2.TabIndex = 10
        Me.Label2.Text = "Initialize ZalvaRex USB Drive"
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(49, 45)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(315, 36)
        Me.Label3.TabIndex = 11
        Me.Label3.Text = "Initializing a USB drive helps the ZalvaRex software identify which drive to use" & _
            " for data transfer. " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(49, 108)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(315, 43)
        Me.Label4.TabIndex = 12
        Me.Label4.Text = "Most likely.  However ZalvaRex can only guarantee that USB drives purchased from" & _
            " ZalvaRex will function properly. " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("Trebuchet MS", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(33, 25)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(322, 22)
        Me.Label5.TabIndex = 13
        Me.Label5.Text = "Why do I have to initialize a USB drive?"
        '
        'Label6
        '
        Me.Label6.Font = New System.Drawing.Font("Trebuchet MS", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(33, 87)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(322, 15)
        Me.Label6.TabIndex = 14
        Me.Label6.Text = "Can I use my own USB drive?"
        '
        'Label7
        '
        Me.Label7.Font = New System.Drawing.Font("Trebuchet MS", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(34, 150)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(362, 22)
        Me.Label7.TabIndex = 15
        Me.Label7.Text = "Will I lose any data on my USB drive by initializing it?"
        '
        'Label8
        '
        Me.Label8.Location = New System.Drawing.Point(54, 172)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(315, 28)
        Me.Label8.TabIndex = 16
        Me.Label8.Text = "No.   Initializing a drive does not format the drive." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label7)
        Me.GroupBox1.Controls.Add(Me.Label8)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Location = New System.Drawing.Point(25, 12)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(418, 209)
        Me.GroupBox1.TabIndex = 17
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "FAQ"
        '
        'FrmUSBDrive
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(468, 441)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.picUSB)
        Me.Controls.Add(Me.btnInitialize)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.LblUSBDetected)
        Me.Controls.Add(Me.LblUSBDriveLetter)
        Me.Controls.Add(Me.LblPrompt)
        Me.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Name = "FrmUSBDrive"
        Me.Text = "Intialize ZalvaRex USB Drive"
        CType(Me.picUSB, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents LblPrompt As System.Windows.Forms.Label
    Friend WithEvents LblUSBDetected As System.Windows.Forms.Label
    Friend WithEvents LblUSBDriveLetter As System.Windows.Forms.Label
    Friend WithEvents TmrUSB As System.Windows.Forms.Timer
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents btnInitialize As System.Windows.Forms.Button
    Friend WithEvents picUSB As System.Windows.Forms.PictureBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
End Class
