Option Strict Off
Option Explicit On

' Generated-style TableAdapter for the tblDayParts table of tpData.mdb (DataSet alvovexData).
Namespace alvovexDataTableAdapters
    
    '''<summary>
    '''Represents the connection and commands used to retrieve and save data.
    '''</summary>
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.ComponentModel.ToolboxItem(true),  _
     Global.System.ComponentModel.DataObjectAttribute(true),  _
     Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
    Partial Public Class tblDayPartsTableAdapter
        Inherits Global.System.ComponentModel.Component
        
        ''' <summary>
        ''' Created on first use through Adapter; GetDataByIdx points its SelectCommand at the
        ''' single keyed query before filling.
        ''' </summary>
        Private WithEvents _adapter As Global.System.Data.OleDb.OleDbDataAdapter
        
        ''' <summary>
        ''' Created from the tpDataConnectionString setting when first read, unless a caller assigns
        ''' a connection before then.
        ''' </summary>
        Private _connection As Global.System.Data.OleDb.OleDbConnection
        
        ''' <summary>
        ''' Holds exactly one command, the keyed select that GetDataByIdx runs.
        ''' </summary>
        Private _commandCollection() As Global.System.Data.OleDb.OleDbCommand
        
        ''' <summary>
        ''' Set to True by the constructor and readable by callers, but GetDataByIdx always fills a
        ''' new table and does not read it.
        ''' </summary>
        Private _clearBeforeFill As Boolean
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            MyBase.New
            ' Gives ClearBeforeFill the same True starting value that the other table adapters
            ' use.
            Me.ClearBeforeFill = true
        End Sub
        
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
                ' Assigned before the command collection is read so that, if that read builds the
                ' command now, the command is bound to this connection and not to a new one made
                ' from settings.
                Me._connection = value
                ' InitAdapter sets up none of these commands, so these branches are skipped unless
                ' another part of the class supplies them.
                If (Not (Me.Adapter.InsertCommand) Is Nothing) Then
                    Me.Adapter.InsertCommand.Connection = value
                End If
                If (Not (Me.Adapter.DeleteCommand) Is Nothing) Then
                    Me.Adapter.DeleteCommand.Connection = value
                End If
                If (Not (Me.Adapter.UpdateCommand) Is Nothing) Then
                    Me.Adapter.UpdateCommand.Connection = value
                End If
                Dim i As Integer = 0
                ' With a single command in the collection, this loop rebinds only index 0.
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
                ' Built on first access, so the long SQL string and its parameter are not created
                ' until the first query or connection change.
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
            ' Not opened here; the adapter opens and closes it during Fill inside GetDataByIdx.
            Me._connection.ConnectionString = My.MySettings.Default.tpDataConnectionString
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitAdapter()
            Me._adapter = New Global.System.Data.OleDb.OleDbDataAdapter()
            Dim tableMapping As Global.System.Data.Common.DataTableMapping = New Global.System.Data.Common.DataTableMapping()
            ' Sends the default result set named "Table" to the tblDayParts DataTable, with every
            ' column keeping its own name.
            tableMapping.SourceTable = "Table"
            tableMapping.DataSetTable = "tblDayParts"
            ' Fifty columns are mapped: the key, the name and EnableDayPart, then Enable, Start
            ' and End columns numbered 1 and 2 for each suffix Mon through Sun, then five Hol
            ' columns; the SELECT text names the same columns in the same order, so any rename
            ' must be made here, in the query and in the DataTable.
            tableMapping.ColumnMappings.Add("idxDayPart", "idxDayPart")
            tableMapping.ColumnMappings.Add("NameDayPart", "NameDayPart")
            tableMapping.ColumnMappings.Add("EnableDayPart", "EnableDayPart")
            tableMapping.ColumnMappings.Add("Enable1Mon", "Enable1Mon")
            tableMapping.ColumnMappings.Add("Start1Mon", "Start1Mon")
            tableMapping.ColumnMappings.Add("End1Mon", "End1Mon")
            tableMapping.ColumnMappings.Add("Enable2Mon", "Enable2Mon")
            tableMapping.ColumnMappings.Add("Start2Mon", "Start2Mon")
            tableMapping.ColumnMappings.Add("End2Mon", "End2Mon")
            tableMapping.ColumnMappings.Add("Enable1Tue", "Enable1Tue")
            tableMapping.ColumnMappings.Add("Start1Tue", "Start1Tue")
            tableMapping.ColumnMappings.Add("End1Tue", "End1Tue")
            tableMapping.ColumnMappings.Add("Enable2Tue", "Enable2Tue")
            tableMapping.ColumnMappings.Add("Start2Tue", "Start2Tue")
            tableMapping.ColumnMappings.Add("End2Tue", "End2Tue")
            tableMapping.ColumnMappings.Add("Enable1Wed", "Enable1Wed")
            tableMapping.ColumnMappings.Add("Start1Wed", "Start1Wed")
            tableMapping.ColumnMappings.Add("End1Wed", "End1Wed")
            tableMapping.ColumnMappings.Add("Enable2Wed", "Enable2Wed")
            tableMapping.ColumnMappings.Add("Start2Wed", "Start2Wed")
            tableMapping.ColumnMappings.Add("End2Wed", "End2Wed")
            tableMapping.ColumnMappings.Add("Enable1Thu", "Enable1Thu")
            tableMapping.ColumnMappings.Add("Start1Thu", "Start1Thu")
            tableMapping.ColumnMappings.Add("End1Thu", "End1Thu")
            tableMapping.ColumnMappings.Add("Enable2Thu", "Enable2Thu")
            tableMapping.ColumnMappings.Add("Start2Thu", "Start2Thu")
            tableMapping.ColumnMappings.Add("End2Thu", "End2Thu")
            tableMapping.ColumnMappings.Add("Enable1Fri", "Enable1Fri")
            tableMapping.ColumnMappings.Add("Start1Fri", "Start1Fri")
            tableMapping.ColumnMappings.Add("End1Fri", "End1Fri")
            tableMapping.ColumnMappings.Add("Enable2Fri", "Enable2Fri")
            tableMapping.ColumnMappings.Add("Start2Fri", "Start2Fri")
            tableMapping.ColumnMappings.Add("End2Fri", "End2Fri")
            tableMapping.ColumnMappings.Add("Enable1Sat", "Enable1Sat")
            tableMapping.ColumnMappings.Add("Start1Sat", "Start1Sat")
            tableMapping.ColumnMappings.Add("End1Sat", "End1Sat")
            tableMapping.ColumnMappings.Add("Enable2Sat", "Enable2Sat")
            tableMapping.ColumnMappings.Add("Start2Sat", "Start2Sat")
            tableMapping.ColumnMappings.Add("End2Sat", "End2Sat")
            tableMapping.ColumnMappings.Add("Enable1Sun", "Enable1Sun")
            tableMapping.ColumnMappings.Add("Start1Sun", "Start1Sun")
            tableMapping.ColumnMappings.Add("End1Sun", "End1Sun")
            tableMapping.ColumnMappings.Add("Enable2Sun", "Enable2Sun")
            tableMapping.ColumnMappings.Add("Start2Sun", "Start2Sun")
            tableMapping.ColumnMappings.Add("End2Sun", "End2Sun")
            tableMapping.ColumnMappings.Add("Start1Hol", "Start1Hol")
            tableMapping.ColumnMappings.Add("End1Hol", "End1Hol")
            tableMapping.ColumnMappings.Add("Enable2Hol", "Enable2Hol")
            tableMapping.ColumnMappings.Add("Start2Hol", "Start2Hol")
            tableMapping.ColumnMappings.Add("End2Hol", "End2Hol")
            Me._adapter.TableMappings.Add(tableMapping)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitCommandCollection()
            ' An upper bound of 0 gives a one-slot array.
            Me._commandCollection = New Global.System.Data.OleDb.OleDbCommand(0) {}
            Me._commandCollection(0) = New Global.System.Data.OleDb.OleDbCommand()
            Me._commandCollection(0).Connection = Me.Connection
            ' Selects a single day part by key; OLE DB fills the one ? marker by position from
            ' Parameters(0), so the parameter name is not used for binding.
            Me._commandCollection(0).CommandText = "SELECT [idxDayPart], [NameDayPart], [EnableDayPart], [Enable1Mon], [Start1Mon], [End1Mon], [Enable2Mon], [Start2Mon], [End2Mon], [Enable1Tue], [Start1Tue], [End1Tue], [Enable2Tue], [Start2Tue], [End2Tue], [Enable1Wed], [Start1Wed], [End1Wed], [Enable2Wed], [Start2Wed], [End2Wed], [Enable1Thu], [Start1Thu], [End1Thu], [Enable2Thu], [Start2Thu], [End2Thu], [Enable1Fri], [Start1Fri], [End1Fri], [Enable2Fri], [Start2Fri], [End2Fri], [Enable1Sat], [Start1Sat], [End1Sat], [Enable2Sat], [Start2Sat], [End2Sat], [Enable1Sun], [Start1Sun], [End1Sun], [Enable2Sun], [Start2Sun], [End2Sun], [Start1Hol], [End1Hol], [Enable2Hol], [Start2Hol], [End2Hol] FROM tblDayParts WHERE (idxDayPart = ?)"
            Me._commandCollection(0).CommandType = Global.System.Data.CommandType.Text
            ' Declared as a Double input, matching the Double argument GetDataByIdx receives.
            Me._commandCollection(0).Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("idxDayPart", Global.System.Data.OleDb.OleDbType.[Double], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "idxDayPart", Global.System.Data.DataRowVersion.Current, false, Nothing))
        End Sub
        
        ''' <summary>
        ''' Binds the key, runs the select into a new tblDayPartsDataTable and returns it:
        ''' GetDataByIdx(2) returns the rows whose idxDayPart equals 2, and an empty table, not
        ''' Nothing, when none match.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Overridable Function GetDataByIdx(ByVal idxDayPart As Double) As alvovexData.tblDayPartsDataTable
            Dim command As Global.System.Data.OleDb.OleDbCommand = Me.CommandCollection(0)
            ' Setting SelectCommand on every call keeps the adapter on this query; Fill opens the
            ' connection when it is closed and closes it again afterward.
            Me.Adapter.SelectCommand = command
            ' The key stays on the command after the call and is replaced by the next call.
            command.Parameters(0).Value = CType(idxDayPart,Double)
            Dim dataTable As alvovexData.tblDayPartsDataTable = New alvovexData.tblDayPartsDataTable()
            ' The row count that Fill returns is discarded; callers read the returned table's
            ' Rows.Count when they need it.
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function
    End Class
End Namespace
