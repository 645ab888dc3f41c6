<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DiaAbout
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(DiaAbout))
        Me.OK_Button = New System.Windows.Forms.Button()
        Me.lblEdition = New System.Windows.Forms.Label()
        Me.gbPath = New System.Windows.Forms.GroupBox()
        Me.lblCloudPathValue = New System.Windows.Forms.Label()
        Me.lblCloudPath = New System.Windows.Forms.Label()
        Me.lblDataPathValue = New System.Windows.Forms.Label()
        Me.lblAppPathValue = New System.Windows.Forms.Label()
        Me.lblDataPath = New System.Windows.Forms.Label()
        Me.lblAppPath = New System.Windows.Forms.Label()
        Me.lblWarning = New System.Windows.Forms.Label()
        Me.lblCopyright = New System.Windows.Forms.Label()
        Me.lblProductName = New System.Windows.Forms.Label()
        Me.lblVersion = New System.Windows.Forms.Label()
        Me.gbPath.SuspendLayout()
        Me.SuspendLayout()
        '
        'OK_Button
        '
        Me.OK_Button.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.OK_Button.Location = New System.Drawing.Point(503, 388)
        Me.OK_Button.Name = "OK_Button"
        Me.OK_Button.Size = New System.Drawing.Size(67, 23)
        Me.OK_Button.TabIndex = 0
        Me.OK_Button.Text = "OK"
        '
        'lblEdition
        '
        Me.lblEdition.BackColor = System.Drawing.Color.Transparent
        Me.lblEdition.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEdition.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.lblEdition.Location = New System.Drawing.Point(192, 47)
        Me.lblEdition.Name = "lblEdition"
        Me.lblEdition.Size = New System.Drawing.Size(188, 24)
        Me.lblEdition.TabIndex = 29
        Me.lblEdition.Text = "Professional Edition"
        Me.lblEdition.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'gbPath
        '
        Me.gbPath.BackColor = System.Drawing.Color.Transparent
        Me.gbPath.Controls.Add(Me.lblCloudPathValue)
        Me.gbPath.Controls.Add(Me.lblCloudPath)
        Me.gbPath.Controls.Add(Me.lblDataPathValue)
        Me.gbPath.Controls.Add(Me.lblAppPathValue)
        Me.gbPath.Controls.Add(Me.lblDataPath)
        Me.gbPath.Controls.Add(Me.lblAppPath)
        Me.gbPath.Location = New System.Drawing.Point(14, 149)
        Me.gbPath.Name = "gbPath"
        Me.gbPath.Size = New System.Drawing.Size(572, 77)
        Me.gbPath.TabIndex = 26
        Me.gbPath.TabStop = False
        '
        'lblCloudPathValue
        '
        Me.lblCloudPathValue.BackColor = System.Drawing.Color.Transparent
        Me.lblCloudPathValue.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCloudPathValue.Location = New System.Drawing.Point(133, 49)
        Me.lblCloudPathValue.Name = "lblCloudPathValue"
        Me.lblCloudPathValue.Size = New System.Drawing.Size(390, 13)
        Me.lblCloudPathValue.TabIndex = 15
        Me.lblCloudPathValue.Text = "Cloud Path"
        '
        'lblCloudPath
        '
        Me.lblCloudPath.AutoSize = True
        Me.lblCloudPath.BackColor = System.Drawing.Color.Transparent
        Me.lblCloudPath.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCloudPath.Location = New System.Drawing.Point(12, 49)
        Me.lblCloudPath.Name = "lblCloudPath"
        Me.lblCloudPath.Size = New System.Drawing.Size(80, 13)
        Me.lblCloudPath.TabIndex = 14
        Me.lblCloudPath.Text = "Cloud Path:"
        Me.lblCloudPath.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblDataPathValue
        '
        Me.lblDataPathValue.BackColor = System.Drawing.Color.Transparent
        Me.lblDataPathValue.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDataPathValue.Location = New System.Drawing.Point(133, 31)
        Me.lblDataPathValue.Name = "lblDataPathValue"
        Me.lblDataPathValue.Size = New System.Drawing.Size(390, 13)
        Me.lblDataPathValue.TabIndex = 13
        Me.lblDataPathValue.Text = "Data path"
        '
        'lblAppPathValue
        '
        Me.lblAppPathValue.BackColor = System.Drawing.Color.Transparent
        Me.lblAppPathValue.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAppPathValue.Location = New System.Drawing.Point(133, 14)
        Me.lblAppPathValue.Name = "lblAppPathValue"
        Me.lblAppPathValue.Size = New System.Drawing.Size(390, 13)
        Me.lblAppPathValue.TabIndex = 12
        Me.lblAppPathValue.Text = "Application Path"
        '
        'lblDataPath
        '
        Me.lblDataPath.AutoSize = True
        Me.lblDataPath.BackColor = System.Drawing.Color.Transparent
        Me.lblDataPath.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDataPath.Location = New System.Drawing.Point(12, 31)
        Me.lblDataPath.Name = "lblDataPath"
        Me.lblDataPath.Size = New System.Drawing.Size(74, 13)
        Me.lblDataPath.TabIndex = 11
        Me.lblDataPath.Text = "Data Path:"
        Me.lblDataPath.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblAppPath
        '
        Me.lblAppPath.AutoSize = True
        Me.lblAppPath.BackColor = System.Drawing.Color.Transparent
        Me.lblAppPath.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAppPath.Location = New System.Drawing.Point(11, 14)
        Me.lblAppPath.Name = "lblAppPath"
        Me.lblAppPath.Size = New System.Drawing.Size(117, 13)
        Me.lblAppPath.TabIndex = 10
        Me.lblAppPath.Text = "Application Path:"
        Me.lblAppPath.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblWarning
        '
        Me.lblWarning.BackColor = System.Drawing.Color.Transparent
        Me.lblWarning.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblWarning.Location = New System.Drawing.Point(30, 315)
        Me.lblWarning.Name = "lblWarning"
        Me.lblWarning.Size = New System.Drawing.Size(548, 40)
        Me.lblWarning.TabIndex = 25
        Me.lblWarning.Text = resources.GetString("lblWarning.Text")
        Me.lblWarning.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblCopyright
        '
        Me.lblCopyright.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.lblCopyright.BackColor = System.Drawing.Color.Transparent
        Me.lblCopyright.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCopyright.Location = New System.Drawing.Point(45, 292)
        Me.lblCopyright.Name = "lblCopyright"
        Me.lblCopyright.Size = New System.Drawing.Size(511, 13)
        Me.lblCopyright.TabIndex = 23
        Me.lblCopyright.Text = "Copyright"
        Me.lblCopyright.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblProductName
        '
        Me.lblProductName.BackColor = System.Drawing.Color.Transparent
        Me.lblProductName.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblProductName.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.lblProductName.Location = New System.Drawing.Point(150, 20)
        Me.lblProductName.Name = "lblProductName"
        Me.lblProductName.Size = New System.Drawing.Size(280, 24)
        Me.lblProductName.TabIndex = 21
        Me.lblProductName.Text = "Product Name"
        Me.lblProductName.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblVersion
        '
        Me.lblVersion.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.lblVersion.BackColor = System.Drawing.Color.Transparent
        Me.lblVersion.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblVersion.Location = New System.Drawing.Point(177, 135)
        Me.lblVersion.Name = "lblVersion"
        Me.lblVersion.Size = New System.Drawing.Size(182, 13)
        Me.lblVersion.TabIndex = 20
        Me.lblVersion.Text = "Version"
        Me.lblVersion.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'DiaAbout
        '
        Me.AcceptButton = Me.OK_Button
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImage = My.Resources.Resources.About_screen
        Me.ClientSize = New System.Drawing.Size(598, 423)
        Me.Controls.Add(Me.lblEdition)
        Me.Controls.Add(Me.gbPath)
        Me.Controls.Add(Me.lblWarning)
        Me.Controls.Add(Me.lblCopyright)
        Me.Controls.Add(Me.lblProductName)
        Me.Controls.Add(Me.lblVersion)
        Me.Controls.Add(Me.OK_Button)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "DiaAbout"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "DiaAbout"
        Me.gbPath.ResumeLayout(False)
        Me.gbPath.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents OK_Button As System.Windows.Forms.Button
    Friend WithEvents lblEdition As System.Windows.Forms.Label
    Friend WithEvents gbPath As System.Windows.Forms.GroupBox
    Friend WithEvents lblDataPathValue As System.Windows.Forms.Label
    Friend WithEvents lblAppPathValue As System.Windows.Forms.Label
    Friend WithEvents lblDataPath As System.Windows.Forms.Label
    Friend WithEvents lblAppPath As System.Windows.Forms.Label
    Friend WithEvents lblWarning As System.Windows.Forms.Label
    Friend WithEvents lblCopyright As System.Windows.Forms.Label
    Friend WithEvents lblProductName As System.Windows.Forms.Label
    Friend WithEvents lblVersion As System.Windows.Forms.Label
    Friend WithEvents lblCloudPathValue As System.Windows.Forms.Label
    Friend WithEvents lblCloudPath As System.Windows.Forms.Label

End Class
