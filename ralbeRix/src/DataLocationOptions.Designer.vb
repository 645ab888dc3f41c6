<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DataLocationOptions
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
        Me.lblHeader = New System.Windows.Forms.Label()
        Me.Cancel_Button = New System.Windows.Forms.Button()
        Me.btnFindDataset = New System.Windows.Forms.Button()
        Me.btnOpen = New System.Windows.Forms.Button()
        Me.lblExistingHeader = New System.Windows.Forms.Label()
        Me.ofdFindDatabase = New System.Windows.Forms.OpenFileDialog()
        Me.FolderBrowserDialog1 = New System.Windows.Forms.FolderBrowserDialog()
        Me.txtDataLocation = New System.Windows.Forms.TextBox()
        Me.SuspendLayout()
        '
        'lblHeader
        '
        Me.lblHeader.AutoSize = True
        Me.lblHeader.Font = New System.Drawing.Font("Trebuchet MS", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHeader.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblHeader.Location = New System.Drawing.Point(46, 22)
        Me.lblHeader.Name = "lblHeader"
        Me.lblHeader.Size = New System.Drawing.Size(274, 24)
        Me.lblHeader.TabIndex = 15
        Me.lblHeader.Text = "Locate the ZalvaRex Database"
        '
        'Cancel_Button
        '
        Me.Cancel_Button.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Cancel_Button.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Cancel_Button.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Cancel_Button.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Cancel_Button.Location = New System.Drawing.Point(276, 189)
        Me.Cancel_Button.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Cancel_Button.Name = "Cancel_Button"
        Me.Cancel_Button.Size = New System.Drawing.Size(80, 28)
        Me.Cancel_Button.TabIndex = 8
        Me.Cancel_Button.Text = "Cancel"
        Me.Cancel_Button.UseVisualStyleBackColor = True
        '
        'btnFindDataset
        '
        Me.btnFindDataset.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnFindDataset.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnFindDataset.Location = New System.Drawing.Point(394, 122)
        Me.btnFindDataset.Name = "btnFindDataset"
        Me.btnFindDataset.Size = New System.Drawing.Size(67, 20)
        Me.btnFindDataset.TabIndex = 14
        Me.btnFindDataset.Text = "Browse..."
        Me.btnFindDataset.UseVisualStyleBackColor = True
        '
        'btnOpen
        '
        Me.btnOpen.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.btnOpen.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnOpen.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnOpen.Location = New System.Drawing.Point(381, 189)
        Me.btnOpen.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnOpen.Name = "btnOpen"
        Me.btnOpen.Size = New System.Drawing.Size(80, 28)
        Me.btnOpen.TabIndex = 12
        Me.btnOpen.Text = "Open"
        Me.btnOpen.UseVisualStyleBackColor = True
        '
        'lblExistingHeader
        '
        Me.lblExistingHeader.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lblExistingHeader.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblExistingHeader.Location = New System.Drawing.Point(61, 56)
        Me.lblExistingHeader.Name = "lblExistingHeader"
        Me.lblExistingHeader.Size = New System.Drawing.Size(400, 40)
        Me.lblExistingHeader.TabIndex = 11
        Me.lblExistingHeader.Text = "Select an existing database and click ""Open,"" or click the button below to creat" & _
    "e a new database."
        '
        'ofdFindDatabase
        '
        Me.ofdFindDatabase.DefaultExt = "mdb"
        Me.ofdFindDatabase.DereferenceLinks = False
        Me.ofdFindDatabase.FileName = "tpData"
        Me.ofdFindDatabase.Filter = """ZalvaRex Database""|TPData.mdb"
        Me.ofdFindDatabase.InitialDirectory = "C:\"
        '
        'txtDataLocation
        '
        Me.txtDataLocation.Location = New System.Drawing.Point(64, 122)
        Me.txtDataLocation.Name = "txtDataLocation"
        Me.txtDataLocation.Size = New System.Drawing.Size(324, 20)
        Me.txtDataLocation.TabIndex = 16
        '
        'DataLocationOptions
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(514, 243)
        Me.Controls.Add(Me.txtDataLocation)
        Me.Controls.Add(Me.lblHeader)
        Me.Controls.Add(Me.Cancel_Button)
        Me.Controls.Add(Me.btnFindDataset)
        Me.Controls.Add(Me.btnOpen)
        Me.Controls.Add(Me.lblExistingHeader)
        Me.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Name = "DataLocationOptions"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblHeader As System.Windows.Forms.Label
    Friend WithEvents Cancel_Button As System.Windows.Forms.Button
    Friend WithEvents btnFindDataset As System.Windows.Forms.Button
    Friend WithEvents btnOpen As System.Windows.Forms.Button
    Friend WithEvents lblExistingHeader As System.Windows.Forms.Label
    Friend WithEvents ofdFindDatabase As System.Windows.Forms.OpenFileDialog
    Friend WithEvents FolderBrowserDialog1 As System.Windows.Forms.FolderBrowserDialog
    Friend WithEvents txtDataLocation As System.Windows.Forms.TextBox
End Class
