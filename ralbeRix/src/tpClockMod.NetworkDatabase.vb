' Brings the tpNetwork Access database up to the current schema, and shifts clock date strings by
' an hour for daylight saving. UpdatetpNetworkDatabase points the saved connection string at
' tpNetwork.mdb under the data root, copying in the template shipped with the application if that
' file is missing. It then runs a chain of version-gated steps. Each step reads the stored version
' through GetNetworkDBVersion, runs its DDL and then records a newer version through the tblSys
' table adapter. Because every step rereads the version, the steps run in ascending order, and a
' database already at a later version skips the earlier steps. tpAdjustforDayLightSavings stands
' apart from the schema work.
Option Strict Off
Option Explicit On

Imports System.Threading.Thread
Imports System.IO
Imports System.Globalization
Imports Microsoft.VisualBasic.PowerPacks

Partial Module tpClockMod

#Region "DATABASE UPDATE ROUTINES"

    ''' <summary>
    ''' This method can be called again on a database that is already current. When the stored
    ''' version is 4.92 or higher, every block is skipped and no DDL runs.
    ''' </summary>
    Public Sub UpdatetpNetworkDatabase()
        '********************************************************************************************
        'AUG 15, 2012
        'THIS ROUTINE UPDATES THE tpNetwork DATABASE TO LATEST VERSION
        'CHECKS FOR EXISTENCE OF UPDATE FIELDS AND CREATES THEM IF THEY DO NOT EXIST
        'FIELDS ARE APPENDED TO EXISTING TABLES AND NEW TABLES ARE CREATED IF NEED BE
        '********************************************************************************************
        Dim Sql As String
        Dim conn As OleDb.OleDbConnection
        Dim cmd As OleDb.OleDbCommand
        Dim fpath As String

        ' This adapter is used only to record versions. Its connection string is assigned after
        ' the setting has been repointed, so SetDBVersion writes to the same file that the DDL
        ' changes.
        Dim taSys As New alvovexNetworkTableAdapters.tblSysTableAdapter

        fpath = System.IO.Path.Combine(TPRegistryMod.TPDataPath.Root, "tpNetwork.mdb")

        ' The setting must be rewritten before any connection is opened. Every OleDbConnection
        ' below is built from it, so without this the DDL would run against whatever file the
        ' setting named before.
        My.Settings.Item("tpNetworkConnectionString") = TPChangeDatabaseDataSource(CStr(My.Settings.Item("tpNetworkConnectionString")), fpath)

        ' On first use there is no working database yet, so the template is copied in. The
        ' template's own stored version then decides which of the steps below still run.
        If Not File.Exists(fpath) Then
            File.Copy(TPUtilityMod.tpAppPath.Root & "\Database\tpNetwork.mdb", fpath)
        End If

        taSys.Connection.ConnectionString = CStr(My.Settings.Item("tpNetworkConnectionString"))

        '*** NOW UPDATE THE DATABASE TABLES TO CURRENT VERSION ***
        '*** DO INDIVIDUALLY SO THAT ONE ERROR WONT ABORT THE ENTIRE CLASS ***

        'ADD NEW TABLE tbl4520
        If (GetNetworkDBVersion() < 4.1) Then
            ' If CREATE TABLE fails, for example because tbl4520 already exists, the Catch still
            ' records 4.1. The step is therefore attempted once and not retried on later runs.
            Try

                conn = New OleDb.OleDbConnection(My.Settings.tpNetworkConnectionString)
                conn.Open()

                Sql = "CREATE TABLE tbl4520 ([PKey] COUNTER PRIMARY KEY UNIQUE, [LogicalName] TEXT(30), [SerialNumber] TEXT(12), [CompanyName] TEXT(30), " _
                    & "[MfgDateTime] TEXT(30), [FirmwareVersion] TEXT(6),  [LastImportDateTime] TEXT(30), [IPAddress] Text(15), [SubnetMask] Text(15), [MACaddress] Text(50), [Password] Text(6))"
                cmd = New OleDb.OleDbCommand(Sql, conn)
                cmd.ExecuteNonQuery()

                conn.Close()
                conn.Dispose()

                taSys.SetDBVersion("4.1")

            Catch ex As Exception
                If conn IsNot Nothing Then conn.Dispose()
                taSys.SetDBVersion("4.1")
            End Try
        End If

        'ADD NEW FIELDS TO TABLE tbl4520
        If (GetNetworkDBVersion() < 4.2) Then
            ' This step follows the same pattern as the one above. Whether or not the ALTER
            ' succeeds, the version moves to 4.2, so a database that already has these columns
            ' simply passes on.
            Try

                conn = New OleDb.OleDbConnection(My.Settings.tpNetworkConnectionString)
                conn.Open()

                Sql = "ALTER TABLE tbl4520 ADD COLUMN [Ethernet_Enabled] YESNO, [Gateway] Text(15), [DHCP_Enabled] YESNO"
                cmd = New OleDb.OleDbCommand(Sql, conn)
                cmd.ExecuteNonQuery()

                conn.Close()
                conn.Dispose()

                taSys.SetDBVersion("4.2")

            Catch ex As Exception
                If conn IsNot Nothing Then conn.Dispose()
                taSys.SetDBVersion("4.2")
            End Try

        End If
        'ADD NEW FIELDS TO TABLE tbl4520
        If (GetNetworkDBVersion() < 4.3) Then
            Try

                conn = New OleDb.OleDbConnection(My.Settings.tpNetworkConnectionString)
                conn.Open()

                Sql = "ALTER TABLE tbl4520 ADD COLUMN [Sync_Enabled] YESNO, [Sync_Interval] INTEGER"
                cmd = New OleDb.OleDbCommand(Sql, conn)
                cmd.ExecuteNonQuery()

                conn.Close()
                conn.Dispose()

                taSys.SetDBVersion("4.3")

            Catch ex As Exception
                If conn IsNot Nothing Then conn.Dispose()
                taSys.SetDBVersion("4.3")
            End Try

        End If

        'ADD NEW TABLE tblPhone
        If (GetNetworkDBVersion() < 4.4) Then
            Try

                conn = New OleDb.OleDbConnection(My.Settings.tpNetworkConnectionString)
                conn.Open()

                Sql = "CREATE TABLE tblPhone ([PKey] COUNTER PRIMARY KEY UNIQUE, [LogicalName] TEXT(30), [PhoneNumber] TEXT(15))"
                cmd = New OleDb.OleDbCommand(Sql, conn)
                cmd.ExecuteNonQuery()

                conn.Close()
                conn.Dispose()

                taSys.SetDBVersion("4.4")

            Catch ex As Exception
                If conn IsNot Nothing Then conn.Dispose()
                taSys.SetDBVersion("4.4")
            End Try
        End If

        ' Unlike the earlier steps, each statement here sits in its own empty Try, so one existing
        ' table or column does not stop the rest. For example, if tblTap is created here with
        ' Location, the later ALTER that adds Location to tblTap fails and is swallowed.
        If (GetNetworkDBVersion() < 4.5) Then

            Try

                conn = New OleDb.OleDbConnection(My.Settings.tpNetworkConnectionString)
                conn.Open()

                Try
                    Sql = "ALTER TABLE tblSys ADD COLUMN [RemotePassword] TEXT(30), [RemoteLocationName] TEXT(50)"
                    cmd = New OleDb.OleDbCommand(Sql, conn)
                    cmd.ExecuteNonQuery()
                Catch : End Try

                Try
                    Sql = "CREATE TABLE tblTap ([PKey] COUNTER PRIMARY KEY UNIQUE, [LogicalName] TEXT(30), [SerialNumber] TEXT(11), [CompanyName] TEXT(30),  [MfgDateTime] TEXT(30), [FirmwareVersion] TEXT(6), [Location] TEXT(30))"
                    cmd = New OleDb.OleDbCommand(Sql, conn)
                    cmd.ExecuteNonQuery()
                Catch : End Try

                Try
                    ' This ALTER covers a tblTap that existed before this step without a Location
                    ' column. When the CREATE above has just succeeded, the ALTER fails on the
                    ' duplicate column and is ignored.
                    Sql = "ALTER TABLE tblTap ADD COLUMN [Location] TEXT(30)"
                    cmd = New OleDb.OleDbCommand(Sql, conn)
                    cmd.ExecuteNonQuery()
                Catch : End Try

                Try
                    Sql = "ALTER TABLE tbl4520 ADD COLUMN [Location] TEXT(30)"
                    cmd = New OleDb.OleDbCommand(Sql, conn)
                    cmd.ExecuteNonQuery()
                Catch : End Try

                Try
                    Sql = "ALTER TABLE tbl2830 ADD COLUMN [Location] TEXT(30)"
                    cmd = New OleDb.OleDbCommand(Sql, conn)
                    cmd.ExecuteNonQuery()
                Catch : End Try

                Try
                    Sql = "ALTER TABLE tbl2700 ADD COLUMN [Location] TEXT(30)"
                    cmd = New OleDb.OleDbCommand(Sql, conn)
                    cmd.ExecuteNonQuery()
                Catch : End Try

                conn.Close()
                conn.Dispose()

                taSys.SetDBVersion("4.5")

            Catch ex As Exception
                ' This Catch is reached when creating or opening the connection throws, because
                ' each statement has its own Try. The version is still set to 4.5.
                conn.Close()
                conn.Dispose()
                taSys.SetDBVersion("4.5")
            End Try
        End If

        'ADD NEW FIELDS TO tblPhone, tbl2700, tblTap, tbl4520 AND tbl2830
        If (GetNetworkDBVersion() < 4.6) Then

            ' From this step on, each statement gets its own connection and an empty Catch. The
            ' version is written once, after all the statements and outside any Try. A column that
            ' fails is skipped and is not attempted again, because the version has already moved
            ' past it.
            Try
                conn = New OleDb.OleDbConnection(My.Settings.tpNetworkConnectionString)
                conn.Open()

                Sql = "ALTER TABLE tblPhone ADD COLUMN [Location] TEXT(30)"
                cmd = New OleDb.OleDbCommand(Sql, conn)
                cmd.ExecuteNonQuery()
            Catch ex As Exception : End Try

            Try
                'ADD NEW FIELDS TO tbl2700
                If conn IsNot Nothing Then conn.Dispose()
                conn = New OleDb.OleDbConnection(My.Settings.tpNetworkConnectionString)
                conn.Open()

                Sql = "ALTER TABLE tbl2700 ADD COLUMN [EnableLocation] YESNO,  [ClockName] TEXT(30), [SecureTransactions] YESNO, [Cloud] YESNO"
                cmd = New OleDb.OleDbCommand(Sql, conn)
                cmd.ExecuteNonQuery()
            Catch ex As Exception : End Try

            Try
                If conn IsNot Nothing Then conn.Dispose()
                conn = New OleDb.OleDbConnection(My.Settings.tpNetworkConnectionString)
                conn.Open()

                Sql = "ALTER TABLE tblTap ADD COLUMN [EnableLocation] YESNO, [SecureTransactions] YESNO, [SyncTime] YESNO, [EnablePassword] YESNO, [Cloud] YESNO"
                cmd = New OleDb.OleDbCommand(Sql, conn)
                cmd.ExecuteNonQuery()
            Catch ex As Exception : End Try

            Try
                If conn IsNot Nothing Then conn.Dispose()
                conn = New OleDb.OleDbConnection(My.Settings.tpNetworkConnectionString)
                conn.Open()

                Sql = "ALTER TABLE tbl4520 ADD COLUMN [Cloud] YESNO"
                cmd = New OleDb.OleDbCommand(Sql, conn)
                cmd.ExecuteNonQuery()
            Catch ex As Exception : End Try

            Try
                If conn IsNot Nothing Then conn.Dispose()
                conn = New OleDb.OleDbConnection(My.Settings.tpNetworkConnectionString)
                conn.Open()

                Sql = "ALTER TABLE tbl2830 ADD COLUMN [Cloud] YESNO"
                cmd = New OleDb.OleDbCommand(Sql, conn)
                cmd.ExecuteNonQuery()

            Catch ex As Exception : End Try

            conn.Close()
            conn.Dispose()

            ' SetDBVersion is not wrapped here. If it throws, the exception leaves
            ' UpdatetpNetworkDatabase and none of the later steps run.
            taSys.SetDBVersion("4.6")
        End If

        'ADD Enable Location Field to tbl4520 AND tbl2830
        If (GetNetworkDBVersion() < 4.7) Then

            Try
                conn = New OleDb.OleDbConnection(My.Settings.tpNetworkConnectionString)
                conn.Open()

                Sql = "ALTER TABLE tbl4520 ADD COLUMN [EnableLocation] YESNO"
                cmd = New OleDb.OleDbCommand(Sql, conn)
                cmd.ExecuteNonQuery()

            Catch ex As Exception : End Try

            Try

                If conn IsNot Nothing Then conn.Dispose()
                conn = New OleDb.OleDbConnection(My.Settings.tpNetworkConnectionString)
                conn.Open()

                Sql = "ALTER TABLE tbl2830 ADD COLUMN [EnableLocation] YESNO"
                cmd = New OleDb.OleDbCommand(Sql, conn)
                cmd.ExecuteNonQuery()

            Catch ex As Exception : End Try

            conn.Close()
            conn.Dispose()

            taSys.SetDBVersion("4.7")
        End If
        'ADD Type field TO tblPhone
        If (GetNetworkDBVersion() < 4.8) Then

            Try
                conn = New OleDb.OleDbConnection(My.Settings.tpNetworkConnectionString)
                conn.Open()

                Sql = "ALTER TABLE tblPhone ADD COLUMN [Type] TEXT(25)"
                cmd = New OleDb.OleDbCommand(Sql, conn)
                cmd.ExecuteNonQuery()

            Catch ex As Exception : End Try

            conn.Close()
            conn.Dispose()

            taSys.SetDBVersion("4.8")
        End If

        'ADD Enable Location Field to tblPhone
        If (GetNetworkDBVersion() < 4.9) Then

            Try
                conn = New OleDb.OleDbConnection(My.Settings.tpNetworkConnectionString)
                conn.Open()

                Sql = "ALTER TABLE tblPhone ADD COLUMN [EnableLocation] YESNO"
                cmd = New OleDb.OleDbCommand(Sql, conn)
                cmd.ExecuteNonQuery()

            Catch ex As Exception : End Try

            conn.Close()
            conn.Dispose()

            taSys.SetDBVersion("4.9")
        End If

        'ADD New Fields to the PHONE PUNCH tblPhone
        If (GetNetworkDBVersion() < 4.91) Then

            Try
                conn = New OleDb.OleDbConnection(My.Settings.tpNetworkConnectionString)
                conn.Open()

                ' The column list is built in three pieces. The trailing comma and space in each
                ' of the first two pieces keep the joined list valid.
                Sql = "ALTER TABLE tblPhone ADD COLUMN [EnablePayPeriod] YESNO, [PayPeriodDef] TEXT(20), [WeekDef] TEXT(20), "
                Sql += "[FirstDay] TEXT(2), [SecondDay] TEXT(2), [EnableOT] YESNO, [EnableWeeklyOT] YESNO, [WeeklyHours] TEXT(5), "
                Sql += "[EnableDailyOT] YESNO, [DailyHours] TEXT(5), [EnableRounding] YESNO, [RoundingMinutes] TEXT(5), [AMPM] YESNO, [AppVersion] TEXT(10)"
                cmd = New OleDb.OleDbCommand(Sql, conn)
                cmd.ExecuteNonQuery()

            Catch ex As Exception : End Try

            conn.Close()
            conn.Dispose()

            taSys.SetDBVersion("4.91")
        End If

        If (GetNetworkDBVersion() < 4.92) Then
            Try
                conn = New OleDb.OleDbConnection(My.Settings.tpNetworkConnectionString)
                conn.Open()

                ' Unlike the earlier steps, this one changes the type of the existing SerialNumber
                ' column in tbl2830 to TEXT(15) rather than adding a column.
                Sql = "ALTER TABLE tbl2830 ALTER COLUMN [SerialNumber]  TEXT(15)"
                cmd = New OleDb.OleDbCommand(Sql, conn)
                cmd.ExecuteNonQuery()

            Catch ex As Exception : End Try

            conn.Close()
            conn.Dispose()

            taSys.SetDBVersion("4.92")
        End If

    End Sub

    ''' <summary>
    ''' The stored version string is read through the tblSys adapter and converted with Val. Val
    ''' parses only the leading numeric part and uses a period as the decimal mark regardless of
    ''' culture, so "4.91" becomes 4.91 and non-numeric text becomes 0. Any exception also leaves
    ''' the result at 0, so every step in UpdatetpNetworkDatabase runs. Worked example: a database
    ''' at 4.9 fails every test up to "&lt; 4.9" and then runs the 4.91 and 4.92 steps, since 4.9
    ''' &lt; 4.91 &lt; 4.92.
    ''' </summary>
    Public Function GetNetworkDBVersion() As Double
        '********************************************************************************
        'GET CURRENT VERSION OF TPNETWORK DATABASE IF EXISTS
        '********************************************************************************
        Dim Version As String
        Dim taSys As New alvovexNetworkTableAdapters.tblSysTableAdapter

        GetNetworkDBVersion = 0.0

        Try

            Version = CStr(taSys.GetDBVersion)
            GetNetworkDBVersion = Val(Version)

        Catch : End Try

    End Function
#End Region

    ''' <summary>
    ''' The result is D shifted by Direction hours only when the daylight-saving setting is on and D
    ''' falls strictly inside the configured window. Otherwise D is returned exactly as passed in.
    ''' </summary>
    Public Function tpAdjustforDayLightSavings(ByVal D As String, ByVal Direction As Integer) As String
        '******************************************************************************************************
        'THIS ROUTINE ADJUSTS A RAW CLOCK DATETIME STRING FOR DAY LIGHT SAVINGS IF ENABLED
        'IF DIRECTION = 1, THEN END ADJUSTED DATE STRING = CLOCK + ONE HOUR
        'IF DIRECTION = -1, THEN END ADJUSTED DATE STRING = CLOCK - ONE HOUR
        '******************************************************************************************************
        Dim CurDate, DayLightStart, DayLightEnd As Date
        Dim DST As DaylightTime
        Dim Yr As Integer

        ' CDate runs before the enabled check, so an unparseable D throws even when daylight
        ' saving is turned off.
        CurDate = CDate(D)

        'EXIT IF DAYLIGHT SAVING ROUTINE NOT ENABLED
        If Not tpSettings.DaylightSaving Then
            'NO DAYLIGHT SAVING
            tpAdjustforDayLightSavings = D
            Exit Function
        End If

        Yr = CurDate.Year
        DST = System.TimeZone.CurrentTimeZone.GetDaylightChanges(Yr)
        ' The window is taken exactly as the two settings parse, year included. Nothing here moves
        ' the window to CurDate's year.
        DayLightStart = CDate(tpSettings.DaylightStart)
        DayLightEnd = CDate(tpSettings.DaylightEnd)

        ' DateDiff in whole minutes makes both bounds exclusive. A CurDate equal to the start
        ' gives 0 and is not adjusted, while one minute later gives 1 and is adjusted; the same
        ' holds in reverse at the end. And does not short-circuit, so both DateDiff calls always
        ' run.
        If DateDiff(DateInterval.Minute, DayLightStart, CurDate) > 0 And DateDiff(DateInterval.Minute, DayLightEnd, CurDate) < 0 Then

            CurDate = CurDate.AddHours(Direction)
            ' Only the adjusted path reformats the value, as yyyy/MM/dd HH:mm in 24-hour time with
            ' seconds dropped. The output can therefore differ in format from an input that the
            ' unadjusted path returns unchanged.
            D = Format(CurDate, "yyyy/MM/dd HH:mm")
            Return (D)
        Else
            'NO DAYLIGHT SAVING
            Return (D)
        End If

    End Function


End Module
