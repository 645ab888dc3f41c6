' Shows and edits the program's shared settings held in tpClockMod, persisting them to the current
' user's registry and, in local mode, to the database's cloud flag. On load, controls are filled
' from tpClockMod.tpSettings and tpSysInfo, and the daylight check boxes show, hide, enable or
' disable the date pickers. OK copies the controls back into tpSettings before Set_Settings reads
' those same fields into the registry, so that order must hold. Switching between local and remote
' mode writes a separate registry key and ends the process. The two location dialogs set change
' flags that are cleared each time the form loads.
Imports Microsoft.Win32
Public Class DiaSettings

    Private Sub DiaSettings_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim Use_Daylight As System.Globalization.DaylightTime
        Dim Year_Start As Integer
        Dim Use_Now As Date
        Dim udtSysInfo As alvovexDataTableAdapters.tblSystemTableAdapter
        'Set the current values.
        'Get the current values from the registry.
        ChkDiscardInvalidiButtons.Checked = tpClockMod.tpSettings.DiscardOrphans

        ' The handler is called directly because assigning Checked raises CheckedChanged only when
        ' the value differs from the designer's, so the picker visibility would otherwise not
        ' follow an unchanged value.
        ChkAdjustforDayLightSavingTime.Checked = tpClockMod.tpSettings.DaylightSaving
        ChkAdjustforDayLightSavingTime_CheckedChanged(Me, e)
        'Get the Daylight Saving Time for this year.
        Use_Now = Now
        Year_Start = Use_Now.Year
        ' Daylight start and end for the current year in the machine's local time zone, used as
        ' the automatic values.
        Use_Daylight = System.TimeZone.CurrentTimeZone.GetDaylightChanges(Year_Start)

        ' In automatic mode the pickers show the system dates and are locked; in manual mode they
        ' show the stored dates and can be edited. Changing ChkDayLightManualSet here also raises
        ' its CheckedChanged handler, which applies the same rules.
        If tpClockMod.tpSettings.DaylightManual = False Then
            ChkDayLightManualSet.Checked = False
            ' A zone without daylight saving gives Date.MinValue, below the pickers' range: they keep their dates.
            If Use_Daylight.Start > DTPDayLightStart.MinDate Then DTPDayLightStart.Value = Use_Daylight.Start
            If Use_Daylight.End > DTPDayLightEnds.MinDate Then DTPDayLightEnds.Value = Use_Daylight.End
            DTPDayLightEnds.Enabled = False
            DTPDayLightStart.Enabled = False
        Else
            ChkDayLightManualSet.Checked = True
            ' The stored strings are the "MMMM d, yyyy" text written on OK, parsed back with CDate
            ' under the current culture.
            DTPDayLightStart.Value = CDate(tpClockMod.tpSettings.DaylightStart)
            DTPDayLightEnds.Value = CDate(tpClockMod.tpSettings.DaylightEnd)
            DTPDayLightEnds.Enabled = True
            DTPDayLightStart.Enabled = True
        End If

        ' A remote installation hides cloud collection and shows its remote location; a local one
        ' reads the cloud flag from the database through the system table adapter.
        If tpClockMod.tpSysInfo.Remote Then
            btnSwitchModes.Text = "Switch to Local Mode..."

            lblHeader.Text = "ZalvaRex Cloud Settings: Remote"

            chkCollectDataFromCloud.Visible = False

            gboxRemoteLocation.Visible = True
            lblRemoteLocation.Text = tpClockMod.tpSysInfo.Location
        Else
            btnSwitchModes.Text = "Switch to Remote Mode..."

            lblHeader.Text = "ZalvaRex Cloud Settings: Local"

            chkCollectDataFromCloud.Visible = True
            udtSysInfo = New alvovexDataTableAdapters.tblSystemTableAdapter
            chkCollectDataFromCloud.Checked = CBool(udtSysInfo.GetEnableCloudConnection())

            gboxCloudLocation.Visible = False
            ' The cloud folder group box is shown only while collection from the cloud is checked.
            If chkCollectDataFromCloud.Checked Then gboxCloudLocation.Visible = True
            gboxRemoteLocation.Visible = False
        End If
        lblCloudLocationPath.Text = tpClockMod.tpCloudPath.Root

        ' Cleared on each load so the flags record only location changes made while this dialog is
        ' open.
        tpClockMod.tpCloudLocationChange_F = False
        tpClockMod.tpRemoteLocationChange_F = False
        ' The Cloud tab is removed only for a local Pro installation that has no cloud connection.
        If tpClockMod.tpSysInfo.Remote = False And tpClockMod.tpSysInfo.Pro = True And tpClockMod.tpSysInfo.CloudConnection = False Then
            tcSystemSettings.TabPages.Remove(TabCloud)
        End If

    End Sub

    ''' <summary>
    ''' Shows or hides the two date pickers, their labels and the manual check box together.
    ''' </summary>
    Private Sub ChkAdjustforDayLightSavingTime_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChkAdjustforDayLightSavingTime.CheckedChanged
        If ChkAdjustforDayLightSavingTime.Checked Then
            DTPDayLightStart.Visible = True
            DTPDayLightEnds.Visible = True
            ChkDayLightManualSet.Visible = True
            LblDaylightSavingEnd.Visible = True
            LblDaylightSavingStart.Visible = True
        Else
            DTPDayLightStart.Visible = False
            DTPDayLightEnds.Visible = False
            ChkDayLightManualSet.Visible = False
            LblDaylightSavingEnd.Visible = False
            LblDaylightSavingStart.Visible = False

        End If
    End Sub

    ''' <summary>
    ''' Copies each control into tpSettings first, because Set_Settings takes its values from
    ''' tpSettings rather than from the controls. The Boolean result of Set_Settings is not checked
    ''' here.
    ''' </summary>
    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        'Save the settings.
        tpClockMod.tpSettings.DiscardOrphans = ChkDiscardInvalidiButtons.Checked
        tpClockMod.tpSettings.DaylightSaving = ChkAdjustforDayLightSavingTime.Checked
        tpClockMod.tpSettings.DaylightManual = ChkDayLightManualSet.Checked

        ' Dates are kept as text with the time part dropped; for example, a picker value of 10
        ' March at 2:00 becomes "March 10, yyyy" with the year filled in.
        tpClockMod.tpSettings.DaylightStart = Format(DTPDayLightStart.Value, "MMMM d, yyyy")
        tpClockMod.tpSettings.DaylightEnd = Format(DTPDayLightEnds.Value, "MMMM d, yyyy")

        Set_Settings()

        ' In remote mode nothing is written to the database; only the registry is updated.
        If tpClockMod.tpSysInfo.Remote Then
        Else
            ' The database flag, the in-memory CloudConnection flag and the cloud wizard's managed
            ' setting are each set to the same value so that they stay in step.
            Dim dtaSysInfo As New alvovexDataTableAdapters.tblSystemTableAdapter
            If chkCollectDataFromCloud.Checked = True Then
                Call dtaSysInfo.SetEnableCloudConnection(True)
                tpClockMod.tpSysInfo.CloudConnection = True
                Call tpCloudWizardMod.tpSetManagmentCloudEnabled(True)
            Else
                Call dtaSysInfo.SetEnableCloudConnection(False)
                tpClockMod.tpSysInfo.CloudConnection = False
                Call tpCloudWizardMod.tpSetManagmentCloudEnabled(False)
            End If
        End If

    End Sub
    'NOTE: This procedure is used to set the settings.  It will create the settings if 
    'they don't exist yet in the ZalvaRex folder in the registry or  load them to the settings record if they are there.
    Public Function Set_Settings() As Boolean
        ' Returns True when an existing key was updated, and False when the key had to be created
        ' with default values or an exception occurred.
        Dim Selected_Key As String
        Dim Selected_Reg As RegistryKey
        Set_Settings = True
        'Get the current values from the registry.
        Try
            Selected_Key = "Software\ZalvaRex Corporation\Time and Attendance IV\Extreme\"

            ' Opened writable; OpenSubKey returns Nothing when the key does not exist, which
            ' selects the create branch.
            Selected_Reg = Registry.CurrentUser.OpenSubKey(Selected_Key, True)
            If Selected_Reg IsNot Nothing Then
                ' SetValue stores a Boolean as the string "True" or "False".
                Selected_Reg.SetValue("DiscardOrphans", tpClockMod.tpSettings.DiscardOrphans)
                Selected_Reg.SetValue("DaylightSaving", tpClockMod.tpSettings.DaylightSaving)
                Selected_Reg.SetValue("DaylightManualSet", tpClockMod.tpSettings.DaylightManual)
                Selected_Reg.SetValue("DaylightStart", tpClockMod.tpSettings.DaylightStart)
                Selected_Reg.SetValue("DaylightEnd", tpClockMod.tpSettings.DaylightEnd)
                Selected_Reg.SetValue("AutoCloudTransfer", tpClockMod.tpSettings.AutoCloudTransfer)
            Else
                'The registry entries have not been created yet.  Load the current values into the registry.

                Dim Use_Daylight As System.Globalization.DaylightTime
                Dim Year_Start As Integer
                Dim Use_Now As Date

                ' When the key is created, DiscardOrphans, DaylightSaving and DaylightManual in
                ' tpSettings are overwritten with defaults and the dates with this year's system
                ' dates, so values already copied in from the dialog are replaced.
                Selected_Reg = Registry.CurrentUser.CreateSubKey(Selected_Key)
                Selected_Reg.SetValue("DiscardOrphans", True)
                tpClockMod.tpSettings.DiscardOrphans = True

                Selected_Reg.SetValue("DaylightSaving", True)
                tpClockMod.tpSettings.DaylightSaving = True
                Selected_Reg.SetValue("DaylightManualSet", False)
                tpClockMod.tpSettings.DaylightManual = False

                'Get the Daylight Saving Time from the computer.
                Use_Now = Now
                Year_Start = Use_Now.Year
                Use_Daylight = System.TimeZone.CurrentTimeZone.GetDaylightChanges(Year_Start)
                'Save a default value.
                Selected_Reg.SetValue("DaylightStart", Format(Use_Daylight.Start, "MMMM d, yyyy"))
                tpClockMod.tpSettings.DaylightStart = Format(Use_Daylight.Start, "MMMM d, yyyy")
                Selected_Reg.SetValue("DaylightEnd", Format(Use_Daylight.End, "MMMM d, yyyy"))
                tpClockMod.tpSettings.DaylightEnd = Format(Use_Daylight.End, "MMMM d, yyyy")
                Selected_Reg.SetValue("AutoCloudTransfer", tpClockMod.tpSettings.AutoCloudTransfer)
                Set_Settings = False    'Inform the calling routine was had to create the setting.
            End If

            ' Close runs only when no exception is thrown.
            Selected_Reg.Close()
        Catch
            Set_Settings = False
        End Try
    End Function



    ''' <summary>
    ''' Clearing the manual check resets the pickers to this year's system daylight dates and locks
    ''' them. Checking it unlocks them and keeps the dates they currently show.
    ''' </summary>
    Private Sub ChkDayLightManualSet_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChkDayLightManualSet.CheckedChanged
        Dim Use_Daylight As System.Globalization.DaylightTime
        Dim Year_Start As Integer
        Dim Use_Now As Date

        'Get the Daylight Saving Time for this year.
        Use_Now = Now
        Year_Start = Use_Now.Year
        Use_Daylight = System.TimeZone.CurrentTimeZone.GetDaylightChanges(Year_Start)

        If ChkDayLightManualSet.Checked = False Then
            ' The MinDate check prevents an assignment below the picker's range, as on load.
            If Use_Daylight.Start > DTPDayLightStart.MinDate Then DTPDayLightStart.Value = Use_Daylight.Start
            If Use_Daylight.End > DTPDayLightEnds.MinDate Then DTPDayLightEnds.Value = Use_Daylight.End
            DTPDayLightEnds.Enabled = False
            DTPDayLightStart.Enabled = False
        Else
            DTPDayLightEnds.Enabled = True
            DTPDayLightStart.Enabled = True
        End If

    End Sub

    ''' <summary>
    ''' Asks for confirmation, flips tpSysInfo.Remote, saves it under the Remote key and then
    ''' terminates the program. Answering No leaves every setting untouched.
    ''' </summary>
    Private Sub btnSwitchModes_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSwitchModes.Click
        Dim lRtn As Integer
        Dim lMsg As String
        Dim regRegistry As RegistryKey
        Dim strSubKey As String
        Dim fRemoteVal As Boolean

        If tpClockMod.tpSysInfo.Remote Then
            lMsg = "If this installation is switched to Local Mode then data collected from time clocks and/or collected from the cloud will be placed in the ZalvaRex database." & _
            "   All Data from Remote locations connected to the cloud as well as the time clocks that are connected directly to the local area network will be collect by this installation and stored in the ZalvaRex database." & vbCrLf & vbCrLf & _
            "There can only be one PC in your ZalvaRex system that can running in Local mode at any one time and it must have access to the ZalvaRex database." & vbCrLf & vbCrLf & _
            "Are you sure you want to switch to Local Mode?"

            lRtn = MsgBox(lMsg, MsgBoxStyle.Question + MsgBoxStyle.YesNo)

            If lRtn = vbYes Then
                btnSwitchModes.Text = "Switch to Remote Mode..."
                tpClockMod.tpSysInfo.Remote = False
            Else
                Exit Sub
            End If
        Else
            lMsg = "If this installation is set to Remote Mode then data collected from time clocks" & _
                    " will be transfered to the cloud or a shared folder.  Remote Mode has no direct access to the ZalvaRex database." & vbCrLf & vbCrLf & _
                    "This PC must have access to the Cloud or shared folder in order to run in Remote Mode." & vbCrLf & vbCrLf & _
                    "Are you sure you want to switch this installation of LanriLin to Remote Mode?"

            lRtn = MsgBox(lMsg, MsgBoxStyle.Question + MsgBoxStyle.YesNo)

            If lRtn = vbYes Then
                btnSwitchModes.Text = "Switch to Local Mode..."
                tpClockMod.tpSysInfo.Remote = True
            Else
                Exit Sub
            End If
        End If

        strSubKey = "Software\ZalvaRex Corporation\Time and Attendance IV\Remote\"
        ' OpenSubKey below relies on this call to make sure the Remote path exists before the
        ' value is written.
        Call CreateRegistryPathKeys(strSubKey, "CurrentUser")                 'Create the registry path if it doesn't exist and create the keys

        regRegistry = Registry.CurrentUser.OpenSubKey(strSubKey, True)

        fRemoteVal = tpClockMod.tpSysInfo.Remote
        regRegistry.SetValue("Remote", fRemoteVal)

        'Force shutdown of LanriLin
        Call regRegistry.Close()

        ' End stops the process at once, so no form closing code runs after the message.
        Call MsgBox("LanriLin will now be shutdown and must be restarted.", MsgBoxStyle.Information)
        End
    End Sub

    ''' <summary>
    ''' Opens the cloud path dialog with the current root. On OK the label is read again from
    ''' tpCloudPath.Root, which this handler never sets, so it shows whatever that dialog stored.
    ''' </summary>
    Private Sub btnBrowse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBrowse.Click
        Dim dia As DiaCloudPathLocate

        dia = New DiaCloudPathLocate(tpClockMod.tpCloudPath.Root)
        Call dia.ShowDialog()
        If dia.DialogResult = Windows.Forms.DialogResult.OK Then
            tpClockMod.tpCloudLocationChange_F = True
            lblCloudLocationPath.Text = tpClockMod.tpCloudPath.Root
        End If

    End Sub

    Private Sub chkCollectDataFromCloud_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkCollectDataFromCloud.CheckedChanged
        ' Keeps the cloud folder group box visible exactly while collection is checked.
        gboxCloudLocation.Visible = chkCollectDataFromCloud.Checked
    End Sub

    ''' <summary>
    ''' As with Browse, the label is read again from tpSysInfo.Location after OK, so it shows
    ''' whatever DiaRemoteLocation stored, and the change flag is set for later use.
    ''' </summary>
    Private Sub btnChangeLocation_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnChangeLocation.Click
        Dim dia As DiaRemoteLocation

        dia = New DiaRemoteLocation
        Call dia.ShowDialog()
        If dia.DialogResult = Windows.Forms.DialogResult.OK Then
            tpClockMod.tpRemoteLocationChange_F = True
            lblRemoteLocation.Text = tpClockMod.tpSysInfo.Location
        End If
    End Sub
End Class
