<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class WizPCInstructions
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(WizPCInstructions))
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.btnExit = New System.Windows.Forms.Button
        Me.BtnNext = New System.Windows.Forms.Button
        Me.picPC = New System.Windows.Forms.PictureBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.lbl1Text = New System.Windows.Forms.Label
        Me.lbl2Text = New System.Windows.Forms.Label
        Me.lbl3Text = New System.Windows.Forms.Label
        Me.lbl4Text = New System.Windows.Forms.Label
        Me.lblNo1 = New System.Windows.Forms.Label
        Me.lblNo2 = New System.Windows.Forms.Label
        Me.lblNo3 = New System.Windows.Forms.Label
        Me.lblNo4 = New System.Windows.Forms.Label
        CType(Me.picPC, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Trebuchet MS", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(40, 452)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(423, 47)
        Me.Label2.TabIndex = 170
        Me.Label2.Text = "You can install the ZalvaRex PC software from your installation disk on as many P" & _
            "C as you have licenses."
        '
        'Label7
        '
        Me.Label7.Font = New System.Drawing.Font("Trebuchet MS", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(124, 67)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(324, 93)
        Me.Label7.TabIndex = 169
        Me.Label7.Text = resources.GetString("Label7.Text")
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Trebuchet MS", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(123, 24)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(294, 24)
        Me.Label1.TabIndex = 168
        Me.Label1.Text = "ZalvaRex PC Setup Instructions"
        '
        'btnExit
        '
        Me.btnExit.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnExit.DialogResult = System.Windows.Forms.DialogResult.Retry
        Me.btnExit.Location = New System.Drawing.Point(54, 550)
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Size = New System.Drawing.Size(80, 28)
        Me.btnExit.TabIndex = 167
        Me.btnExit.Text = "<< Prev"
        Me.btnExit.UseVisualStyleBackColor = True
        '
        'BtnNext
        '
        Me.BtnNext.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnNext.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.BtnNext.Location = New System.Drawing.Point(356, 550)
        Me.BtnNext.Name = "BtnNext"
        Me.BtnNext.Size = New System.Drawing.Size(80, 28)
        Me.BtnNext.TabIndex = 166
        Me.BtnNext.Text = "Close"
        Me.BtnNext.UseVisualStyleBackColor = True
        '
        'picPC
        '
        Me.picPC.Image = My.Resources.Resources.PC_Icon
        Me.picPC.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.picPC.Location = New System.Drawing.Point(20, 12)
        Me.picPC.Name = "picPC"
        Me.picPC.Size = New System.Drawing.Size(90, 111)
        Me.picPC.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picPC.TabIndex = 171
        Me.picPC.TabStop = False
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Trebuchet MS", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(30, 179)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(227, 20)
        Me.Label3.TabIndex = 172
        Me.Label3.Text = "To use ZalvaRex PC:"
        '
        'lbl1Text
        '
        Me.lbl1Text.Font = New System.Drawing.Font("Trebuchet MS", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl1Text.Location = New System.Drawing.Point(62, 215)
        Me.lbl1Text.Name = "lbl1Text"
        Me.lbl1Text.Size = New System.Drawing.Size(386, 47)
        Me.lbl1Text.TabIndex = 173
        Me.lbl1Text.Text = "Install the ZalvaRex PC software on the PCs where you want employees to clock in" & _
            " and out.  "
        '
        'lbl2Text
        '
        Me.lbl2Text.Font = New System.Drawing.Font("Trebuchet MS", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl2Text.Location = New System.Drawing.Point(62, 270)
        Me.lbl2Text.Name = "lbl2Text"
        Me.lbl2Text.Size = New System.Drawing.Size(319, 44)
        Me.lbl2Text.TabIndex = 174
        Me.lbl2Text.Text = "Run the ZalvaRex PC Software."
        '
        'lbl3Text
        '
        Me.lbl3Text.Font = New System.Drawing.Font("Trebuchet MS", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl3Text.Location = New System.Drawing.Point(62, 305)
        Me.lbl3Text.Name = "lbl3Text"
        Me.lbl3Text.Size = New System.Drawing.Size(371, 79)
        Me.lbl3Text.TabIndex = 175
        Me.lbl3Text.Text = "When an installation of ZalvaRex PC is run for the first time it will register w" & _
            "ith the ZalvaRex system and a ZalvaRex PC image will appear in LanriLin r" & _
            "epresenting this installation."
        '
        'lbl4Text
        '
        Me.lbl4Text.Font = New System.Drawing.Font("Trebuchet MS", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl4Text.Location = New System.Drawing.Point(62, 393)
        Me.lbl4Text.Name = "lbl4Text"
        Me.lbl4Text.Size = New System.Drawing.Size(355, 44)
        Me.lbl4Text.TabIndex = 176
        Me.lbl4Text.Text = "All clock in/out transactions generated at a PC installation will be recorded into" & _
            " the ZalvaRex system." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'lblNo1
        '
        Me.lblNo1.Font = New System.Drawing.Font("Trebuchet MS", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNo1.Location = New System.Drawing.Point(40, 215)
        Me.lblNo1.Name = "lblNo1"
        Me.lblNo1.Size = New System.Drawing.Size(23, 20)
        Me.lblNo1.TabIndex = 177
        Me.lblNo1.Text = "1."
        '
        'lblNo2
        '
        Me.lblNo2.Font = New System.Drawing.Font("Trebuchet MS", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNo2.Location = New System.Drawing.Point(36, 270)
        Me.lblNo2.Name = "lblNo2"
        Me.lblNo2.Size = New System.Drawing.Size(23, 20)
        Me.lblNo2.TabIndex = 178
        Me.lblNo2.Text = "2."
        '
        'lblNo3
        '
        Me.lblNo3.Font = New System.Drawing.Font("Trebuchet MS", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNo3.Location = New System.Drawing.Point(36, 305)
        Me.lblNo3.Name = "lblNo3"
        Me.lblNo3.Size = New System.Drawing.Size(23, 20)
        Me.lblNo3.TabIndex = 179
        Me.lblNo3.Text = "3."
        '
        'lblNo4
        '
        Me.lblNo4.Font = New System.Drawing.Font("Trebuchet MS", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNo4.Location = New System.Drawing.Point(36, 393)
        Me.lblNo4.Name = "lblNo4"
        Me.lblNo4.Size = New System.Drawing.Size(23, 20)
        Me.lblNo4.TabIndex = 180
        Me.lblNo4.Text = "4."
        '
        'WizPCInstructions
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(497, 606)
        Me.Controls.Add(Me.lblNo4)
        Me.Controls.Add(Me.lblNo3)
        Me.Controls.Add(Me.lblNo2)
        Me.Controls.Add(Me.lblNo1)
        Me.Controls.Add(Me.lbl4Text)
        Me.Controls.Add(Me.lbl3Text)
        Me.Controls.Add(Me.lbl2Text)
        Me.Controls.Add(Me.lbl1Text)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.picPC)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.btnExit)
        Me.Controls.Add(Me.BtnNext)
        Me.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Name = "WizPCInstructions"
        Me.Text = "ZalvaRex PC Setup Instructions"
        CType(Me.picPC, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents btnExit As System.Windows.Forms.Button
    Friend WithEvents BtnNext As System.Windows.Forms.Button
    Friend WithEvents picPC As System.Windows.Forms.PictureBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents lbl1Text As System.Windows.Forms.Label
    Friend WithEvents lbl2Text As System.Windows.Forms.Label
    Friend WithEvents lbl3Text As System.Windows.Forms.Label
    Friend WithEvents lbl4Text As System.Windows.Forms.Label
    Friend WithEvents lblNo1 As System.Windows.Forms.Label
    Friend WithEvents lblNo2 As System.Windows.Forms.Label
    Friend WithEvents lblNo3 As System.Windows.Forms.Label
    Friend WithEvents lblNo4 As System.Windows.Forms.Label
End Class
