Option Strict Off
Option Explicit On

' Generated-style TableAdapter for the tblShift table of tpData.mdb (DataSet alvovexData).
Namespace alvovexDataTableAdapters
    
    '''<summary>
    '''Represents the connection and commands used to retrieve and save data.
    '''</summary>
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.ComponentModel.ToolboxItem(true),  _
     Global.System.ComponentModel.DataObjectAttribute(true),  _
     Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
    Partial Public Class tblShiftTableAdapter
        Inherits Global.System.ComponentModel.Component
        
        ''' <summary>
        ''' Loads rows of the tblShift table from an OLE DB source into the typed
        ''' alvovexData.tblShiftDataTable, either the full column set of the rows whose idxShift
        ''' matches a given value or only idxShift and NameShift for every row. The adapter, the
        ''' connection and the two-command array are each built on first access through their
        ''' properties, so members reach them through those properties rather than the fields. Each
        ''' query method points the shared adapter's SelectCommand at one prepared command and then
        ''' calls Fill, so whichever query ran last decides what the adapter selects next. The
        ''' connection string comes from the application settings unless a caller assigns
        ''' Connection, which then redirects every command that already exists.
        ''' </summary>
        Private WithEvents _adapter As Global.System.Data.OleDb.OleDbDataAdapter
        
        ''' <summary>
        ''' Shared by both select commands; stays Nothing until Connection is first read or
        ''' assigned.
        ''' </summary>
        Private _connection As Global.System.Data.OleDb.OleDbConnection
        
        ''' <summary>
        ''' Holds two commands: index 0 selects every column filtered by idxShift, and index 1
        ''' selects only idxShift and NameShift from all rows.
        ''' </summary>
        Private _commandCollection() As Global.System.Data.OleDb.OleDbCommand
        
        ''' <summary>
        ''' Read by the two Fill methods to decide whether the target table is emptied first;
        ''' GetDataByIdx ignores it.
        ''' </summary>
        Private _clearBeforeFill As Boolean
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            MyBase.New
            ' Defaults to clearing, so a Fill call replaces the table's contents instead of adding
            ' to them unless a caller turns this off.
            Me.ClearBeforeFill = true
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Friend ReadOnly Property Adapter() As Global.System.Data.OleDb.OleDbDataAdapter
            Get
                ' Built lazily. InitAdapter sets no SelectCommand, so the adapter has none until a
                ' query method assigns one.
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
                ' The first read creates the connection from settings; it is not opened here,
                ' because Fill opens a closed connection itself and closes it again afterwards.
                If (Me._connection Is Nothing) Then
                    Me.InitConnection
                End If
                Return Me._connection
            End Get
            Set
                ' The field is stored before the adapter or commands are touched, so if reading
                ' CommandCollection below builds the commands for the first time, they pick up
                ' this connection rather than a new one from settings.
                Me._connection = value
                ' Reading Adapter can create the adapter. InitAdapter creates no insert, delete or
                ' update command, so these three checks only act on commands assigned from
                ' elsewhere.
                If (Not (Me.Adapter.InsertCommand) Is Nothing) Then
                    Me.Adapter.InsertCommand.Connection = value
                End If
                If (Not (Me.Adapter.DeleteCommand) Is Nothing) Then
                    Me.Adapter.DeleteCommand.Connection = value
                End If
                If (Not (Me.Adapter.UpdateCommand) Is Nothing) Then
                    Me.Adapter.UpdateCommand.Connection = value
                End If
                ' Walks both select commands so that commands built earlier stop using the
                ' previous connection.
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
                ' Built on first use, which in turn reads Connection and so can create the default
                ' connection.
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
            Me._connection = New Global.System.Data.OleDb.OleDbConnection()
            ' The connection string is read from the application settings each time a connection
            ' is created here; a connection set through the Connection property bypasses it.
            Me._connection.ConnectionString = My.MySettings.Default.tpDataConnectionString
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitAdapter()
            ' Only the table mapping is configured. The SelectCommand is assigned per call by the
            ' query methods.
            Me._adapter = New Global.System.Data.OleDb.OleDbDataAdapter()
            Dim tableMapping As Global.System.Data.Common.DataTableMapping = New Global.System.Data.Common.DataTableMapping()
            ' Fill gives an unnamed result set the source name "Table", so this entry routes it
            ' into the dataset table tblShift.
            tableMapping.SourceTable = "Table"
            tableMapping.DataSetTable = "tblShift"
            ' Every mapping is an identity mapping, column to same-named column, and the list
            ' follows the column order of the full SELECT in InitCommandCollection.
            tableMapping.ColumnMappings.Add("idxShift", "idxShift")
            tableMapping.ColumnMappings.Add("NameShift", "NameShift")
            tableMapping.ColumnMappings.Add("EnableLunches", "EnableLunches")
            tableMapping.ColumnMappings.Add("EnableAuto", "EnableAuto")
            tableMapping.ColumnMappings.Add("AutoShiftLen", "AutoShiftLen")
            tableMapping.ColumnMappings.Add("AutoTimeTilLunch", "AutoTimeTilLunch")
            tableMapping.ColumnMappings.Add("AutoLunchLen", "AutoLunchLen")
            tableMapping.ColumnMappings.Add("EnableMon", "EnableMon")
            tableMapping.ColumnMappings.Add("EnableTue", "EnableTue")
            tableMapping.ColumnMappings.Add("EnableWed", "EnableWed")
            tableMapping.ColumnMappings.Add("EnableThu", "EnableThu")
            tableMapping.ColumnMappings.Add("EnableFri", "EnableFri")
            tableMapping.ColumnMappings.Add("EnableSat", "EnableSat")
            tableMapping.ColumnMappings.Add("EnableSun", "EnableSun")
            tableMapping.ColumnMappings.Add("BeginMon", "BeginMon")
            tableMapping.ColumnMappings.Add("BeginTue", "BeginTue")
            tableMapping.ColumnMappings.Add("BeginWed", "BeginWed")
            tableMapping.ColumnMappings.Add("BeginThu", "BeginThu")
            tableMapping.ColumnMappings.Add("BeginFri", "BeginFri")
            tableMapping.ColumnMappings.Add("BeginSat", "BeginSat")
            tableMapping.ColumnMappings.Add("BeginSun", "BeginSun")
            tableMapping.ColumnMappings.Add("EndMon", "EndMon")
            tableMapping.ColumnMappings.Add("EndTue", "EndTue")
            tableMapping.ColumnMappings.Add("EndWed", "EndWed")
            tableMapping.ColumnMappings.Add("EndThu", "EndThu")
            tableMapping.ColumnMappings.Add("EndFri", "EndFri")
            tableMapping.ColumnMappings.Add("EndSat", "EndSat")
            tableMapping.ColumnMappings.Add("EndSun", "EndSun")
            tableMapping.ColumnMappings.Add("LunchBeginMon", "LunchBeginMon")
            tableMapping.ColumnMappings.Add("LunchBeginTue", "LunchBeginTue")
            tableMapping.ColumnMappings.Add("LunchBeginWed", "LunchBeginWed")
            tableMapping.ColumnMappings.Add("LunchBeginThu", "LunchBeginThu")
            tableMapping.ColumnMappings.Add("LunchBeginFri", "LunchBeginFri")
            tableMapping.ColumnMappings.Add("LunchBeginSat", "LunchBeginSat")
            tableMapping.ColumnMappings.Add("LunchBeginSun", "LunchBeginSun")
            tableMapping.ColumnMappings.Add("LunchEndMon", "LunchEndMon")
            tableMapping.ColumnMappings.Add("LunchEndTue", "LunchEndTue")
            tableMapping.ColumnMappings.Add("LunchEndWed", "LunchEndWed")
            tableMapping.ColumnMappings.Add("LunchEndThu", "LunchEndThu")
            tableMapping.ColumnMappings.Add("LunchEndFri", "LunchEndFri")
            tableMapping.ColumnMappings.Add("LunchEndSat", "LunchEndSat")
            tableMapping.ColumnMappings.Add("LunchEndSun", "LunchEndSun")
            tableMapping.ColumnMappings.Add("DayBoundary", "DayBoundary")
            tableMapping.ColumnMappings.Add("SnapInBeforeEnable", "SnapInBeforeEnable")
            tableMapping.ColumnMappings.Add("SnapInBeforeTime", "SnapInBeforeTime")
            tableMapping.ColumnMappings.Add("SnapInAfterEnable", "SnapInAfterEnable")
            tableMapping.ColumnMappings.Add("SnapInAfterTime", "SnapInAfterTime")
            tableMapping.ColumnMappings.Add("SnapOutBeforeEnable", "SnapOutBeforeEnable")
            tableMapping.ColumnMappings.Add("SnapOutBeforeTime", "SnapOutBeforeTime")
            tableMapping.ColumnMappings.Add("SnapOutAfterEnable", "SnapOutAfterEnable")
            tableMapping.ColumnMappings.Add("SnapOutAfterTime", "SnapOutAfterTime")
            tableMapping.ColumnMappings.Add("SnapLunchInBeforeEnable", "SnapLunchInBeforeEnable")
            tableMapping.ColumnMappings.Add("SnapLunchInBeforeTime", "SnapLunchInBeforeTime")
            tableMapping.ColumnMappings.Add("SnapLunchInAfterEnable", "SnapLunchInAfterEnable")
            tableMapping.ColumnMappings.Add("SnapLunchInAfterTime", "SnapLunchInAfterTime")
            tableMapping.ColumnMappings.Add("SnapLunchOutBeforeEnable", "SnapLunchOutBeforeEnable")
            tableMapping.ColumnMappings.Add("SnapLunchOutBeforeTime", "SnapLunchOutBeforeTime")
            tableMapping.ColumnMappings.Add("SnapLunchOutAfterEnable", "SnapLunchOutAfterEnable")
            tableMapping.ColumnMappings.Add("SnapLunchOutAfterTime", "SnapLunchOutAfterTime")
            tableMapping.ColumnMappings.Add("InEarlyEnable", "InEarlyEnable")
            tableMapping.ColumnMappings.Add("InEarlyTime", "InEarlyTime")
            tableMapping.ColumnMappings.Add("InLateEnable", "InLateEnable")
            tableMapping.ColumnMappings.Add("InLateTime", "InLateTime")
            tableMapping.ColumnMappings.Add("OutEarlyEnable", "OutEarlyEnable")
            tableMapping.ColumnMappings.Add("OutEarlyTime", "OutEarlyTime")
            tableMapping.ColumnMappings.Add("OutLateEnable", "OutLateEnable")
            tableMapping.ColumnMappings.Add("OutLateTime", "OutLateTime")
            tableMapping.ColumnMappings.Add("LunchInEarlyEnable", "LunchInEarlyEnable")
            tableMapping.ColumnMappings.Add("LunchInEarlyTime", "LunchInEarlyTime")
            tableMapping.ColumnMappings.Add("LunchInLateEnable", "LunchInLateEnable")
            tableMapping.ColumnMappings.Add("LunchInLateTime", "LunchInLateTime")
            tableMapping.ColumnMappings.Add("LunchOutEarlyEnable", "LunchOutEarlyEnable")
            tableMapping.ColumnMappings.Add("LunchOutEarlyTime", "LunchOutEarlyTime")
            tableMapping.ColumnMappings.Add("LunchOutLateEnable", "LunchOutLateEnable")
            tableMapping.ColumnMappings.Add("LunchOutLateTime", "LunchOutLateTime")
            tableMapping.ColumnMappings.Add("Deleted", "Deleted")
            tableMapping.ColumnMappings.Add("BreakTime", "BreakTime")
            tableMapping.ColumnMappings.Add("EnableIgnore", "EnableIgnore")
            tableMapping.ColumnMappings.Add("ExcessTime", "ExcessTime")
            tableMapping.ColumnMappings.Add("EnableExcess", "EnableExcess")
            ' Registering the mapping is what makes the column mappings above apply when Fill
            ' runs.
            Me._adapter.TableMappings.Add(tableMapping)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitCommandCollection()
            ' In Visual Basic the bound is the upper index, so this array has two slots, 0 and 1,
            ' matching the two commands built below.
            Me._commandCollection = New Global.System.Data.OleDb.OleDbCommand(1) {}
            Me._commandCollection(0) = New Global.System.Data.OleDb.OleDbCommand()
            ' Going through the Connection property creates the default connection if none has
            ' been set yet.
            Me._commandCollection(0).Connection = Me.Connection
            ' The ? placeholder is positional; OLE DB binds it to the first parameter in the
            ' Parameters collection, not by name.
            Me._commandCollection(0).CommandText = "SELECT [idxShift], [NameShift], [EnableLunches], [EnableAuto], [AutoShiftLen], [AutoTimeTilLunch], [AutoLunchLen], [EnableMon], [EnableTue], [EnableWed], [EnableThu], [EnableFri], [EnableSat], [EnableSun], [BeginMon], [BeginTue], [BeginWed], [BeginThu], [BeginFri], [BeginSat], [BeginSun], [EndMon], [EndTue], [EndWed], [EndThu], [EndFri], [EndSat], [EndSun], [LunchBeginMon], [LunchBeginTue], [LunchBeginWed], [LunchBeginThu], [LunchBeginFri], [LunchBeginSat], [LunchBeginSun], [LunchEndMon], [LunchEndTue], [LunchEndWed], [LunchEndThu], [LunchEndFri], [LunchEndSat], [LunchEndSun], [DayBoundary], [SnapInBeforeEnable], [SnapInBeforeTime], [SnapInAfterEnable], [SnapInAfterTime], [SnapOutBeforeEnable], [SnapOutBeforeTime], [SnapOutAfterEnable], [SnapOutAfterTime], [SnapLunchInBeforeEnable], [SnapLunchInBeforeTime], [SnapLunchInAfterEnable], [SnapLunchInAfterTime], [SnapLunchOutBeforeEnable], [SnapLunchOutBeforeTime], [SnapLunchOutAfterEnable], [SnapLunchOutAfterTime], [InEarlyEnable], [InEarlyTime], [InLateEnable], [InLateTime], [OutEarlyEnable], [OutEarlyTime], [OutLateEnable], [OutLateTime], [LunchInEarlyEnable], [LunchInEarlyTime], [LunchInLateEnable], [LunchInLateTime], [LunchOutEarlyEnable], [LunchOutEarlyTime], [LunchOutLateEnable], [LunchOutLateTime], [Deleted], [BreakTime], [EnableIgnore], [ExcessTime], [EnableExcess] FROM tblShift WHERE (idxShift = ?)"
            Me._commandCollection(0).CommandType = Global.System.Data.CommandType.Text
            ' One input parameter typed as Double and tied to the idxShift source column. Its
            ' value is left unset here and is written by FillByIdxShift or GetDataByIdx before
            ' each run.
            Me._commandCollection(0).Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("idxShift", Global.System.Data.OleDb.OleDbType.[Double], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "idxShift", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._commandCollection(1) = New Global.System.Data.OleDb.OleDbCommand()
            Me._commandCollection(1).Connection = Me.Connection
            ' Only the key and the name are selected, so rows loaded through this command leave
            ' every other column of the typed table unset.
            Me._commandCollection(1).CommandText = "SELECT idxShift, NameShift FROM tblShift"
            Me._commandCollection(1).CommandType = Global.System.Data.CommandType.Text
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Overridable Function FillByIdxShift(ByVal dataTable As alvovexData.tblShiftDataTable, ByVal idxShift As Double) As Integer
            ' Slot 0 is the filtered full-column query.
            Dim command As Global.System.Data.OleDb.OleDbCommand = Me.CommandCollection(0)
            ' The shared adapter's select command is replaced on every call, so this line is
            ' needed even if another query method ran just before.
            Me.Adapter.SelectCommand = command
            ' For example, passing 3 selects the rows whose idxShift equals 3; if no row matches,
            ' Fill adds nothing and the method returns 0.
            command.Parameters(0).Value = CType(idxShift,Double)
            ' With the default of True, the caller's table is emptied first, so after the call it
            ' holds only the rows just matched.
            If (Me.ClearBeforeFill = true) Then
                dataTable.Clear
            End If
            ' Fill returns the number of rows it added or refreshed in the table, and that count
            ' is passed back unchanged.
            Dim returnValue As Integer = Me.Adapter.Fill(dataTable)
            Return returnValue
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Overridable Function GetDataByIdx(ByVal idxShift As Double) As alvovexData.tblShiftDataTable
            ' Runs the same filtered command as FillByIdxShift, but returns a new table instead of
            ' filling one the caller provides.
            Dim command As Global.System.Data.OleDb.OleDbCommand = Me.CommandCollection(0)
            Me.Adapter.SelectCommand = command
            command.Parameters(0).Value = CType(idxShift,Double)
            ' The table is new and empty, so ClearBeforeFill has no effect here, and the row count
            ' from Fill is discarded.
            Dim dataTable As alvovexData.tblShiftDataTable = New alvovexData.tblShiftDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Overridable Function FillWithIdxAndName(ByVal dataTable As alvovexData.tblShiftDataTable) As Integer
            ' Slot 1 has no parameters, so nothing is set before the query runs.
            Dim command As Global.System.Data.OleDb.OleDbCommand = Me.CommandCollection(1)
            Me.Adapter.SelectCommand = command
            ' With clearing off, rows already in the table are kept, and incoming rows are merged
            ' into them instead of replacing them.
            If (Me.ClearBeforeFill = true) Then
                dataTable.Clear
            End If
            ' The returned count is the number of rows Fill added or refreshed, which is every row
            ' of tblShift when the table was cleared first.
            Dim returnValue As Integer = Me.Adapter.Fill(dataTable)
            Return returnValue
        End Function
    End Class
End Namespace
