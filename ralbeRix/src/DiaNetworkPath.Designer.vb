<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DiaNetworkPath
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
        Me.lblDefaultDataPath = New System.Windows.Forms.Label
        Me.lblDataPathMessage = New System.Windows.Forms.Label
        Me.btnBrowse = New System.Windows.Forms.Button
        Me.tlpOQ_QuitButtons = New System.Windows.Forms.TableLayoutPanel
        Me.btnOK = New System.Windows.Forms.Button
        Me.btnCancel = New System.Windows.Forms.Button
        Me.fbdDataPath = New System.Windows.Forms.FolderBrowserDialog
        Me.tlpOQ_QuitButtons.SuspendLayout()
        Me.SuspendLayout()
        '
        'lblDefaultDataPath
        '
        Me.lblDefaultDataPath.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.lblDefaultDataPath.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblDefaultDataPath.Location = New System.Drawing.Point(125, 73)
        Me.lblDefaultDataPath.Name = "lblDefaultDataPath"
        Me.lblDefaultDataPath.Size = New System.Drawing.Size(339, 23)
        Me.lblDefaultDataPath.TabIndex = 9
        Me.lblDefaultDataPath.Text = "C:\tpNetwork"
        Me.lblDefaultDataPath.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblDataPathMessage
        '
        Me.lblDataPathMessage.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDataPathMessage.Location = New System.Drawing.Point(12, 23)
        Me.lblDataPathMessage.Name = "lblDataPathMessage"
        Me.lblDataPathMessage.Size = New System.Drawing.Size(455, 37)
        Me.lblDataPathMessage.TabIndex = 8
        Me.lblDataPathMessage.Text = "The clock profiles for this remote location will be stored in the following locat" & _
            "ion (recommended)."
        '
        'btnBrowse
        '
        Me.btnBrowse.Location = New System.Drawing.Point(15, 73)
        Me.btnBrowse.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnBrowse.Name = "btnBrowse"
        Me.btnBrowse.Size = New System.Drawing.Size(104, 23)
        Me.btnBrowse.TabIndex = 7
        Me.btnBrowse.Text = "Change Location"
        Me.btnBrowse.UseVisualStyleBackColor = True
        '
        'tlpOQ_QuitButtons
        '
        Me.tlpOQ_QuitButtons.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tlpOQ_QuitButtons.ColumnCount = 2
        Me.tlpOQ_QuitButtons.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.tlpOQ_QuitButtons.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.tlpOQ_QuitButtons.Controls.Add(Me.btnOK, 0, 0)
        Me.tlpOQ_QuitButtons.Controls.Add(Me.btnCancel, 1, 0)
        Me.tlpOQ_QuitButtons.Location = New System.Drawing.Point(318, 123)
        Me.tlpOQ_QuitButtons.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.tlpOQ_QuitButtons.Name = "tlpOQ_QuitButtons"
        Me.tlpOQ_QuitButtons.RowCount = 1
        Me.tlpOQ_QuitButtons.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.tlpOQ_QuitButtons.Size = New System.Drawing.Size(146, 36)
        Me.tlpOQ_QuitButtons.TabIndex = 6
        '
        'btnOK
        '
        Me.btnOK.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.btnOK.Location = New System.Drawing.Point(3, 4)
        Me.btnOK.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(67, 28)
        Me.btnOK.TabIndex = 0
        Me.btnOK.Text = "OK"
        '
        'btnCancel
        '
        Me.btnCancel.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Location = New System.Drawing.Point(76, 4)
        Me.btnCancel.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(67, 28)
        Me.btnCancel.TabIndex = 1
        Me.btnCancel.Text = "Cancel"
        '
        'DiaNetworkPath
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(480, 187)
        Me.Controls.Add(Me.lblDefaultDataPath)
        Me.Controls.Add(Me.lblDataPathMessage)
        Me.Controls.Add(Me.btnBrowse)
        Me.Controls.Add(Me.tlpOQ_QuitButtons)
        Me.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Name = "DiaNetworkPath"
        Me.tlpOQ_QuitButtons.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents lblDefaultDataPath As System.Windows.Forms.Label
    Friend WithEvents lblDataPathMessage As System.Windows.Forms.Label
    Friend WithEvents btnBrowse As System.Windows.Forms.Button
    Friend WithEvents tlpOQ_QuitButtons As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents fbdDataPath As System.Windows.Forms.FolderBrowserDialog
End Class
