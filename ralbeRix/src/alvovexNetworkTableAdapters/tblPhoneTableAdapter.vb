Option Strict Off
Option Explicit On

' Generated-style TableAdapter for the tblPhone table of tpNetwork.mdb (DataSet alvovexNetwork).
Namespace alvovexNetworkTableAdapters
    
    '''<summary>
    '''Represents the connection and commands used to retrieve and save data.
    '''</summary>
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.ComponentModel.ToolboxItem(true),  _
     Global.System.ComponentModel.DataObjectAttribute(true),  _
     Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
    Partial Public Class tblPhoneTableAdapter
        Inherits Global.System.ComponentModel.Component
        
        ''' <summary>
        ''' Created on first read of Adapter; it carries the column mapping for tblPhone, and Fill,
        ''' GetData and GetDataByIdx each give it a SelectCommand just before filling.
        ''' </summary>
        Private WithEvents _adapter As Global.System.Data.OleDb.OleDbDataAdapter
        
        ''' <summary>
        ''' One connection object serves every command in the collection, so opening or closing it
        ''' affects them all; it stays Nothing until Connection is first read or assigned.
        ''' </summary>
        Private _connection As Global.System.Data.OleDb.OleDbConnection
        
        ''' <summary>
        ''' Each method picks its command by a fixed index from 0 to 8, so the slot order set in
        ''' InitCommandCollection must not change. Moving a command to another slot breaks the
        ''' method that looks it up there.
        ''' </summary>
        Private _commandCollection() As Global.System.Data.OleDb.OleDbCommand
        
        ''' <summary>
        ''' Read only by Fill. GetData and GetDataByIdx always fill a new table, so this flag has no
        ''' effect on them.
        ''' </summary>
        Private _clearBeforeFill As Boolean
        
        ''' <summary>
        ''' Sets ClearBeforeFill to true so Fill replaces the contents of the table it is given
        ''' instead of adding to them. No connection, adapter or command is built here; each is
        ''' created lazily by its property on first use.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.ClearBeforeFill = true
        End Sub
        
        ''' <summary>
        ''' Builds the adapter on first access, so callers never see Nothing. Fill, GetData and
        ''' GetDataByIdx reach the adapter through this property, and so does the Connection setter.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Friend ReadOnly Property Adapter() As Global.System.Data.OleDb.OleDbDataAdapter
            Get
                If (Me._adapter Is Nothing) Then
                    Me.InitAdapter
                End If
                Return Me._adapter
            End Get
        End Property
        
        ''' <summary>
        ''' The getter lazily builds a connection from application settings. The setter points the
        ''' adapter's write commands and all nine query commands at the new connection, so later
        ''' calls use it instead of the settings-based one.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Connection() As Global.System.Data.OleDb.OleDbConnection
            Get
                If (Me._connection Is Nothing) Then
                    Me.InitConnection
                End If
                Return Me._connection
            End Get
            Set
                ' The field must be assigned before CommandCollection is read below. If the
                ' commands were not built yet, InitCommandCollection reads Me.Connection, finds
                ' this value already stored and uses it, rather than building a second connection
                ' from settings.
                Me._connection = value
                ' InitAdapter assigns no insert, delete or update command, so these three branches
                ' only act if those commands were given to the adapter somewhere else. The null
                ' checks prevent a NullReferenceException when they are missing.
                If (Not (Me.Adapter.InsertCommand) Is Nothing) Then
                    Me.Adapter.InsertCommand.Connection = value
                End If
                If (Not (Me.Adapter.DeleteCommand) Is Nothing) Then
                    Me.Adapter.DeleteCommand.Connection = value
                End If
                If (Not (Me.Adapter.UpdateCommand) Is Nothing) Then
                    Me.Adapter.UpdateCommand.Connection = value
                End If
                ' Reading CommandCollection here builds all nine commands if they do not exist
                ' yet. The loop then sets each non-null command to the new connection, so every
                ' method that runs afterwards uses the caller's connection.
                Dim i As Integer = 0
                Do While (i < Me.CommandCollection.Length)
                    If (Not (Me.CommandCollection(i)) Is Nothing) Then
                        CType(Me.CommandCollection(i),Global.System.Data.OleDb.OleDbCommand).Connection = value
                    End If
                    i = (i + 1)
                Loop
            End Set
        End Property
        
        ''' <summary>
        ''' Builds all nine commands together on first access. Any method that indexes into the
        ''' collection triggers this, and InitCommandCollection in turn triggers connection creation
        ''' through Me.Connection.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected ReadOnly Property CommandCollection() As Global.System.Data.OleDb.OleDbCommand()
            Get
                If (Me._commandCollection Is Nothing) Then
                    Me.InitCommandCollection
                End If
                Return Me._commandCollection
            End Get
        End Property
        
        ''' <summary>
        ''' Only Fill consults this value. When it is False, Fill adds the fetched rows to whatever
        ''' the table already holds instead of emptying it first.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ClearBeforeFill() As Boolean
            Get
                Return Me._clearBeforeFill
            End Get
            Set
                Me._clearBeforeFill = value
            End Set
        End Property
        
        ''' <summary>
        ''' Runs only while _connection is Nothing, so the connection string is read from settings
        ''' once per adapter instance unless the Connection setter replaces the object. The
        ''' connection is created closed; each query opens it when needed.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitConnection()
            Me._connection = New Global.System.Data.OleDb.OleDbConnection()
            Me._connection.ConnectionString = My.MySettings.Default.tpNetworkConnectionString
        End Sub
        
        ''' <summary>
        ''' Only the column mapping is configured here. The adapter gets no fixed SelectCommand;
        ''' each fill method assigns the command it needs. No insert, update or delete command is
        ''' attached either, because writes go through the dedicated query methods.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitAdapter()
            Me._adapter = New Global.System.Data.OleDb.OleDbDataAdapter()
            ' The adapter names the first result set "Table" by default. This mapping sends that
            ' result set to the tblPhone data table and maps each of its six columns to a column
            ' of the same name. A query that returns a renamed or new column needs a matching
            ' mapping here.
            Dim tableMapping As Global.System.Data.Common.DataTableMapping = New Global.System.Data.Common.DataTableMapping()
            tableMapping.SourceTable = "Table"
            tableMapping.DataSetTable = "tblPhone"
            tableMapping.ColumnMappings.Add("PKey", "PKey")
            tableMapping.ColumnMappings.Add("LogicalName", "LogicalName")
            tableMapping.ColumnMappings.Add("PhoneNumber", "PhoneNumber")
            tableMapping.ColumnMappings.Add("Location", "Location")
            tableMapping.ColumnMappings.Add("Type", "Type")
            tableMapping.ColumnMappings.Add("EnableLocation", "EnableLocation")
            Me._adapter.TableMappings.Add(tableMapping)
        End Sub
        
        ''' <summary>
        ''' The commands use "?" placeholders. OleDb text commands bind parameters by position, not
        ''' by name, so for every command the order of Parameters.Add must match the order of the
        ''' placeholders in its SQL. The parameter names only serve as labels.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitCommandCollection()
            ' VB array bounds are inclusive, so an upper bound of 8 gives nine slots, indexes 0 to
            ' 8, one for each command created below.
            Me._commandCollection = New Global.System.Data.OleDb.OleDbCommand(8) {}
            Me._commandCollection(0) = New Global.System.Data.OleDb.OleDbCommand()
            ' Reading Me.Connection rather than the field makes sure a connection exists. The
            ' eight assignments that follow receive the same object.
            Me._commandCollection(0).Connection = Me.Connection
            ' Lists exactly the six columns the table mapping covers. Fill and GetData both run
            ' this statement.
            Me._commandCollection(0).CommandText = "SELECT [PKey], [LogicalName], [PhoneNumber], [Location], [Type], [EnableLocation] FROM tblPhone"
            Me._commandCollection(0).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(1) = New Global.System.Data.OleDb.OleDbCommand()
            Me._commandCollection(1).Connection = Me.Connection
            ' Unlike slot 0, this uses SELECT *, so the columns returned follow the table's actual
            ' layout rather than the six-column list. GetDataByIdx binds its PKey argument to the
            ' single placeholder.
            Me._commandCollection(1).CommandText = "SELECT * FROM tblPhone WHERE (PKey = ?)"
            Me._commandCollection(1).CommandType = Global.System.Data.CommandType.Text
            ' Constructor arguments in order: name, OleDb type, size 0, input direction, precision
            ' and scale 0, source column, row version, source-column null mapping False, and
            ' initial value Nothing. The source column and row version only matter when an adapter
            ' copies values from DataRows; the methods here assign Value directly.
            Me._commandCollection(1).Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("PKey", Global.System.Data.OleDb.OleDbType.[Integer], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "PKey", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._commandCollection(2) = New Global.System.Data.OleDb.OleDbCommand()
            Me._commandCollection(2).Connection = Me.Connection
            ' Returns one column, so GetName can read the name with ExecuteScalar. If several rows
            ' share the number, only the first row the database returns is used.
            Me._commandCollection(2).CommandText = "SELECT LogicalName FROM tblPhone WHERE (PhoneNumber = ?)"
            Me._commandCollection(2).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(2).Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("PhoneNumber", Global.System.Data.OleDb.OleDbType.WChar, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "PhoneNumber", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._commandCollection(3) = New Global.System.Data.OleDb.OleDbCommand()
            Me._commandCollection(3).Connection = Me.Connection
            ' The count is always produced as a single row, even when no row matches.
            Me._commandCollection(3).CommandText = "SELECT COUNT(*) FROM tblPhone WHERE (PhoneNumber = ?)"
            Me._commandCollection(3).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(3).Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("PhoneNumber", Global.System.Data.OleDb.OleDbType.WChar, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "PhoneNumber", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._commandCollection(4) = New Global.System.Data.OleDb.OleDbCommand()
            Me._commandCollection(4).Connection = Me.Connection
            ' PKey is not in the column list, so the database supplies it or leaves it unset. The
            ' placeholders follow this list's order (PhoneNumber, Type, LogicalName,
            ' EnableLocation, Location), which differs from the SELECT order in slot 0, and
            ' InsertPhone's arguments follow the same order.
            Me._commandCollection(4).CommandText = "INSERT INTO tblPhone (PhoneNumber, [Type], LogicalName, EnableLocation, Location) VALUES (?, ?, ?, ?, ?)"
            Me._commandCollection(4).CommandType = Global.System.Data.CommandType.Text
            ' Parameters(0) to Parameters(4) line up one-to-one with the five placeholders above.
            ' Reordering either the SQL or these Add calls alone silently writes values into the
            ' wrong columns.
            Me._commandCollection(4).Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("PhoneNumber", Global.System.Data.OleDb.OleDbType.WChar, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "PhoneNumber", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._commandCollection(4).Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("Type", Global.System.Data.OleDb.OleDbType.WChar, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "Type", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._commandCollection(4).Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("LogicalName", Global.System.Data.OleDb.OleDbType.WChar, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "LogicalName", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._commandCollection(4).Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("EnableLocation", Global.System.Data.OleDb.OleDbType.[Boolean], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "EnableLocation", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._commandCollection(4).Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("Location", Global.System.Data.OleDb.OleDbType.WChar, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "Location", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._commandCollection(5) = New Global.System.Data.OleDb.OleDbCommand()
            Me._commandCollection(5).Connection = Me.Connection
            ' Writes nineteen columns and again leaves out PKey. The nineteen placeholders are
            ' bound in column-list order, from LogicalName as 0 to AppVersion as 18, and
            ' InsertEvveToPhone sets Parameters(0) to Parameters(18) in that order.
            Me._commandCollection(5).CommandText = "INSERT INTO tblPhone (LogicalName, PhoneNumber, Location, [Type], EnableLocation, EnablePayPeriod, PayPeriodDef, WeekDef, FirstDay, SecondDay, EnableOT, EnableWeeklyOT, WeeklyHours, DailyHours, EnableDailyOT, EnableRounding, RoundingMinutes, AMPM, AppVersion) VALUES (?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?)"
            Me._commandCollection(5).CommandType = Global.System.Data.CommandType.Text
            ' Text-like columns use WChar and flag columns use Boolean. The WeeklyHours,
            ' DailyHours and RoundingMinutes values are passed as strings, not numbers.
            Me._commandCollection(5).Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("LogicalName", Global.System.Data.OleDb.OleDbType.WChar, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "LogicalName", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._commandCollection(5).Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("PhoneNumber", Global.System.Data.OleDb.OleDbType.WChar, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "PhoneNumber", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._commandCollection(5).Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("Location", Global.System.Data.OleDb.OleDbType.WChar, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "Location", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._commandCollection(5).Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("Type", Global.System.Data.OleDb.OleDbType.WChar, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "Type", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._commandCollection(5).Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("EnableLocation", Global.System.Data.OleDb.OleDbType.[Boolean], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "EnableLocation", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._commandCollection(5).Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("EnablePayPeriod", Global.System.Data.OleDb.OleDbType.[Boolean], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "EnablePayPeriod", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._commandCollection(5).Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("PayPeriodDef", Global.System.Data.OleDb.OleDbType.WChar, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "PayPeriodDef", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._commandCollection(5).Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("WeekDef", Global.System.Data.OleDb.OleDbType.WChar, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "WeekDef", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._commandCollection(5).Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("FirstDay", Global.System.Data.OleDb.OleDbType.WChar, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "FirstDay", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._commandCollection(5).Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("SecondDay", Global.System.Data.OleDb.OleDbType.WChar, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "SecondDay", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._commandCollection(5).Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("EnableOT", Global.System.Data.OleDb.OleDbType.[Boolean], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "EnableOT", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._commandCollection(5).Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("EnableWeeklyOT", Global.System.Data.OleDb.OleDbType.[Boolean], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "EnableWeeklyOT", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._commandCollection(5).Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("WeeklyHours", Global.System.Data.OleDb.OleDbType.WChar, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "WeeklyHours", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._commandCollection(5).Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("DailyHours", Global.System.Data.OleDb.OleDbType.WChar, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "DailyHours", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._commandCollection(5).Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("EnableDailyOT", Global.System.Data.OleDb.OleDbType.[Boolean], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "EnableDailyOT", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._commandCollection(5).Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("EnableRounding", Global.System.Data.OleDb.OleDbType.[Boolean], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "EnableRounding", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._commandCollection(5).Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("RoundingMinutes", Global.System.Data.OleDb.OleDbType.WChar, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "RoundingMinutes", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._commandCollection(5).Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("AMPM", Global.System.Data.OleDb.OleDbType.[Boolean], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "AMPM", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._commandCollection(5).Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("AppVersion", Global.System.Data.OleDb.OleDbType.WChar, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "AppVersion", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._commandCollection(6) = New Global.System.Data.OleDb.OleDbCommand()
            Me._commandCollection(6).Connection = Me.Connection
            ' Changes three columns on every row whose PhoneNumber matches. Because the WHERE
            ' placeholder comes last, the matching PhoneNumber parameter is added last.
            Me._commandCollection(6).CommandText = "UPDATE tblPhone SET LogicalName = ?, EnableLocation = ?, Location = ? WHERE (PhoneNumber = ?)"
            Me._commandCollection(6).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(6).Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("LogicalName", Global.System.Data.OleDb.OleDbType.WChar, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "LogicalName", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._commandCollection(6).Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("EnableLocation", Global.System.Data.OleDb.OleDbType.[Boolean], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "EnableLocation", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._commandCollection(6).Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("Location", Global.System.Data.OleDb.OleDbType.WChar, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "Location", Global.System.Data.DataRowVersion.Current, false, Nothing))
            ' This is index 3, the WHERE value. UpdatePhonebyNumber takes PhoneNumber as its last
            ' argument to match.
            Me._commandCollection(6).Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("PhoneNumber", Global.System.Data.OleDb.OleDbType.WChar, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "PhoneNumber", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._commandCollection(7) = New Global.System.Data.OleDb.OleDbCommand()
            Me._commandCollection(7).Connection = Me.Connection
            ' The SET order differs from slot 5: here EnableDailyOT comes before DailyHours, while
            ' in the insert WeeklyHours, DailyHours and EnableDailyOT follow each other.
            ' UpdateEvveToPhone's argument order mirrors this statement, so the two methods cannot
            ' share an argument list.
            Me._commandCollection(7).CommandText = "UPDATE tblPhone SET LogicalName = ?, Location = ?, [Type] = ?, EnableLocation = ?, EnablePayPeriod = ?, PayPeriodDef = ?, WeekDef = ?, FirstDay = ?, SecondDay = ?, EnableOT = ?, EnableWeeklyOT = ?, WeeklyHours = ?, EnableDailyOT = ?, DailyHours = ?, EnableRounding = ?, RoundingMinutes = ?, AMPM = ?, AppVersion = ? WHERE (PhoneNumber = ?)"
            Me._commandCollection(7).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(7).Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("LogicalName", Global.System.Data.OleDb.OleDbType.WChar, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "LogicalName", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._commandCollection(7).Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("Location", Global.System.Data.OleDb.OleDbType.WChar, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "Location", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._commandCollection(7).Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("Type", Global.System.Data.OleDb.OleDbType.WChar, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "Type", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._commandCollection(7).Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("EnableLocation", Global.System.Data.OleDb.OleDbType.[Boolean], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "EnableLocation", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._commandCollection(7).Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("EnablePayPeriod", Global.System.Data.OleDb.OleDbType.[Boolean], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "EnablePayPeriod", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._commandCollection(7).Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("PayPeriodDef", Global.System.Data.OleDb.OleDbType.WChar, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "PayPeriodDef", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._commandCollection(7).Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("WeekDef", Global.System.Data.OleDb.OleDbType.WChar, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "WeekDef", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._commandCollection(7).Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("FirstDay", Global.System.Data.OleDb.OleDbType.WChar, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "FirstDay", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._commandCollection(7).Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("SecondDay", Global.System.Data.OleDb.OleDbType.WChar, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "SecondDay", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._commandCollection(7).Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("EnableOT", Global.System.Data.OleDb.OleDbType.[Boolean], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "EnableOT", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._commandCollection(7).Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("EnableWeeklyOT", Global.System.Data.OleDb.OleDbType.[Boolean], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "EnableWeeklyOT", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._commandCollection(7).Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("WeeklyHours", Global.System.Data.OleDb.OleDbType.WChar, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "WeeklyHours", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._commandCollection(7).Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("EnableDailyOT", Global.System.Data.OleDb.OleDbType.[Boolean], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "EnableDailyOT", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._commandCollection(7).Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("DailyHours", Global.System.Data.OleDb.OleDbType.WChar, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "DailyHours", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._commandCollection(7).Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("EnableRounding", Global.System.Data.OleDb.OleDbType.[Boolean], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "EnableRounding", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._commandCollection(7).Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("RoundingMinutes", Global.System.Data.OleDb.OleDbType.WChar, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "RoundingMinutes", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._commandCollection(7).Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("AMPM", Global.System.Data.OleDb.OleDbType.[Boolean], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "AMPM", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._commandCollection(7).Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("AppVersion", Global.System.Data.OleDb.OleDbType.WChar, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "AppVersion", Global.System.Data.DataRowVersion.Current, false, Nothing))
            ' Index 18 feeds only the WHERE clause, so this command can select rows by phone
            ' number but never change the number itself.
            Me._commandCollection(7).Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("PhoneNumber", Global.System.Data.OleDb.OleDbType.WChar, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "PhoneNumber", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._commandCollection(8) = New Global.System.Data.OleDb.OleDbCommand()
            Me._commandCollection(8).Connection = Me.Connection
            ' Removes every row with the given number, not just one.
            Me._commandCollection(8).CommandText = "DELETE FROM tblPhone WHERE (PhoneNumber = ?)"
            Me._commandCollection(8).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(8).Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("PhoneNumber", Global.System.Data.OleDb.OleDbType.WChar, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "PhoneNumber", Global.System.Data.DataRowVersion.Current, false, Nothing))
        End Sub
        
        ''' <summary>
        ''' Runs the six-column select into the caller's table and returns the number of rows the
        ''' adapter added or refreshed. An empty tblPhone returns 0 and, with ClearBeforeFill on,
        ''' leaves the table empty.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Overridable Function Fill(ByVal dataTable As alvovexNetwork.tblPhoneDataTable) As Integer
            ' The SelectCommand has to be set again on every call because GetDataByIdx replaces it
            ' with slot 1, and a later Fill would otherwise reuse that keyed query.
            Dim command As Global.System.Data.OleDb.OleDbCommand = Me.CommandCollection(0)
            Me.Adapter.SelectCommand = command
            ' Clearing happens before any database access, so if the fill then fails, the caller's
            ' table is already empty.
            If (Me.ClearBeforeFill = true) Then
                dataTable.Clear
            End If
            ' The adapter opens a closed connection itself and closes it again afterwards, so this
            ' method needs none of the state handling the scalar and non-query methods use.
            Dim returnValue As Integer = Me.Adapter.Fill(dataTable)
            Return returnValue
        End Function
        
        ''' <summary>
        ''' Like Fill, but always into a new table, so ClearBeforeFill plays no part. The row count
        ''' from the adapter is discarded, and the caller receives only the table.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Overridable Function GetData() As alvovexNetwork.tblPhoneDataTable
            Dim command As Global.System.Data.OleDb.OleDbCommand = Me.CommandCollection(0)
            Me.Adapter.SelectCommand = command
            Dim dataTable As alvovexNetwork.tblPhoneDataTable = New alvovexNetwork.tblPhoneDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function
        
        ''' <summary>
        ''' Fills a new table with the rows whose PKey equals the argument. When no row has that
        ''' key, an empty table comes back rather than Nothing. Afterwards the adapter's
        ''' SelectCommand stays on slot 1 until another fill method resets it.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Overridable Function GetDataByIdx(ByVal PKey As Integer) As alvovexNetwork.tblPhoneDataTable
            Dim command As Global.System.Data.OleDb.OleDbCommand = Me.CommandCollection(1)
            Me.Adapter.SelectCommand = command
            ' The value is written onto the shared command object and remains there after the
            ' call. Each call overwrites it before filling, so a stale value is never used.
            command.Parameters(0).Value = CType(PKey,Integer)
            Dim dataTable As alvovexNetwork.tblPhoneDataTable = New alvovexNetwork.tblPhoneDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function
        
        ''' <summary>
        ''' Looks up the name stored for a phone number and returns it as a String. It returns
        ''' Nothing both when no row matches and when the matching row's LogicalName is null, so
        ''' callers cannot tell those two cases apart.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Overridable Function GetName(ByVal PhoneNumber As String) As String
            Dim command As Global.System.Data.OleDb.OleDbCommand = Me.CommandCollection(2)
            ' A Nothing argument becomes a database NULL. Under standard SQL, a comparison of the
            ' form PhoneNumber = NULL is never true, so no row matches.
            If (PhoneNumber Is Nothing) Then
                command.Parameters(0).Value = Global.System.DBNull.Value
            Else
                command.Parameters(0).Value = CType(PhoneNumber,String)
            End If
            ' The state is recorded before anything changes so that the Finally block can put the
            ' connection back as it was. A connection the caller opened, for example to batch
            ' several calls, stays open afterwards.
            Dim previousConnectionState As Global.System.Data.ConnectionState = command.Connection.State
            ' ConnectionState is a flags value, so Open is tested with a bitwise And. A closed
            ' connection has state 0, and 0 And 1 gives 0, which is not Open, so the connection is
            ' opened. An open connection gives 1 And 1 = 1, and the open step is skipped.
            If ((command.Connection.State And Global.System.Data.ConnectionState.Open)  _
                        <> Global.System.Data.ConnectionState.Open) Then
                command.Connection.Open
            End If
            Dim returnValue As Object
            Try 
                ' ExecuteScalar returns the first column of the first row, or Nothing when the
                ' query returns no rows.
                returnValue = command.ExecuteScalar
            Finally
                ' Runs even when the query throws, so a connection this method opened is closed
                ' again before the exception reaches the caller. It is closed only if it was
                ' Closed beforehand.
                If (previousConnectionState = Global.System.Data.ConnectionState.Closed) Then
                    command.Connection.Close
                End If
            End Try
            ' Both an empty result (Nothing) and a NULL column (DBNull) collapse to Nothing. Any
            ' other value is converted to String.
            If ((returnValue Is Nothing)  _
                        OrElse (returnValue.GetType Is GetType(Global.System.DBNull))) Then
                Return Nothing
            Else
                Return CType(returnValue,String)
            End If
        End Function
        
        ''' <summary>
        ''' Returns how many rows carry the given phone number. Callers can test whether a number
        ''' already exists before calling InsertPhone or InsertEvveToPhone.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Overridable Function PhoneCount(ByVal PhoneNumber As String) As Global.System.Nullable(Of Integer)
            Dim command As Global.System.Data.OleDb.OleDbCommand = Me.CommandCollection(3)
            If (PhoneNumber Is Nothing) Then
                command.Parameters(0).Value = Global.System.DBNull.Value
            Else
                command.Parameters(0).Value = CType(PhoneNumber,String)
            End If
            Dim previousConnectionState As Global.System.Data.ConnectionState = command.Connection.State
            If ((command.Connection.State And Global.System.Data.ConnectionState.Open)  _
                        <> Global.System.Data.ConnectionState.Open) Then
                command.Connection.Open
            End If
            Dim returnValue As Object
            Try 
                returnValue = command.ExecuteScalar
            Finally
                If (previousConnectionState = Global.System.Data.ConnectionState.Closed) Then
                    command.Connection.Close
                End If
            End Try
            ' COUNT(*) produces a row even when nothing matches, so in practice this returns 0
            ' rather than an empty Nullable. For example, a number stored on two rows returns 2,
            ' and an unknown number returns 0.
            If ((returnValue Is Nothing)  _
                        OrElse (returnValue.GetType Is GetType(Global.System.DBNull))) Then
                Return New Global.System.Nullable(Of Integer)()
            Else
                ' With Option Strict Off, CType converts the boxed count object to Integer.
                Return New Global.System.Nullable(Of Integer)(CType(returnValue,Integer))
            End If
        End Function
        
        ''' <summary>
        ''' Adds one row with five columns and returns the affected-row count from the database,
        ''' which is 1 when the insert succeeds. Every String argument that is Nothing is stored as
        ''' NULL.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Overridable Function InsertPhone(ByVal PhoneNumber As String, ByVal Type As String, ByVal LogicalName As String, ByVal EnableLocation As Boolean, ByVal Location As String) As Integer
            Dim command As Global.System.Data.OleDb.OleDbCommand = Me.CommandCollection(4)
            If (PhoneNumber Is Nothing) Then
                command.Parameters(0).Value = Global.System.DBNull.Value
            Else
                command.Parameters(0).Value = CType(PhoneNumber,String)
            End If
            If (Type Is Nothing) Then
                command.Parameters(1).Value = Global.System.DBNull.Value
            Else
                command.Parameters(1).Value = CType(Type,String)
            End If
            If (LogicalName Is Nothing) Then
                command.Parameters(2).Value = Global.System.DBNull.Value
            Else
                command.Parameters(2).Value = CType(LogicalName,String)
            End If
            ' Boolean is a value type and can never be Nothing, so flag parameters skip the DBNull
            ' branch and are always bound directly.
            command.Parameters(3).Value = CType(EnableLocation,Boolean)
            If (Location Is Nothing) Then
                command.Parameters(4).Value = Global.System.DBNull.Value
            Else
                command.Parameters(4).Value = CType(Location,String)
            End If
            Dim previousConnectionState As Global.System.Data.ConnectionState = command.Connection.State
            If ((command.Connection.State And Global.System.Data.ConnectionState.Open)  _
                        <> Global.System.Data.ConnectionState.Open) Then
                command.Connection.Open
            End If
            Dim returnValue As Integer
            Try 
                ' ExecuteNonQuery returns the number of rows the statement affected. If the
                ' database rejects the row, the exception passes through after the Finally block
                ' has restored the connection state.
                returnValue = command.ExecuteNonQuery
            Finally
                If (previousConnectionState = Global.System.Data.ConnectionState.Closed) Then
                    command.Connection.Close
                End If
            End Try
            Return returnValue
        End Function
        
        ''' <summary>
        ''' Inserts one row with all nineteen settings columns. Argument k is bound to Parameters(k)
        ''' in the same order as the SQL column list, so adding or reordering a column means
        ''' changing the SQL, the Add calls and this argument list together.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Overridable Function InsertEvveToPhone(ByVal LogicalName As String, ByVal PhoneNumber As String, ByVal Location As String, ByVal Type As String, ByVal EnableLocation As Boolean, ByVal EnablePayPeriod As Boolean, ByVal PayPeriodDef As String, ByVal WeekDef As String, ByVal FirstDay As String, ByVal SecondDay As String, ByVal EnableOT As Boolean, ByVal EnableWeeklyOT As Boolean, ByVal WeeklyHours As String, ByVal DailyHours As String, ByVal EnableDailyOT As Boolean, ByVal EnableRounding As Boolean, ByVal RoundingMinutes As String, ByVal AMPM As Boolean, ByVal AppVersion As String) As Integer
            ' Index positions here must match the Add order in slot 5. For example, SecondDay is
            ' argument 9 and goes to Parameters(9), the tenth placeholder, which is the SecondDay
            ' column.
            Dim command As Global.System.Data.OleDb.OleDbCommand = Me.CommandCollection(5)
            If (LogicalName Is Nothing) Then
                command.Parameters(0).Value = Global.System.DBNull.Value
            Else
                command.Parameters(0).Value = CType(LogicalName,String)
            End If
            If (PhoneNumber Is Nothing) Then
                command.Parameters(1).Value = Global.System.DBNull.Value
            Else
                command.Parameters(1).Value = CType(PhoneNumber,String)
            End If
            If (Location Is Nothing) Then
                command.Parameters(2).Value = Global.System.DBNull.Value
            Else
                command.Parameters(2).Value = CType(Location,String)
            End If
            If (Type Is Nothing) Then
                command.Parameters(3).Value = Global.System.DBNull.Value
            Else
                command.Parameters(3).Value = CType(Type,String)
            End If
            ' Positions 4 and 5 are consecutive flags in slot 5's column list, EnableLocation and
            ' then EnablePayPeriod.
            command.Parameters(4).Value = CType(EnableLocation,Boolean)
            command.Parameters(5).Value = CType(EnablePayPeriod,Boolean)
            If (PayPeriodDef Is Nothing) Then
                command.Parameters(6).Value = Global.System.DBNull.Value
            Else
                command.Parameters(6).Value = CType(PayPeriodDef,String)
            End If
            If (WeekDef Is Nothing) Then
                command.Parameters(7).Value = Global.System.DBNull.Value
            Else
                command.Parameters(7).Value = CType(WeekDef,String)
            End If
            If (FirstDay Is Nothing) Then
                command.Parameters(8).Value = Global.System.DBNull.Value
            Else
                command.Parameters(8).Value = CType(FirstDay,String)
            End If
            If (SecondDay Is Nothing) Then
                command.Parameters(9).Value = Global.System.DBNull.Value
            Else
                command.Parameters(9).Value = CType(SecondDay,String)
            End If
            command.Parameters(10).Value = CType(EnableOT,Boolean)
            command.Parameters(11).Value = CType(EnableWeeklyOT,Boolean)
            If (WeeklyHours Is Nothing) Then
                command.Parameters(12).Value = Global.System.DBNull.Value
            Else
                command.Parameters(12).Value = CType(WeeklyHours,String)
            End If
            If (DailyHours Is Nothing) Then
                command.Parameters(13).Value = Global.System.DBNull.Value
            Else
                command.Parameters(13).Value = CType(DailyHours,String)
            End If
            ' In the insert, DailyHours (13) comes before EnableDailyOT (14). UpdateEvveToPhone
            ' reverses these two positions.
            command.Parameters(14).Value = CType(EnableDailyOT,Boolean)
            command.Parameters(15).Value = CType(EnableRounding,Boolean)
            If (RoundingMinutes Is Nothing) Then
                command.Parameters(16).Value = Global.System.DBNull.Value
            Else
                command.Parameters(16).Value = CType(RoundingMinutes,String)
            End If
            command.Parameters(17).Value = CType(AMPM,Boolean)
            If (AppVersion Is Nothing) Then
                command.Parameters(18).Value = Global.System.DBNull.Value
            Else
                command.Parameters(18).Value = CType(AppVersion,String)
            End If
            Dim previousConnectionState As Global.System.Data.ConnectionState = command.Connection.State
            If ((command.Connection.State And Global.System.Data.ConnectionState.Open)  _
                        <> Global.System.Data.ConnectionState.Open) Then
                command.Connection.Open
            End If
            Dim returnValue As Integer
            Try 
                returnValue = command.ExecuteNonQuery
            Finally
                If (previousConnectionState = Global.System.Data.ConnectionState.Closed) Then
                    command.Connection.Close
                End If
            End Try
            Return returnValue
        End Function
        
        ''' <summary>
        ''' Sets LogicalName, EnableLocation and Location on every row whose PhoneNumber equals the
        ''' last argument, and returns how many rows changed. A return of 0 means no row had that
        ''' number; nothing is inserted in that case.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Overridable Function UpdatePhonebyNumber(ByVal LogicalName As String, ByVal EnableLocation As Boolean, ByVal Location As String, ByVal PhoneNumber As String) As Integer
            Dim command As Global.System.Data.OleDb.OleDbCommand = Me.CommandCollection(6)
            If (LogicalName Is Nothing) Then
                command.Parameters(0).Value = Global.System.DBNull.Value
            Else
                command.Parameters(0).Value = CType(LogicalName,String)
            End If
            command.Parameters(1).Value = CType(EnableLocation,Boolean)
            If (Location Is Nothing) Then
                command.Parameters(2).Value = Global.System.DBNull.Value
            Else
                command.Parameters(2).Value = CType(Location,String)
            End If
            ' Nothing here makes the WHERE clause compare against NULL, so no row is updated and 0
            ' is returned.
            If (PhoneNumber Is Nothing) Then
                command.Parameters(3).Value = Global.System.DBNull.Value
            Else
                command.Parameters(3).Value = CType(PhoneNumber,String)
            End If
            Dim previousConnectionState As Global.System.Data.ConnectionState = command.Connection.State
            If ((command.Connection.State And Global.System.Data.ConnectionState.Open)  _
                        <> Global.System.Data.ConnectionState.Open) Then
                command.Connection.Open
            End If
            Dim returnValue As Integer
            Try 
                returnValue = command.ExecuteNonQuery
            Finally
                If (previousConnectionState = Global.System.Data.ConnectionState.Closed) Then
                    command.Connection.Close
                End If
            End Try
            Return returnValue
        End Function
        
        ''' <summary>
        ''' Overwrites all eighteen settings columns on every row with the given phone number and
        ''' returns the number of rows changed. Arguments 0 to 17 feed the SET list in slot 7's
        ''' order, and PhoneNumber, argument 18, is used only to select rows.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Overridable Function UpdateEvveToPhone(ByVal LogicalName As String, ByVal Location As String, ByVal Type As String, ByVal EnableLocation As Boolean, ByVal EnablePayPeriod As Boolean, ByVal PayPeriodDef As String, ByVal WeekDef As String, ByVal FirstDay As String, ByVal SecondDay As String, ByVal EnableOT As Boolean, ByVal EnableWeeklyOT As Boolean, ByVal WeeklyHours As String, ByVal EnableDailyOT As Boolean, ByVal DailyHours As String, ByVal EnableRounding As Boolean, ByVal RoundingMinutes As String, ByVal AMPM As Boolean, ByVal AppVersion As String, ByVal PhoneNumber As String) As Integer
            Dim command As Global.System.Data.OleDb.OleDbCommand = Me.CommandCollection(7)
            If (LogicalName Is Nothing) Then
                command.Parameters(0).Value = Global.System.DBNull.Value
            Else
                command.Parameters(0).Value = CType(LogicalName,String)
            End If
            If (Location Is Nothing) Then
                command.Parameters(1).Value = Global.System.DBNull.Value
            Else
                command.Parameters(1).Value = CType(Location,String)
            End If
            If (Type Is Nothing) Then
                command.Parameters(2).Value = Global.System.DBNull.Value
            Else
                command.Parameters(2).Value = CType(Type,String)
            End If
            command.Parameters(3).Value = CType(EnableLocation,Boolean)
            command.Parameters(4).Value = CType(EnablePayPeriod,Boolean)
            If (PayPeriodDef Is Nothing) Then
                command.Parameters(5).Value = Global.System.DBNull.Value
            Else
                command.Parameters(5).Value = CType(PayPeriodDef,String)
            End If
            If (WeekDef Is Nothing) Then
                command.Parameters(6).Value = Global.System.DBNull.Value
            Else
                command.Parameters(6).Value = CType(WeekDef,String)
            End If
            If (FirstDay Is Nothing) Then
                command.Parameters(7).Value = Global.System.DBNull.Value
            Else
                command.Parameters(7).Value = CType(FirstDay,String)
            End If
            If (SecondDay Is Nothing) Then
                command.Parameters(8).Value = Global.System.DBNull.Value
            Else
                command.Parameters(8).Value = CType(SecondDay,String)
            End If
            command.Parameters(9).Value = CType(EnableOT,Boolean)
            command.Parameters(10).Value = CType(EnableWeeklyOT,Boolean)
            If (WeeklyHours Is Nothing) Then
                command.Parameters(11).Value = Global.System.DBNull.Value
            Else
                command.Parameters(11).Value = CType(WeeklyHours,String)
            End If
            ' Position 12 is EnableDailyOT and 13 is DailyHours, matching slot 7's SET list; the
            ' insert method uses the opposite order for these two.
            command.Parameters(12).Value = CType(EnableDailyOT,Boolean)
            If (DailyHours Is Nothing) Then
                command.Parameters(13).Value = Global.System.DBNull.Value
            Else
                command.Parameters(13).Value = CType(DailyHours,String)
            End If
            command.Parameters(14).Value = CType(EnableRounding,Boolean)
            If (RoundingMinutes Is Nothing) Then
                command.Parameters(15).Value = Global.System.DBNull.Value
            Else
                command.Parameters(15).Value = CType(RoundingMinutes,String)
            End If
            command.Parameters(16).Value = CType(AMPM,Boolean)
            If (AppVersion Is Nothing) Then
                command.Parameters(17).Value = Global.System.DBNull.Value
            Else
                command.Parameters(17).Value = CType(AppVersion,String)
            End If
            ' PhoneNumber is bound last because its placeholder ends the statement. A Nothing
            ' value matches no row, and the method returns 0.
            If (PhoneNumber Is Nothing) Then
                command.Parameters(18).Value = Global.System.DBNull.Value
            Else
                command.Parameters(18).Value = CType(PhoneNumber,String)
            End If
            Dim previousConnectionState As Global.System.Data.ConnectionState = command.Connection.State
            If ((command.Connection.State And Global.System.Data.ConnectionState.Open)  _
                        <> Global.System.Data.ConnectionState.Open) Then
                command.Connection.Open
            End If
            Dim returnValue As Integer
            Try 
                returnValue = command.ExecuteNonQuery
            Finally
                If (previousConnectionState = Global.System.Data.ConnectionState.Closed) Then
                    command.Connection.Close
                End If
            End Try
            Return returnValue
        End Function
        
        ''' <summary>
        ''' Deletes every row whose PhoneNumber equals the argument and returns how many were
        ''' removed. The result is 0 when the number is absent or Nothing, and more than 1 if the
        ''' number appears on several rows.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Overridable Function DeletePhone(ByVal PhoneNumber As String) As Integer
            Dim command As Global.System.Data.OleDb.OleDbCommand = Me.CommandCollection(8)
            If (PhoneNumber Is Nothing) Then
                command.Parameters(0).Value = Global.System.DBNull.Value
            Else
                command.Parameters(0).Value = CType(PhoneNumber,String)
            End If
            Dim previousConnectionState As Global.System.Data.ConnectionState = command.Connection.State
            If ((command.Connection.State And Global.System.Data.ConnectionState.Open)  _
                        <> Global.System.Data.ConnectionState.Open) Then
                command.Connection.Open
            End If
            Dim returnValue As Integer
            Try 
                ' The connection handling around this call matches the other write methods: the
                ' connection is opened only if needed and closed in Finally only if this method
                ' opened it.
                returnValue = command.ExecuteNonQuery
            Finally
                If (previousConnectionState = Global.System.Data.ConnectionState.Closed) Then
                    command.Connection.Close
                End If
            End Try
            Return returnValue
        End Function
    End Class
End Namespace
