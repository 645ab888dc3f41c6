Public Class DiaCloudDetected

    Private DP As String

    Public Sub New(ByVal DataPath As String)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        DP = DataPath

    End Sub

    Private Sub DiaCloudServiceQuestion_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        txtDropBoxLocation.Text = DP
    End Sub

    ''' <summary>
    ''' The text box is disabled, so the path saved here is always the one passed to New. The dialog
    ''' closes with OK afterwards.
    ''' </summary>
    Private Sub btnContinue_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnContinue.Click

        tpClockMod.tpCloudPath.Root = txtDropBoxLocation.Text
        tpCloudWizardMod.tpSetZalvaRexCloudPath(tpClockMod.tpCloudPath.Root)

    End Sub
End Class
