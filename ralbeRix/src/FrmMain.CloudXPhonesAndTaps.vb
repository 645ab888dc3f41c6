' Keeps phone and tap records in step between folders under the cloud path and the database tables
' behind taPhone and taTap. The two XBlue readers handle one folder per phone. Each one starts a
' PhoneStnRec from fixed defaults, overrides it from Settings.tps and Location.txt, then inserts
' or updates the phone row. Each X2835 text file in the folder becomes an Extreme properties file
' and is then deleted. UpdateCloudwithNetworkPhones works the other way, creating a folder and
' starter files for each typed phone row without touching files that already exist.
' UpdateNetworkWithCloudTaps reads each tap folder and inserts or updates its row.
Imports System.IO
Imports ralbeRix.tpClockMod
Imports System.Environment
Partial Public Class FrmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Reads every XBlue Android phone folder ("aP" plus the number) and writes its settings into
    ''' the database; a missing root folder makes the call do nothing. Nothing here catches
    ''' exceptions, so a failed file read or database call ends the whole pass and leaves later
    ''' folders for the next call.
    ''' </summary>
    Public Sub UpdateNetworkWithCloudaXPhones()

        If Not Directory.Exists(tpCloudPath.aXPhonePath) Then
            Exit Sub
        End If

        'update network directories
        Dim DirPaths As String() = Directory.GetDirectories(tpCloudPath.aXPhonePath, "aP*")
        Dim index As Integer = 0

        For Each d As String In DirPaths

            Dim phone As PhoneStnRec

            Dim sn As String = Path.GetFileName(d)
            ' The serial is the folder name with every "aP" removed, so folder aP5551234 gives
            ' 5551234. This value, not the Phone Number from Settings.tps, is the key for every
            ' database call below.
            sn = sn.Replace("aP", "")


            'set defaults
            phone.Name = "New Phone"
            ' Number starts as the folder serial and is replaced only by a Phone Number line; the
            ' insert and update calls pass sn rather than this field.
            phone.Number = sn

            ' Defaults apply field by field: a key missing from Settings.tps, or a missing file,
            ' leaves these values in place.
            phone.EnablePayPeriod = True
            phone.PayPeriodDef = "Bi-Weekly"
            phone.WeekDef = "Monday"
            phone.FirstDay = "1"
            phone.SecondDay = "15"

            phone.EnableOT = False
            phone.EnableWeeklyOT = True
            ' Overtime thresholds are held in minutes: 40 * 60 = 2400 for the week and 8 * 60 =
            ' 480 for the day.
            phone.WeekHours = 40 * 60
            phone.EnableDailyOT = False
            phone.DailyHours = 8 * 60

            phone.EnableRounding = True
            phone.RoundingMinutes = 15

            phone.AMPM = True

            ' AppVersion stays "Unknown" unless the settings file has an AppVersion line.
            phone.AppVersion = "Unknown"

            'update phone record from settings file
            Dim settingsPath As String = d & "\Settings.tps"
            If File.Exists(settingsPath) Then
                Dim entries As String() = File.ReadAllLines(settingsPath)


                ' Each line is "key:value". Keys not listed below are ignored, and a later line
                ' for the same key overwrites an earlier one.
                For line As Integer = 0 To entries.Count - 1
                    Dim lineEntry As String = entries(line)
                    ' Split cuts at every colon, so only the text between the first and second
                    ' colon becomes the value: "Phone Name:Front:Desk" gives "Front". A line with
                    ' no colon has no pair(1) and throws, ending the method.
                    Dim pair As String() = lineEntry.Split(":")
                    Dim property1 As String = pair(0)
                    Dim value As String = pair(1)

                    ' Keys are matched exactly, including case and spaces, so "Phone Name :X"
                    ' matches nothing and is ignored.
                    Select Case property1
                        Case "Phone Name"
                            phone.Name = value
                        Case "Phone Number"
                            phone.Number = value
                        Case "Pay Period Enabled"
                            ' Boolean keys go through ConvertTrueFalse, so any text other than a
                            ' case-insensitive "true" turns the setting off.
                            phone.EnablePayPeriod = ConvertTrueFalse(value)
                        Case "Pay Period Type"
                            phone.PayPeriodDef = value
                        Case "Week Definition"
                            phone.WeekDef = value
                        Case "First Day"
                            phone.FirstDay = value
                        Case "Second Day"
                            phone.SecondDay = value
                        Case "Overtime Enabled"
                            phone.EnableOT = ConvertTrueFalse(value)
                        Case "Overtime Weekly Enabled"
                            phone.EnableWeeklyOT = ConvertTrueFalse(value)
                        Case "Overtime Weekly Hours"
                            phone.WeekHours = value
                        Case "Overtime Daily Enabled"
                            phone.EnableDailyOT = ConvertTrueFalse(value)
                        Case "Overtime Daily Hours"
                            phone.DailyHours = value
                        Case "Rounding Enabled"
                            phone.EnableRounding = ConvertTrueFalse(value)
                        Case "Rounding Minutes"
                            phone.RoundingMinutes = value
                        Case "AMPM"
                            phone.AMPM = ConvertTrueFalse(value)
                        Case "AppVersion"
                            phone.AppVersion = value
                    End Select


                Next
            End If

            'get location
            phone.EnableLocation = False
            ' With no Location.txt the phone gets the database's default location name and
            ' location tracking off.
            phone.Location = taLocation.GetDefaultLocationName

            'get location from file
            Dim locPath As String = d & "\Location.txt"
            If File.Exists(locPath) Then
                Dim entries As String() = File.ReadAllLines(locPath)
                ' Location.txt must have at least two lines: the location name, then a True/False
                ' line. That second line is assigned to EnableLocation directly rather than
                ' through ConvertTrueFalse, and a one-line file throws.
                phone.Location = entries(0).Trim
                phone.EnableLocation = entries(1).Trim
            End If

            'look for phone in database

            If taPhone.PhoneCount(sn) = 0 Then
                'phone is not in database, insert new phone
                taPhone.InsertEvveToPhone(phone.Name, sn, phone.Location, "XBlue Android", phone.EnableLocation, _
                                           phone.EnablePayPeriod, phone.PayPeriodDef, phone.WeekDef, phone.FirstDay, phone.SecondDay,
                                          phone.EnableOT, phone.EnableWeeklyOT, phone.WeekHours, phone.DailyHours,
                                          phone.EnableDailyOT, phone.EnableRounding, phone.RoundingMinutes, phone.AMPM, phone.AppVersion)


            Else
                ' Settings without a Phone Name line leave the placeholder. An existing phone then
                ' keeps the name already stored in the database instead of being renamed "New
                ' Phone", while a new phone is inserted with the placeholder.
                If phone.Name = "New Phone" Then
                    phone.Name = taPhone.GetName(sn).Trim
                End If
                'phone is in database, update name in database
                taPhone.UpdateEvveToPhone(phone.Name, phone.Location, "XBlue Android", phone.EnableLocation, _
                        phone.EnablePayPeriod, phone.PayPeriodDef, phone.WeekDef, phone.FirstDay, phone.SecondDay,
                        phone.EnableOT, phone.EnableWeeklyOT, phone.WeekHours, phone.EnableDailyOT, phone.DailyHours,
                        phone.EnableRounding, phone.RoundingMinutes, phone.AMPM, phone.AppVersion, sn)

                'update the regular phone table also
                taPhone.UpdatePhonebyNumber(phone.Name, phone.EnableLocation, phone.Location, sn)

            End If

            'upload Extremes
            Dim allPaths As String() = Directory.GetFiles(d, "X2835-*.txt")

            ' Each X2835-*.txt file in the phone folder describes one Extreme station, and its
            ' first line is the station name.
            For pp As Integer = 0 To allPaths.Count - 1
                Dim xstn As ExtremeStnRec
                Dim entries As String() = File.ReadAllLines(allPaths(pp))
                Dim fn As String = Path.GetFileName(allPaths(pp))
                Dim sn1 As String = fn.Replace(".txt", "")

                Dim newPath As String = Path.Combine(tpCloudPath.ExtremePath, sn1)
                ' The serial is the file name without ".txt" and with every "X" removed:
                ' X2835-0012.txt gives X2835-0012, then 2835-0012.
                sn1 = sn1.Replace("X", "")

                xstn.CompanyName = ""
                xstn.SN = sn1
                ' An empty file has no entries(0) and throws here, ending the method before the
                ' file is deleted.
                xstn.Name = entries(0)
                xstn.EnableLocation = False
                xstn.Head = 0
                xstn.Tail = 0
                xstn.LastImportdate = ""
                ' The station takes its location from tpSysInfo, not from the phone's own
                ' location.
                xstn.Location = tpSysInfo.Location
                xstn.MfgDate = ""
                xstn.NoTrans = 0
                xstn.ResetDate = ""
                ' This Android path always records version "Unknown"; the iPhone path reads the
                ' version from the file's second line.
                xstn.Version = "Unknown"
                xstn.Notes = ""
                xstn.Visible = True

                ' The text file is deleted only after CreateExtremePropertiesFile returns. If that
                ' call throws, the file stays in place and is processed again on the next pass.
                CreateExtremePropertiesFile(xstn)


                'delete temp file
                File.Delete(allPaths(pp))
            Next


        Next

    End Sub

    ''' <summary>
    ''' Same steps as the Android version, but for iP* folders, with type "XBlue iPhone" and the
    ''' clock version read from the file.
    ''' </summary>
    Public Sub UpdateNetworkWithCloudiXPhones()

        If Not Directory.Exists(tpCloudPath.iXPhonePath) Then
            Exit Sub
        End If

        'update network directories
        Dim DirPaths As String() = Directory.GetDirectories(tpCloudPath.iXPhonePath, "iP*")
        Dim index As Integer = 0

        For Each d In DirPaths

            Dim phone As PhoneStnRec

            Dim sn As String = Path.GetFileName(d)
            ' Same serial rule with the "iP" prefix: folder iP5551234 gives 5551234.
            sn = sn.Replace("iP", "")


            'set defaults
            phone.Name = "New Phone"
            phone.Number = sn

            phone.EnablePayPeriod = True
            phone.PayPeriodDef = "Bi-Weekly"
            phone.WeekDef = "Monday"
            phone.FirstDay = "1"
            phone.SecondDay = "15"

            phone.EnableOT = False
            phone.EnableWeeklyOT = True
            phone.WeekHours = 40 * 60
            phone.EnableDailyOT = False
            phone.DailyHours = 8 * 60

            phone.EnableRounding = True
            phone.RoundingMinutes = 15

            phone.AMPM = True

            phone.AppVersion = "Unknown"

            'update phone record from settings file
            Dim settingsPath As String = d & "\Settings.tps"
            If File.Exists(settingsPath) Then
                Dim entries As String() = File.ReadAllLines(settingsPath)


                For line As Integer = 0 To entries.Count - 1
                    Dim lineEntry As String = entries(line)
                    Dim pair As String() = lineEntry.Split(":")
                    Dim property1 As String = pair(0)
                    Dim value As String = pair(1)

                    Select Case property1
                        Case "Phone Name"
                            phone.Name = value
                        Case "Phone Number"
                            phone.Number = value
                        Case "Pay Period Enabled"
                            phone.EnablePayPeriod = ConvertTrueFalse(value)
                        Case "Pay Period Type"
                            phone.PayPeriodDef = value
                        Case "Week Definition"
                            phone.WeekDef = value
                        Case "First Day"
                            phone.FirstDay = value
                        Case "Second Day"
                            phone.SecondDay = value
                        Case "Overtime Enabled"
                            phone.EnableOT = ConvertTrueFalse(value)
                        Case "Overtime Weekly Enabled"
                            phone.EnableWeeklyOT = ConvertTrueFalse(value)
                        Case "Overtime Weekly Hours"
                            phone.WeekHours = value
                        Case "Overtime Daily Enabled"
                            phone.EnableDailyOT = ConvertTrueFalse(value)
                        Case "Overtime Daily Hours"
                            phone.DailyHours = value
                        Case "Rounding Enabled"
                            phone.EnableRounding = ConvertTrueFalse(value)
                        Case "Rounding Minutes"
                            phone.RoundingMinutes = value
                        Case "AMPM"
                            phone.AMPM = ConvertTrueFalse(value)
                        Case "AppVersion"
                            phone.AppVersion = value
                    End Select


                Next
            End If

            'get location
            phone.EnableLocation = False
            phone.Location = taLocation.GetDefaultLocationName

            'get location from file
            Dim locPath As String = d & "\Location.txt"
            If File.Exists(locPath) Then
                Dim entries As String() = File.ReadAllLines(locPath)
                phone.Location = entries(0).Trim
                phone.EnableLocation = entries(1).Trim
            End If

            'look for phone in database

            If taPhone.PhoneCount(sn) = 0 Then
                'phone is not in database, insert new phone
                taPhone.InsertEvveToPhone(phone.Name, sn, phone.Location, "XBlue iPhone", phone.EnableLocation, _
                                           phone.EnablePayPeriod, phone.PayPeriodDef, phone.WeekDef, phone.FirstDay, phone.SecondDay,
                                          phone.EnableOT, phone.EnableWeeklyOT, phone.WeekHours, phone.DailyHours,
                                          phone.EnableDailyOT, phone.EnableRounding, phone.RoundingMinutes, phone.AMPM, phone.AppVersion)


            Else
                If phone.Name = "New Phone" Then
                    phone.Name = taPhone.GetName(sn).Trim
                End If
                'phone is in database, update name in database
                taPhone.UpdateEvveToPhone(phone.Name, phone.Location, "XBlue iPhone", phone.EnableLocation, _
                        phone.EnablePayPeriod, phone.PayPeriodDef, phone.WeekDef, phone.FirstDay, phone.SecondDay,
                        phone.EnableOT, phone.EnableWeeklyOT, phone.WeekHours, phone.EnableDailyOT, phone.DailyHours,
                        phone.EnableRounding, phone.RoundingMinutes, phone.AMPM, phone.AppVersion, sn)

                'update the regular phone table also
                taPhone.UpdatePhonebyNumber(phone.Name, phone.EnableLocation, phone.Location, sn)

            End If

            'upload Extremes
            Dim allPaths As String() = Directory.GetFiles(d, "X2835-*.txt")

            For pp As Integer = 0 To allPaths.Count - 1
                Dim xstn As ExtremeStnRec
                Dim entries As String() = File.ReadAllLines(allPaths(pp))
                Dim fn As String = Path.GetFileName(allPaths(pp))
                Dim sn1 As String = fn.Replace(".txt", "")

                Dim newPath As String = Path.Combine(tpCloudPath.ExtremePath, sn1)
                sn1 = sn1.Replace("X", "")

                xstn.CompanyName = ""
                xstn.SN = sn1
                xstn.Name = entries(0)
                xstn.EnableLocation = False
                xstn.Head = 0
                xstn.Tail = 0
                xstn.LastImportdate = ""
                xstn.Location = tpSysInfo.Location
                xstn.MfgDate = ""
                xstn.NoTrans = 0
                xstn.ResetDate = ""
                ' The optional second line holds the version, trimmed; a one-line file keeps
                ' "Unknown".
                If entries.Length > 1 Then
                    xstn.Version = entries(1).Trim
                Else
                    xstn.Version = "Unknown"
                End If

                xstn.Notes = ""
                xstn.Visible = True

                CreateExtremePropertiesFile(xstn)


                'delete temp file
                File.Delete(allPaths(pp))
            Next


        Next

    End Sub

    ''' <summary>
    ''' Returns True only for the word "true" in any letter case. Spaces are not trimmed, so " true"
    ''' and "yes" both give False, and a null argument throws at ToUpper.
    ''' </summary>
    Public Function ConvertTrueFalse(v As String) As Boolean
        v = v.ToUpper
        If v = "TRUE" Then
            Return True
        Else
            Return False
        End If
    End Function

    ''' <summary>
    ''' Pushes every database phone out to the cloud tree. Each row's Type picks the root folder and
    ''' prefix, and the folder is created if needed. Starter files are written only where none
    ''' exist, so files already changed on the phone side are never overwritten.
    ''' </summary>
    Public Function UpdateCloudwithNetworkPhones()

        Dim PhonePath As String = ""

        ' The whole phone table is loaded on each call and walked row by row.
        Dim phoneTable As DataTable = taPhone.GetData

        For i = 0 To phoneTable.Rows.Count - 1
            Dim tRow As DataRow = phoneTable.Rows(i)

            'if type is empty, don't process 
            If IsDBNull(tRow("Type")) Then
                ' A null Type skips the row. A type matching none of the four cases below also
                ' writes nothing.
                GoTo Next_Record
            End If

            Select Case tRow("Type")
                Case "Android"
                    PhonePath = tpCloudPath.aPhonePath
                    ' The folder is "aP" plus the stored phone number under the Android root, e.g.
                    ' aP5551234.
                    PhonePath = Path.Combine(PhonePath, "aP" & tRow("PhoneNumber"))

                    If Not Directory.Exists(PhonePath) Then
                        Directory.CreateDirectory(PhonePath)
                    End If
                    'add
                    'name.txt
                    Dim filepath As String = ""
                    filepath = Path.Combine(PhonePath, "name.txt")
                    If Not File.Exists(filepath) Then
                        ' name.txt holds the row's LogicalName followed by a line break.
                        Call File.WriteAllText(filepath, tRow("LogicalName") & vbCrLf)

                    End If

                    'location.txt
                    filepath = Path.Combine(PhonePath, "Location.txt")
                    If Not File.Exists(filepath) Then
                        ' Location.txt gets the stored location and a "False" second line, the
                        ' two-line layout the readers above expect, so location tracking starts
                        ' off.
                        Call File.WriteAllText(filepath, tRow("Location") & vbCrLf & "False" & vbCrLf)

                    End If

                    'PROFILES: Custom
                    Dim b As String
                    Dim s As String
                    filepath = Path.Combine(PhonePath, "Profiles.txt")
                    ' Profiles.txt is built once, listing the numeric profile files already in the
                    ' folder.
                    If Not File.Exists(filepath) Then

                        b = ""
                        b = "PROFILES: Custom" & vbCrLf

                        Dim allPaths As String() = Directory.GetFiles(PhonePath)
                        For j As Integer = 0 To allPaths.GetUpperBound(0)
                            s = Path.GetFileName(allPaths(j))
                            s = s.Replace(".CSV", "")
                            If IsNumeric(s) Then
                                b = b & s & vbCrLf
                            End If
                        Next

                        Call File.WriteAllText(filepath, b)
                    End If

                ' iPhone folders get a fixed "PROFILES: All" file instead of a scanned list.
                Case "iPhone"
                    PhonePath = tpCloudPath.iPhonePath
                    PhonePath = Path.Combine(PhonePath, "iP" & tRow("PhoneNumber"))

                    If Not Directory.Exists(PhonePath) Then
                        Directory.CreateDirectory(PhonePath)
                    End If
                    'add
                    'name.txt
                    Dim filepath As String = ""
                    filepath = Path.Combine(PhonePath, "name.txt")
                    If Not File.Exists(filepath) Then
                        Call File.WriteAllText(filepath, tRow("LogicalName") & vbCrLf)

                    End If

                    'location.txt
                    filepath = Path.Combine(PhonePath, "Location.txt")
                    If Not File.Exists(filepath) Then
                        Call File.WriteAllText(filepath, tRow("Location") & vbCrLf & "False" & vbCrLf)

                    End If

#Region "PROFILES"
                    'PROFILES: ALL
                    filepath = Path.Combine(PhonePath, "Profiles.txt")
                    If Not File.Exists(filepath) Then
                        Call File.WriteAllText(filepath, "PROFILES: All" & vbCrLf)
                    End If
#End Region

                ' XBlue Android folders go under aXPhonePath, the root that
                ' UpdateNetworkWithCloudaXPhones reads, and get the same three files as Android.
                Case "XBlue Android"
                    PhonePath = tpCloudPath.aXPhonePath
                    PhonePath = Path.Combine(PhonePath, "aP" & tRow("PhoneNumber"))

                    If Not Directory.Exists(PhonePath) Then
                        Directory.CreateDirectory(PhonePath)
                    End If
                    'add
                    'name.txt
                    Dim filepath As String = ""
                    filepath = Path.Combine(PhonePath, "name.txt")
                    If Not File.Exists(filepath) Then
                        Call File.WriteAllText(filepath, tRow("LogicalName") & vbCrLf)

                    End If

                    'location.txt
                    filepath = Path.Combine(PhonePath, "Location.txt")
                    If Not File.Exists(filepath) Then
                        Call File.WriteAllText(filepath, tRow("Location") & vbCrLf & "False" & vbCrLf)

                    End If

                    'PROFILES: Custom
                    Dim b As String
                    Dim s As String
                    filepath = Path.Combine(PhonePath, "Profiles.txt")
                    If Not File.Exists(filepath) Then

                        b = ""
                        b = "PROFILES: Custom" & vbCrLf

                        Dim allPaths As String() = Directory.GetFiles(PhonePath)
                        For j As Integer = 0 To allPaths.GetUpperBound(0)
                            s = Path.GetFileName(allPaths(j))
                            s = s.Replace(".CSV", "")
                            If IsNumeric(s) Then
                                b = b & s & vbCrLf
                            End If
                        Next

                        Call File.WriteAllText(filepath, b)
                    End If

                ' XBlue iPhone folders get name.txt and Location.txt but no Profiles.txt.
                Case "XBlue iPhone"
                    PhonePath = tpCloudPath.iXPhonePath
                    PhonePath = Path.Combine(PhonePath, "iP" & tRow("PhoneNumber"))

                    If Not Directory.Exists(PhonePath) Then
                        Directory.CreateDirectory(PhonePath)
                    End If
                    'add
                    'name.txt
                    Dim filepath As String = ""
                    filepath = Path.Combine(PhonePath, "name.txt")
                    If Not File.Exists(filepath) Then
                        Call File.WriteAllText(filepath, tRow("LogicalName") & vbCrLf)

                    End If

                    'location.txt
                    filepath = Path.Combine(PhonePath, "Location.txt")
                    If Not File.Exists(filepath) Then
                        Call File.WriteAllText(filepath, tRow("Location") & vbCrLf & "False" & vbCrLf)

                    End If

            End Select

' Jump target for rows whose Type is null.
Next_Record:

        Next

    End Function

    ''' <summary>
    ''' Reads each "tap*" folder under the tap root and inserts or updates the matching tap row; a
    ''' missing root makes the call do nothing. Errors from GetTapCloudProperties and from the
    ''' insert or update are caught for each tap, so the loop goes on to the next folder.
    ''' </summary>
    Public Sub UpdateNetworkWithCloudTaps()
        If Not Directory.Exists(tpCloudPath.TapPath) Then
            Exit Sub
        End If

        Dim directoryNames As String()
        directoryNames = Directory.GetDirectories(tpCloudPath.TapPath, "tap*")

        Dim directoryName As String
        For Each directoryName In directoryNames

            'process Taps
            Dim t As TapStnRec
            Dim tapSN As String

            Dim index As Integer = directoryName.IndexOf("tap")
            ' The serial is "2880-" plus everything after the first "tap" in the full path. So
            ' ...\tap0042 gives 2880-0042 when no earlier part of the path contains "tap".
            tapSN = "2880-" & directoryName.Substring(index + 3)

            ' These fields are set before the properties read, so they are already in place if
            ' that read throws.
            t.Name = "New Tap"
            t.CompanyName = ""
            t.SN = tapSN
            t.Version = ""
            t.MfgDate = ""
            t.Location = ""

            ' While a Properties.new file is present, this pass skips the tap entirely, with no
            ' database write.
            If File.Exists(directoryName & "\Properties.new") Then
                GoTo SkipToNextTap
            End If

            ' If the properties cannot be read, a new tap is still written to the database with the
            ' defaults above, and a tap already in the database is left as it is. Fields not set
            ' above keep their default values.
            Try
                GetTapCloudProperties(t)
            Catch ex As Exception
                If taTap.TapCount(tapSN) <> 0 Then
                    GoTo SkipToNextTap
                End If
            End Try


            'update properties in database
            If taTap.TapCount(tapSN) = 0 Then
                ' Insert errors are swallowed. A failed insert leaves no row, so the tap is tried
                ' as new again on the next pass.
                Try
                    taTap.InsertTap(t.Name, t.SN, t.CompanyName, t.MfgDate, t.Version, t.Location, _
                                      t.SyncTime, t.EnablePassword, t.SecureTrans, t.EnableLocation, True)
                Catch ex As Exception
                End Try

            Else

                ' Update errors are likewise ignored, and the loop moves on to the next folder.
                Try
                    taTap.UpdateTapBySN(t.Name, t.CompanyName, t.MfgDate, t.Version, t.Location, t.EnableLocation, _
                                                            t.SecureTrans, t.SyncTime, t.EnablePassword, True, tapSN)
                Catch ex As Exception

                End Try
            End If

' Reached for taps with a Properties.new file, and for taps already in the database whose
' properties could not be read.
SkipToNextTap:

        Next


    End Sub


End Class
