''' <summary>
''' Lets the user choose a folder for the shared network database and records it as the remote
''' database path. Loading the form preselects a folder, and Browse changes it. OK either copies the
''' template database from the application's Database folder into that folder or, after a Yes/No
''' prompt, adopts a tpNetwork.mdb already there. Either way, UpdatetpNetworkDatabase runs while
''' TPDataPath.Root briefly points at the chosen folder. The full file path then goes into
''' tpSysInfo.RemoteDBPath and the current user's registry, and the dialog returns OK.
''' </summary>
Public Class DiaNetworkPath

    Private Sub DiaNetworkPath_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' A blank Database setting shows the fixed default folder; otherwise the folder part
            ' of the stored remote database path is reused.
            If TPRegistryMod.TPDataPath.Database.Trim = "" Then
                lblDefaultDataPath.Text = "C:\tpData\"

            Else
                lblDefaultDataPath.Text = System.IO.Path.GetDirectoryName(tpClockMod.tpSysInfo.RemoteDBPath)
            End If

            fbdDataPath.SelectedPath = lblDefaultDataPath.Text
        Catch ex As Exception
            lblDefaultDataPath.Text = "C:\tpData\"
            fbdDataPath.SelectedPath = lblDefaultDataPath.Text
        End Try
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        Dim rkTPADS As Microsoft.Win32.RegistryKey
        Dim sKeyString As String
        Dim dst As ralbeRix.alvovexNetworkTableAdapters.tblSysTableAdapter
        Dim retVal As Integer
        Dim tpData As String

        ' Refuses folders under the application's install path, because updates would delete a
        ' database kept there.
        If lblDefaultDataPath.Text.Contains("ZalvaRex Applications") Then
            MsgBox("The database can not be created or saved in the application path of this program!" + ControlChars.CrLf + ControlChars.CrLf + "Doing so would cause the database to be deleted everytime you performed an update to the software.", MsgBoxStyle.Information)
            Exit Sub
        End If

        If System.IO.File.Exists(lblDefaultDataPath.Text + "\tpNetwork.mdb") = False Then
            If System.IO.Directory.Exists(lblDefaultDataPath.Text) = False Then
                System.IO.Directory.CreateDirectory(lblDefaultDataPath.Text)
            End If

            Try
                System.IO.File.Copy(TPUtilityMod.tpAppPath.Root + "\Database\tpNetwork.mdb", lblDefaultDataPath.Text + "\tpNetwork.mdb")

                ' Root is swapped to the chosen folder only for the update call and restored right
                ' after, so other code keeps its previous data root.
                tpData = TPRegistryMod.TPDataPath.Root
                TPRegistryMod.TPDataPath.Root = lblDefaultDataPath.Text

                tpClockMod.UpdatetpNetworkDatabase()

                TPRegistryMod.TPDataPath.Root = tpData

                ' A non-empty location name is written into the freshly copied database through
                ' the table adapter.
                If tpClockMod.tpSysInfo.Location <> "" Then
                    dst = New ralbeRix.alvovexNetworkTableAdapters.tblSysTableAdapter
                    dst.SetRemoteLocationName(tpClockMod.tpSysInfo.Location)
                End If

            Catch
                MsgBox("Error copying " + ControlChars.CrLf + ControlChars.CrLf + TPUtilityMod.tpAppPath.Root + "\Database\tpNetwork.mdb" + ControlChars.CrLf + ControlChars.CrLf + "To:" + ControlChars.CrLf + ControlChars.CrLf + lblDefaultDataPath.Text + "\tpNetwork.mdb", MsgBoxStyle.Exclamation)
                End
            End Try
        Else
            retVal = MsgBox("A ZalvaRex Database already exists in this directory.  There can only be one database per directory." + ControlChars.CrLf + ControlChars.CrLf + "Do you want to use this database instead of creating a new one?", MsgBoxStyle.YesNo + MsgBoxStyle.Question)

            ' Answering No leaves the dialog open with nothing saved.
            If retVal = vbNo Then Exit Sub

            tpData = TPRegistryMod.TPDataPath.Root
            TPRegistryMod.TPDataPath.Root = lblDefaultDataPath.Text

            tpClockMod.UpdatetpNetworkDatabase()

            TPRegistryMod.TPDataPath.Root = tpData
        End If

        tpClockMod.tpSysInfo.RemoteDBPath = lblDefaultDataPath.Text + "\tpNetwork.mdb"
        sKeyString = "Software\ZalvaRex Corporation\Time and Attendance IV\Remote\"

        ' The key is opened writable (True) so that SetValue can store the path under the current
        ' user's hive.
        rkTPADS = Microsoft.Win32.Registry.CurrentUser.OpenSubKey(sKeyString, True)
        rkTPADS.SetValue("RemoteDB Path", tpClockMod.tpSysInfo.RemoteDBPath)

        rkTPADS.Close()

        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub btnBrowse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBrowse.Click
        fbdDataPath.ShowDialog()
        ' If the browser is cancelled, SelectedPath keeps its earlier value, so the label stays
        ' unchanged.
        lblDefaultDataPath.Text = fbdDataPath.SelectedPath
    End Sub
End Class
