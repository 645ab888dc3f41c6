<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DiaPCLicense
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
        Me.lblSecret = New System.Windows.Forms.Label()
        Me.btnEvaluate = New System.Windows.Forms.Button()
        Me.txtSN5 = New System.Windows.Forms.TextBox()
        Me.lblEvaluation = New System.Windows.Forms.Label()
        Me.lblMessage = New System.Windows.Forms.Label()
        Me.txtSN4 = New System.Windows.Forms.TextBox()
        Me.txtSN3 = New System.Windows.Forms.TextBox()
        Me.txtSN2 = New System.Windows.Forms.TextBox()
        Me.txtSN1 = New System.Windows.Forms.TextBox()
        Me.btnOK = New System.Windows.Forms.Button()
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.lblValid = New System.Windows.Forms.Label()
        Me.lblInValid = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'lblSecret
        '
        Me.lblSecret.Location = New System.Drawing.Point(12, 145)
        Me.lblSecret.Name = "lblSecret"
        Me.lblSecret.Size = New System.Drawing.Size(19, 17)
        Me.lblSecret.TabIndex = 37
        '
        'btnEvaluate
        '
        Me.btnEvaluate.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.btnEvaluate.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btnEvaluate.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnEvaluate.Location = New System.Drawing.Point(52, 117)
        Me.btnEvaluate.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnEvaluate.Name = "btnEvaluate"
        Me.btnEvaluate.Size = New System.Drawing.Size(68, 28)
        Me.btnEvaluate.TabIndex = 32
        Me.btnEvaluate.Text = "Evaluate"
        '
        'txtSN5
        '
        Me.txtSN5.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtSN5.Font = New System.Drawing.Font("Lucida Fax", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSN5.Location = New System.Drawing.Point(390, 44)
        Me.txtSN5.MaxLength = 6
        Me.txtSN5.Name = "txtSN5"
        Me.txtSN5.Size = New System.Drawing.Size(70, 22)
        Me.txtSN5.TabIndex = 31
        Me.txtSN5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblEvaluation
        '
        Me.lblEvaluation.Font = New System.Drawing.Font("Trebuchet MS", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEvaluation.ForeColor = System.Drawing.Color.DarkRed
        Me.lblEvaluation.Location = New System.Drawing.Point(91, 69)
        Me.lblEvaluation.Name = "lblEvaluation"
        Me.lblEvaluation.Size = New System.Drawing.Size(353, 23)
        Me.lblEvaluation.TabIndex = 34
        Me.lblEvaluation.Text = "There are x days remaining in the evaluation period."
        Me.lblEvaluation.Visible = False
        '
        'lblMessage
        '
        Me.lblMessage.Font = New System.Drawing.Font("Trebuchet MS", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMessage.ForeColor = System.Drawing.Color.Black
        Me.lblMessage.Location = New System.Drawing.Point(37, 18)
        Me.lblMessage.Name = "lblMessage"
        Me.lblMessage.Size = New System.Drawing.Size(423, 23)
        Me.lblMessage.TabIndex = 33
        Me.lblMessage.Text = "Enter the license number that came with your ZalvaRex software."
        '
        'txtSN4
        '
        Me.txtSN4.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtSN4.Font = New System.Drawing.Font("Lucida Fax", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSN4.Location = New System.Drawing.Point(306, 44)
        Me.txtSN4.MaxLength = 4
        Me.txtSN4.Name = "txtSN4"
        Me.txtSN4.Size = New System.Drawing.Size(70, 22)
        Me.txtSN4.TabIndex = 30
        Me.txtSN4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtSN3
        '
        Me.txtSN3.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtSN3.Font = New System.Drawing.Font("Lucida Fax", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSN3.Location = New System.Drawing.Point(222, 44)
        Me.txtSN3.MaxLength = 5
        Me.txtSN3.Name = "txtSN3"
        Me.txtSN3.Size = New System.Drawing.Size(67, 22)
        Me.txtSN3.TabIndex = 29
        Me.txtSN3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtSN2
        '
        Me.txtSN2.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtSN2.Font = New System.Drawing.Font("Lucida Fax", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSN2.Location = New System.Drawing.Point(136, 44)
        Me.txtSN2.MaxLength = 5
        Me.txtSN2.Name = "txtSN2"
        Me.txtSN2.Size = New System.Drawing.Size(70, 22)
        Me.txtSN2.TabIndex = 28
        Me.txtSN2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtSN1
        '
        Me.txtSN1.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtSN1.Font = New System.Drawing.Font("Lucida Fax", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSN1.Location = New System.Drawing.Point(52, 44)
        Me.txtSN1.MaxLength = 4
        Me.txtSN1.Name = "txtSN1"
        Me.txtSN1.Size = New System.Drawing.Size(68, 22)
        Me.txtSN1.TabIndex = 27
        Me.txtSN1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'btnOK
        '
        Me.btnOK.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.btnOK.Enabled = False
        Me.btnOK.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnOK.Location = New System.Drawing.Point(320, 117)
        Me.btnOK.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(67, 28)
        Me.btnOK.TabIndex = 6
        Me.btnOK.Text = "OK"
        '
        'btnCancel
        '
        Me.btnCancel.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnCancel.Location = New System.Drawing.Point(393, 117)
        Me.btnCancel.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(67, 28)
        Me.btnCancel.TabIndex = 5
        Me.btnCancel.Text = "Cancel"
        '
        'lblValid
        '
        Me.lblValid.Font = New System.Drawing.Font("Wingdings 2", 21.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.lblValid.ForeColor = System.Drawing.Color.Green
        Me.lblValid.Location = New System.Drawing.Point(464, 42)
        Me.lblValid.Name = "lblValid"
        Me.lblValid.Size = New System.Drawing.Size(26, 24)
        Me.lblValid.TabIndex = 36
        Me.lblValid.Text = "P"
        Me.lblValid.Visible = False
        '
        'lblInValid
        '
        Me.lblInValid.Font = New System.Drawing.Font("Wingdings 2", 21.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.lblInValid.ForeColor = System.Drawing.Color.DarkRed
        Me.lblInValid.Location = New System.Drawing.Point(464, 44)
        Me.lblInValid.Name = "lblInValid"
        Me.lblInValid.Size = New System.Drawing.Size(26, 24)
        Me.lblInValid.TabIndex = 35
        Me.lblInValid.Text = "O"
        Me.lblInValid.Visible = False
        '
        'DiaPCLicense
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(525, 171)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.lblSecret)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnEvaluate)
        Me.Controls.Add(Me.txtSN5)
        Me.Controls.Add(Me.lblEvaluation)
        Me.Controls.Add(Me.lblMessage)
        Me.Controls.Add(Me.txtSN4)
        Me.Controls.Add(Me.txtSN3)
        Me.Controls.Add(Me.txtSN2)
        Me.Controls.Add(Me.txtSN1)
        Me.Controls.Add(Me.lblValid)
        Me.Controls.Add(Me.lblInValid)
        Me.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Name = "DiaPCLicense"
        Me.Text = "License Number"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblSecret As System.Windows.Forms.Label
    Friend WithEvents btnEvaluate As System.Windows.Forms.Button
    Friend WithEvents txtSN5 As System.Windows.Forms.TextBox
    Friend WithEvents lblEvaluation As System.Windows.Forms.Label
    Friend WithEvents lblMessage As System.Windows.Forms.Label
    Friend WithEvents txtSN4 As System.Windows.Forms.TextBox
    Friend WithEvents txtSN3 As System.Windows.Forms.TextBox
    Friend WithEvents txtSN2 As System.Windows.Forms.TextBox
    Friend WithEvents txtSN1 As System.Windows.Forms.TextBox
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents lblValid As System.Windows.Forms.Label
    Friend WithEvents lblInValid As System.Windows.Forms.Label

End Class
