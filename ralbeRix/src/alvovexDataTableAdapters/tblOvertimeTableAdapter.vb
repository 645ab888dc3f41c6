Option Strict Off
Option Explicit On

' Generated-style TableAdapter for the tblOvertime table of tpData.mdb (DataSet alvovexData).
Namespace alvovexDataTableAdapters
    
    '''<summary>
    '''Represents the connection and commands used to retrieve and save data.
    '''</summary>
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.ComponentModel.ToolboxItem(true),  _
     Global.System.ComponentModel.DataObjectAttribute(true),  _
     Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
    Partial Public Class tblOvertimeTableAdapter
        Inherits Global.System.ComponentModel.Component
        
        ''' <summary>
        ''' Stays Nothing until the Adapter getter first runs InitAdapter. It carries only the
        ''' tblOvertime table mapping, and GetDataByIdx points its SelectCommand at the shared query
        ''' command on every call.
        ''' </summary>
        Private WithEvents _adapter As Global.System.Data.OleDb.OleDbDataAdapter
        
        ''' <summary>
        ''' Stays Nothing until either the Connection getter builds one from settings or a caller
        ''' assigns one through the Connection setter.
        ''' </summary>
        Private _connection As Global.System.Data.OleDb.OleDbConnection
        
        ''' <summary>
        ''' One-element array built lazily by InitCommandCollection; slot 0 holds the parameterized
        ''' select that GetDataByIdx runs.
        ''' </summary>
        Private _commandCollection() As Global.System.Data.OleDb.OleDbCommand
        
        ''' <summary>
        ''' Backing field for ClearBeforeFill. Nothing in this class reads it, because GetDataByIdx
        ''' always fills a newly created table rather than one passed in by the caller.
        ''' </summary>
        Private _clearBeforeFill As Boolean
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.ClearBeforeFill = true
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Friend ReadOnly Property Adapter() As Global.System.Data.OleDb.OleDbDataAdapter
            Get
                ' Because creation is lazy, the table mapping is added once, on the first access,
                ' and every later access returns that same adapter.
                If (Me._adapter Is Nothing) Then
                    Me.InitAdapter
                End If
                Return Me._adapter
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Connection() As Global.System.Data.OleDb.OleDbConnection
            Get
                ' Building on demand means a caller can assign a connection through the setter
                ' before any query, and no connection is then ever created from the settings.
                If (Me._connection Is Nothing) Then
                    Me.InitConnection
                End If
                Return Me._connection
            End Get
            Set
                ' Stored before the commands are touched. If CommandCollection has not been built
                ' yet, InitCommandCollection then reads this new connection through the getter
                ' instead of creating one from settings.
                Me._connection = value
                ' Reading Adapter here forces InitAdapter. That method assigns no insert, delete
                ' or update command, so these three checks find Nothing unless such commands are
                ' attached elsewhere.
                If (Not (Me.Adapter.InsertCommand) Is Nothing) Then
                    Me.Adapter.InsertCommand.Connection = value
                End If
                If (Not (Me.Adapter.DeleteCommand) Is Nothing) Then
                    Me.Adapter.DeleteCommand.Connection = value
                End If
                If (Not (Me.Adapter.UpdateCommand) Is Nothing) Then
                    Me.Adapter.UpdateCommand.Connection = value
                End If
                ' Rebinds each prebuilt query command to the new connection. With the single
                ' command in slot 0 the loop runs once, and any Nothing slot is skipped.
                Dim i As Integer = 0
                Do While (i < Me.CommandCollection.Length)
                    If (Not (Me.CommandCollection(i)) Is Nothing) Then
                        CType(Me.CommandCollection(i),Global.System.Data.OleDb.OleDbCommand).Connection = value
                    End If
                    i = (i + 1)
                Loop
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected ReadOnly Property CommandCollection() As Global.System.Data.OleDb.OleDbCommand()
            Get
                ' Same lazy pattern as Adapter: the array and its parameter are built once and
                ' reused, so the parameter value from the previous call remains on the command
                ' until the next call overwrites it.
                If (Me._commandCollection Is Nothing) Then
                    Me.InitCommandCollection
                End If
                Return Me._commandCollection
            End Get
        End Property
        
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
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitConnection()
            ' Only creates and configures the connection; it is not opened here.
            ' OleDbDataAdapter.Fill opens a closed connection for the duration of the fill and
            ' closes it again afterwards.
            Me._connection = New Global.System.Data.OleDb.OleDbConnection()
            ' The connection string comes from the application settings. To point the adapter at
            ' another database, change that setting or assign Connection.
            Me._connection.ConnectionString = My.MySettings.Default.tpDataConnectionString
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitAdapter()
            Me._adapter = New Global.System.Data.OleDb.OleDbDataAdapter()
            ' "Table" is the name a data adapter gives the first result set by default, and this
            ' mapping sends that result set to the typed tblOvertime table.
            Dim tableMapping As Global.System.Data.Common.DataTableMapping = New Global.System.Data.Common.DataTableMapping()
            tableMapping.SourceTable = "Table"
            tableMapping.DataSetTable = "tblOvertime"
            ' Each source column maps to a table column of the same name, in the same order as the
            ' SELECT in InitCommandCollection. A column added to the query needs a matching
            ' mapping here and a matching column in the typed table.
            tableMapping.ColumnMappings.Add("idxOvertime", "idxOvertime")
            tableMapping.ColumnMappings.Add("NameOvertime", "NameOvertime")
            tableMapping.ColumnMappings.Add("Rate1WeekEnable", "Rate1WeekEnable")
            tableMapping.ColumnMappings.Add("Rate1WeekHours", "Rate1WeekHours")
            tableMapping.ColumnMappings.Add("Rate1DayEnable", "Rate1DayEnable")
            tableMapping.ColumnMappings.Add("Rate1DayHours", "Rate1DayHours")
            tableMapping.ColumnMappings.Add("Rate16thDayEnable", "Rate16thDayEnable")
            tableMapping.ColumnMappings.Add("Rate16thDayHours", "Rate16thDayHours")
            tableMapping.ColumnMappings.Add("Rate17thDayEnable", "Rate17thDayEnable")
            tableMapping.ColumnMappings.Add("Rate17thDayHours", "Rate17thDayHours")
            tableMapping.ColumnMappings.Add("Rate1SunEnable", "Rate1SunEnable")
            tableMapping.ColumnMappings.Add("Rate1SunHours", "Rate1SunHours")
            tableMapping.ColumnMappings.Add("Rate2WeekEnable", "Rate2WeekEnable")
            tableMapping.ColumnMappings.Add("Rate2WeekHours", "Rate2WeekHours")
            tableMapping.ColumnMappings.Add("Rate2DayEnable", "Rate2DayEnable")
            tableMapping.ColumnMappings.Add("Rate2DayHours", "Rate2DayHours")
            tableMapping.ColumnMappings.Add("Rate26thDayEnable", "Rate26thDayEnable")
            tableMapping.ColumnMappings.Add("Rate26thDayHours", "Rate26thDayHours")
            tableMapping.ColumnMappings.Add("Rate27thDayEnable", "Rate27thDayEnable")
            tableMapping.ColumnMappings.Add("Rate27thDayHours", "Rate27thDayHours")
            tableMapping.ColumnMappings.Add("Rate2SunEnable", "Rate2SunEnable")
            tableMapping.ColumnMappings.Add("Rate2SunHours", "Rate2SunHours")
            tableMapping.ColumnMappings.Add("Rate3WeekEnable", "Rate3WeekEnable")
            tableMapping.ColumnMappings.Add("Rate3WeekHours", "Rate3WeekHours")
            tableMapping.ColumnMappings.Add("Rate3DayEnable", "Rate3DayEnable")
            tableMapping.ColumnMappings.Add("Rate3DayHours", "Rate3DayHours")
            tableMapping.ColumnMappings.Add("Rate36thDayEnable", "Rate36thDayEnable")
            tableMapping.ColumnMappings.Add("Rate36thDayHours", "Rate36thDayHours")
            tableMapping.ColumnMappings.Add("Rate37thDayEnable", "Rate37thDayEnable")
            tableMapping.ColumnMappings.Add("Rate37thDayHours", "Rate37thDayHours")
            tableMapping.ColumnMappings.Add("Rate3SunEnable", "Rate3SunEnable")
            tableMapping.ColumnMappings.Add("Rate3SunHours", "Rate3SunHours")
            tableMapping.ColumnMappings.Add("ptrDayPart1", "ptrDayPart1")
            tableMapping.ColumnMappings.Add("ptrDayPart2", "ptrDayPart2")
            tableMapping.ColumnMappings.Add("ptrDayPart3", "ptrDayPart3")
            tableMapping.ColumnMappings.Add("ptrDayPart4", "ptrDayPart4")
            tableMapping.ColumnMappings.Add("ptrDayPart5", "ptrDayPart5")
            tableMapping.ColumnMappings.Add("ptrDayPart6", "ptrDayPart6")
            tableMapping.ColumnMappings.Add("EnableDayPart1", "EnableDayPart1")
            tableMapping.ColumnMappings.Add("EnableDayPart2", "EnableDayPart2")
            tableMapping.ColumnMappings.Add("EnableDayPart3", "EnableDayPart3")
            tableMapping.ColumnMappings.Add("EnableDayPart4", "EnableDayPart4")
            tableMapping.ColumnMappings.Add("EnableDayPart5", "EnableDayPart5")
            tableMapping.ColumnMappings.Add("EnableDayPart6", "EnableDayPart6")
            tableMapping.ColumnMappings.Add("Rate1SatEnable", "Rate1SatEnable")
            tableMapping.ColumnMappings.Add("Rate1SatHours", "Rate1SatHours")
            tableMapping.ColumnMappings.Add("Rate2SatEnable", "Rate2SatEnable")
            tableMapping.ColumnMappings.Add("Rate2SatHours", "Rate2SatHours")
            tableMapping.ColumnMappings.Add("Rate3SatEnable", "Rate3SatEnable")
            tableMapping.ColumnMappings.Add("Rate3SatHours", "Rate3SatHours")
            tableMapping.ColumnMappings.Add("Rate1HolEnable", "Rate1HolEnable")
            tableMapping.ColumnMappings.Add("Rate1HolHours", "Rate1HolHours")
            tableMapping.ColumnMappings.Add("Rate2HolEnable", "Rate2HolEnable")
            tableMapping.ColumnMappings.Add("Rate2HolHours", "Rate2HolHours")
            tableMapping.ColumnMappings.Add("Rate3HolEnable", "Rate3HolEnable")
            tableMapping.ColumnMappings.Add("Rate3HolHours", "Rate3HolHours")
            Me._adapter.TableMappings.Add(tableMapping)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitCommandCollection()
            ' The upper bound 0 gives an array of length one, which is what the Connection
            ' setter's loop walks over.
            Me._commandCollection = New Global.System.Data.OleDb.OleDbCommand(0) {}
            Me._commandCollection(0) = New Global.System.Data.OleDb.OleDbCommand()
            Me._commandCollection(0).Connection = Me.Connection
            ' The single ? is a positional OleDb placeholder filled from Parameters(0). The filter
            ' returns only rows whose idxOvertime equals the supplied number, or none at all.
            Me._commandCollection(0).CommandText = "SELECT [idxOvertime], [NameOvertime], [Rate1WeekEnable], [Rate1WeekHours], [Rate1DayEnable], [Rate1DayHours], [Rate16thDayEnable], [Rate16thDayHours], [Rate17thDayEnable], [Rate17thDayHours], [Rate1SunEnable], [Rate1SunHours], [Rate2WeekEnable], [Rate2WeekHours], [Rate2DayEnable], [Rate2DayHours], [Rate26thDayEnable], [Rate26thDayHours], [Rate27thDayEnable], [Rate27thDayHours], [Rate2SunEnable], [Rate2SunHours], [Rate3WeekEnable], [Rate3WeekHours], [Rate3DayEnable], [Rate3DayHours], [Rate36thDayEnable], [Rate36thDayHours], [Rate37thDayEnable], [Rate37thDayHours], [Rate3SunEnable], [Rate3SunHours], [ptrDayPart1], [ptrDayPart2], [ptrDayPart3], [ptrDayPart4], [ptrDayPart5], [ptrDayPart6], [EnableDayPart1], [EnableDayPart2], [EnableDayPart3], [EnableDayPart4], [EnableDayPart5], [EnableDayPart6], [Rate1SatEnable], [Rate1SatHours], [Rate2SatEnable], [Rate2SatHours], [Rate3SatEnable], [Rate3SatHours], [Rate1HolEnable], [Rate1HolHours], [Rate2HolEnable], [Rate2HolHours], [Rate3HolEnable], [Rate3HolHours] FROM tblOvertime WHERE (idxOvertime = ?)"
            Me._commandCollection(0).CommandType = Global.System.Data.CommandType.Text
            ' Declared as a Double input parameter with size, precision and scale 0 and no initial
            ' value. Its Value is set by GetDataByIdx just before each fill.
            Me._commandCollection(0).Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("idxOvertime", Global.System.Data.OleDb.OleDbType.[Double], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "idxOvertime", Global.System.Data.DataRowVersion.Current, false, Nothing))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Overridable Function GetDataByIdx(ByVal idxOvertime As Double) As alvovexData.tblOvertimeDataTable
            ' Loads the overtime rows matching the argument into a new table. For example,
            ' GetDataByIdx(4) binds 4.0 to the ? and returns the rows with idxOvertime = 4, or an
            ' empty table when no row has that value.
            Dim command As Global.System.Data.OleDb.OleDbCommand = Me.CommandCollection(0)
            ' Assigned on every call so the adapter runs this query even if SelectCommand was
            ' changed since the previous call.
            Me.Adapter.SelectCommand = command
            command.Parameters(0).Value = CType(idxOvertime,Double)
            ' A fresh table per call means ClearBeforeFill has no effect here and earlier results
            ' are never mixed in. The row count that Fill returns is discarded.
            Dim dataTable As alvovexData.tblOvertimeDataTable = New alvovexData.tblOvertimeDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function
    End Class
End Namespace
