<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DiaConnectionCheck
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
        Me.Label1 = New System.Windows.Forms.Label()
        Me.lblDot1 = New System.Windows.Forms.Label()
        Me.lblDot2 = New System.Windows.Forms.Label()
        Me.lblDot3 = New System.Windows.Forms.Label()
        Me.lblDot4 = New System.Windows.Forms.Label()
        Me.lblDot5 = New System.Windows.Forms.Label()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.lblDot6 = New System.Windows.Forms.Label()
        Me.lblDot7 = New System.Windows.Forms.Label()
        Me.lblDot8 = New System.Windows.Forms.Label()
        Me.lblDot9 = New System.Windows.Forms.Label()
        Me.lblDot10 = New System.Windows.Forms.Label()
        Me.lblDot11 = New System.Windows.Forms.Label()
        Me.lblDot12 = New System.Windows.Forms.Label()
        Me.lblDot13 = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(35, 12)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(239, 16)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Bririnia Clock Network Connection Check..."
        '
        'lblDot1
        '
        Me.lblDot1.Font = New System.Drawing.Font("Wingdings 2", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.lblDot1.ForeColor = System.Drawing.Color.DarkGray
        Me.lblDot1.Location = New System.Drawing.Point(40, 41)
        Me.lblDot1.Name = "lblDot1"
        Me.lblDot1.Size = New System.Drawing.Size(17, 15)
        Me.lblDot1.TabIndex = 133
        Me.lblDot1.Text = "˜"
        '
        'lblDot2
        '
        Me.lblDot2.Font = New System.Drawing.Font("Wingdings 2", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.lblDot2.ForeColor = System.Drawing.Color.DarkGray
        Me.lblDot2.Location = New System.Drawing.Point(60, 41)
        Me.lblDot2.Name = "lblDot2"
        Me.lblDot2.Size = New System.Drawing.Size(17, 15)
        Me.lblDot2.TabIndex = 134
        Me.lblDot2.Text = "˜"
        '
        'lblDot3
        '
        Me.lblDot3.Font = New System.Drawing.Font("Wingdings 2", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.lblDot3.ForeColor = System.Drawing.Color.DarkGray
        Me.lblDot3.Location = New System.Drawing.Point(80, 41)
        Me.lblDot3.Name = "lblDot3"
        Me.lblDot3.Size = New System.Drawing.Size(17, 15)
        Me.lblDot3.TabIndex = 135
        Me.lblDot3.Text = "˜"
        '
        'lblDot4
        '
        Me.lblDot4.Font = New System.Drawing.Font("Wingdings 2", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.lblDot4.ForeColor = System.Drawing.Color.DarkGray
        Me.lblDot4.Location = New System.Drawing.Point(100, 41)
        Me.lblDot4.Name = "lblDot4"
        Me.lblDot4.Size = New System.Drawing.Size(17, 15)
        Me.lblDot4.TabIndex = 136
        Me.lblDot4.Text = "˜"
        '
        'lblDot5
        '
        Me.lblDot5.Font = New System.Drawing.Font("Wingdings 2", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.lblDot5.ForeColor = System.Drawing.Color.DarkGray
        Me.lblDot5.Location = New System.Drawing.Point(120, 41)
        Me.lblDot5.Name = "lblDot5"
        Me.lblDot5.Size = New System.Drawing.Size(17, 15)
        Me.lblDot5.TabIndex = 137
        Me.lblDot5.Text = "˜"
        '
        'Timer1
        '
        Me.Timer1.Enabled = True
        Me.Timer1.Interval = 500
        '
        'lblDot6
        '
        Me.lblDot6.Font = New System.Drawing.Font("Wingdings 2", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.lblDot6.ForeColor = System.Drawing.Color.DarkGray
        Me.lblDot6.Location = New System.Drawing.Point(140, 41)
        Me.lblDot6.Name = "lblDot6"
        Me.lblDot6.Size = New System.Drawing.Size(17, 15)
        Me.lblDot6.TabIndex = 138
        Me.lblDot6.Text = "˜"
        '
        'lblDot7
        '
        Me.lblDot7.Font = New System.Drawing.Font("Wingdings 2", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.lblDot7.ForeColor = System.Drawing.Color.DarkGray
        Me.lblDot7.Location = New System.Drawing.Point(160, 41)
        Me.lblDot7.Name = "lblDot7"
        Me.lblDot7.Size = New System.Drawing.Size(17, 15)
        Me.lblDot7.TabIndex = 139
        Me.lblDot7.Text = "˜"
        '
        'lblDot8
        '
        Me.lblDot8.Font = New System.Drawing.Font("Wingdings 2", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.lblDot8.ForeColor = System.Drawing.Color.DarkGray
        Me.lblDot8.Location = New System.Drawing.Point(180, 41)
        Me.lblDot8.Name = "lblDot8"
        Me.lblDot8.Size = New System.Drawing.Size(17, 15)
        Me.lblDot8.TabIndex = 140
        Me.lblDot8.Text = "˜"
        '
        'lblDot9
        '
        Me.lblDot9.Font = New System.Drawing.Font("Wingdings 2", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.lblDot9.ForeColor = System.Drawing.Color.DarkGray
        Me.lblDot9.Location = New System.Drawing.Point(200, 41)
        Me.lblDot9.Name = "lblDot9"
        Me.lblDot9.Size = New System.Drawing.Size(17, 15)
        Me.lblDot9.TabIndex = 141
        Me.lblDot9.Text = "˜"
        '
        'lblDot10
        '
        Me.lblDot10.Font = New System.Drawing.Font("Wingdings 2", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.lblDot10.ForeColor = System.Drawing.Color.DarkGray
        Me.lblDot10.Location = New System.Drawing.Point(220, 41)
        Me.lblDot10.Name = "lblDot10"
        Me.lblDot10.Size = New System.Drawing.Size(17, 15)
        Me.lblDot10.TabIndex = 142
        Me.lblDot10.Text = "˜"
        '
        'lblDot11
        '
        Me.lblDot11.Font = New System.Drawing.Font("Wingdings 2", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.lblDot11.ForeColor = System.Drawing.Color.DarkGray
        Me.lblDot11.Location = New System.Drawing.Point(240, 41)
        Me.lblDot11.Name = "lblDot11"
        Me.lblDot11.Size = New System.Drawing.Size(17, 15)
        Me.lblDot11.TabIndex = 143
        Me.lblDot11.Text = "˜"
        '
        'lblDot12
        '
        Me.lblDot12.Font = New System.Drawing.Font("Wingdings 2", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.lblDot12.ForeColor = System.Drawing.Color.DarkGray
        Me.lblDot12.Location = New System.Drawing.Point(260, 41)
        Me.lblDot12.Name = "lblDot12"
        Me.lblDot12.Size = New System.Drawing.Size(17, 15)
        Me.lblDot12.TabIndex = 144
        Me.lblDot12.Text = "˜"
        '
        'lblDot13
        '
        Me.lblDot13.Font = New System.Drawing.Font("Wingdings 2", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.lblDot13.ForeColor = System.Drawing.Color.DarkGray
        Me.lblDot13.Location = New System.Drawing.Point(280, 41)
        Me.lblDot13.Name = "lblDot13"
        Me.lblDot13.Size = New System.Drawing.Size(17, 15)
        Me.lblDot13.TabIndex = 145
        Me.lblDot13.Text = "˜"
        '
        'DiaConnectionCheck
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(355, 76)
        Me.ControlBox = False
        Me.Controls.Add(Me.lblDot13)
        Me.Controls.Add(Me.lblDot12)
        Me.Controls.Add(Me.lblDot11)
        Me.Controls.Add(Me.lblDot10)
        Me.Controls.Add(Me.lblDot9)
        Me.Controls.Add(Me.lblDot8)
        Me.Controls.Add(Me.lblDot7)
        Me.Controls.Add(Me.lblDot6)
        Me.Controls.Add(Me.lblDot5)
        Me.Controls.Add(Me.lblDot4)
        Me.Controls.Add(Me.lblDot3)
        Me.Controls.Add(Me.lblDot2)
        Me.Controls.Add(Me.lblDot1)
        Me.Controls.Add(Me.Label1)
        Me.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "DiaConnectionCheck"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lblDot1 As System.Windows.Forms.Label
    Friend WithEvents lblDot2 As System.Windows.Forms.Label
    Friend WithEvents lblDot3 As System.Windows.Forms.Label
    Friend WithEvents lblDot4 As System.Windows.Forms.Label
    Friend WithEvents lblDot5 As System.Windows.Forms.Label
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents lblDot6 As System.Windows.Forms.Label
    Friend WithEvents lblDot7 As System.Windows.Forms.Label
    Friend WithEvents lblDot8 As System.Windows.Forms.Label
    Friend WithEvents lblDot9 As System.Windows.Forms.Label
    Friend WithEvents lblDot10 As System.Windows.Forms.Label
    Friend WithEvents lblDot11 As System.Windows.Forms.Label
    Friend WithEvents lblDot12 As System.Windows.Forms.Label
    Friend WithEvents lblDot13 As System.Windows.Forms.Label
End Class
