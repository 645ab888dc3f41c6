Imports tpClockMod
Imports TPRegistryMod
Imports System.Reflection

Public Class DiaAbout

    ''' <summary>
    ''' Setting DialogResult before Close lets a caller that opened the dialog with ShowDialog read
    ''' OK as the result.
    ''' </summary>
    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    ''' <summary>
    ''' Fills every label when the form loads, from this program's assembly metadata and from the
    ''' tpSysInfo, TPDataPath and tpCloudPath values.
    ''' </summary>
    Private Sub DiaAbout_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Dim sTitle As String

        ' GetExecutingAssembly returns the assembly containing this code, so the title and version
        ' describe this program.
        Dim objAsm As Reflection.Assembly = Reflection.Assembly.GetExecutingAssembly
        Dim elm As Reflection.AssemblyName = objAsm.GetName
        sTitle = elm.Name
        ' A remote install shows its location instead of an edition.
        If tpSysInfo.Remote = True Then
            lblEdition.Text = "Remote: " & tpSysInfo.Location

        Else
            ' Later checks overwrite earlier ones, so if several flags are set the last matching
            ' one wins. If none is set, the designer text "Professional Edition" stays.
            If tpSysInfo.Retail = True Then lblEdition.Text = "Retail Edition"
            If tpSysInfo.Std = True Then lblEdition.Text = "Standard Edition"
            If tpSysInfo.Pro = True Then lblEdition.Text = "Professional Edition"
            If tpSysInfo.Ent = True Then lblEdition.Text = "Enterprise Edition"
            If tpSysInfo.Australian = True Then lblEdition.Text = "Australian Edition"
        End If
        lblVersion.Text = "Version: " & elm.Version.Major & "." & elm.Version.Minor & "     Build:" & elm.Version.Build

        ' GetDirectoryName drops the file name, so a database path "folder\file.db" shows as
        ' "folder".
        lblDataPathValue.Text = IO.Path.GetDirectoryName(TPDataPath.Database)
        lblAppPathValue.Text = IO.Path.GetDirectoryName(objAsm.Location)
        lblCloudPathValue.Text = tpCloudPath.Root

        Me.Text = String.Format("About {0}", sTitle)
        lblProductName.Text = sTitle
        ' Reads the AssemblyCopyright attribute of the application assembly.
        lblCopyright.Text = My.Application.Info.Copyright


    End Sub

End Class
