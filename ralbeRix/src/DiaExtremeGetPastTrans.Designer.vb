<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DiaExtremeGetPastTrans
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
        Me.NUDSubtractFromTail = New System.Windows.Forms.NumericUpDown()
        Me.btnGetTrans = New System.Windows.Forms.Button()
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.picStn2 = New System.Windows.Forms.PictureBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        CType(Me.NUDSubtractFromTail, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picStn2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(141, 66)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(325, 38)
        Me.Label1.TabIndex = 8
        Me.Label1.Text = "Set the number of past transactions you want to retrieve from the clock." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'NUDSubtractFromTail
        '
        Me.NUDSubtractFromTail.Font = New System.Drawing.Font("Trebuchet MS", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NUDSubtractFromTail.Location = New System.Drawing.Point(357, 113)
        Me.NUDSubtractFromTail.Maximum = New Decimal(New Integer() {110000, 0, 0, 0})
        Me.NUDSubtractFromTail.Name = "NUDSubtractFromTail"
        Me.NUDSubtractFromTail.Size = New System.Drawing.Size(68, 26)
        Me.NUDSubtractFromTail.TabIndex = 7
        Me.NUDSubtractFromTail.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.NUDSubtractFromTail.Value = New Decimal(New Integer() {100, 0, 0, 0})
        '
        'btnGetTrans
        '
        Me.btnGetTrans.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btnGetTrans.Location = New System.Drawing.Point(374, 174)
        Me.btnGetTrans.Name = "btnGetTrans"
        Me.btnGetTrans.Size = New System.Drawing.Size(80, 28)
        Me.btnGetTrans.TabIndex = 6
        Me.btnGetTrans.Text = "Next >>"
        Me.btnGetTrans.UseVisualStyleBackColor = True
        '
        'btnCancel
        '
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Location = New System.Drawing.Point(266, 174)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(80, 28)
        Me.btnCancel.TabIndex = 9
        Me.btnCancel.Text = "Cancel"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'picStn2
        '
        Me.picStn2.Image = My.Resources.Resources.Extreme_Icon
        Me.picStn2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.picStn2.Location = New System.Drawing.Point(27, 12)
        Me.picStn2.Name = "picStn2"
        Me.picStn2.Size = New System.Drawing.Size(90, 111)
        Me.picStn2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picStn2.TabIndex = 45
        Me.picStn2.TabStop = False
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(175, 118)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(176, 26)
        Me.Label2.TabIndex = 46
        Me.Label2.Text = "Number of Past Transactions:"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Trebuchet MS", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(187, 12)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(204, 24)
        Me.Label3.TabIndex = 90
        Me.Label3.Text = "Get Past Transactions"
        '
        'DiaExtremeGetPastTrans
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(489, 232)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.picStn2)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.NUDSubtractFromTail)
        Me.Controls.Add(Me.btnGetTrans)
        Me.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Name = "DiaExtremeGetPastTrans"
        Me.Text = "Get Past Transactions"
        CType(Me.NUDSubtractFromTail, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picStn2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents NUDSubtractFromTail As System.Windows.Forms.NumericUpDown
    Friend WithEvents btnGetTrans As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents picStn2 As System.Windows.Forms.PictureBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
End Class
