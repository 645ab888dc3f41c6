Option Strict Off
Option Explicit On

' Generated-style TableAdapter for the tblSys table of tpNetwork.mdb (DataSet alvovexNetwork).
Namespace alvovexNetworkTableAdapters
    
    '''<summary>
    '''Represents the connection and commands used to retrieve and save data.
    '''</summary>
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.ComponentModel.ToolboxItem(true),  _
     Global.System.ComponentModel.DataObjectAttribute(true),  _
     Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
    Partial Public Class tblSysTableAdapter
        Inherits Global.System.ComponentModel.Component
        
        ''' <summary>
        ''' Created lazily by the Adapter property. The shown code only gives it a table mapping and
        ''' no Select, Insert, Update or Delete command, so the null checks in the Connection setter
        ''' skip all three of those branches.
        ''' </summary>
        Private WithEvents _adapter As Global.System.Data.OleDb.OleDbDataAdapter
        
        ''' <summary>
        ''' Created on first read of Connection from the tpNetworkConnectionString setting. It is
        ''' shared by every command in _commandCollection, so replacing it through the Connection
        ''' setter moves all of them to the new connection.
        ''' </summary>
        Private _connection As Global.System.Data.OleDb.OleDbConnection
        
        ''' <summary>
        ''' Holds four commands, built together on first use. Index 0 reads DatabaseVersion, and
        ''' indexes 1 to 3 update DatabaseVersion, RemotePassword and RemoteLocationName. The query
        ''' methods pick their command by these fixed indexes.
        ''' </summary>
        Private _commandCollection() As Global.System.Data.OleDb.OleDbCommand
        
        ''' <summary>
        ''' Backing field for ClearBeforeFill. None of the methods shown here read it.
        ''' </summary>
        Private _clearBeforeFill As Boolean
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            MyBase.New
            ' Defaults to True, so a fresh adapter starts with ClearBeforeFill set.
            Me.ClearBeforeFill = true
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Friend ReadOnly Property Adapter() As Global.System.Data.OleDb.OleDbDataAdapter
            Get
                ' Builds the adapter and its table mapping on the first read; later reads return
                ' the same instance.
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
                ' Until a caller assigns a connection, the first read builds one from application
                ' settings, and every later read returns that same object.
                If (Me._connection Is Nothing) Then
                    Me.InitConnection
                End If
                Return Me._connection
            End Get
            Set
                ' The field must be set before CommandCollection is touched below. If the
                ' collection does not exist yet, InitCommandCollection reads Me.Connection and
                ' would otherwise build a default connection instead of using value.
                Me._connection = value
                ' Reading Adapter here forces InitAdapter if it has not run yet, so setting
                ' Connection always leaves an adapter allocated.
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
                ' The command array is built once, on first access, and then reused. Each query
                ' method sets its own parameter value before executing.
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
            ' Only the connection string is assigned here; the connection is opened later by each
            ' query method and only for the length of that call.
            Me._connection = New Global.System.Data.OleDb.OleDbConnection()
            Me._connection.ConnectionString = My.MySettings.Default.tpNetworkConnectionString
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitAdapter()
            Me._adapter = New Global.System.Data.OleDb.OleDbDataAdapter()
            ' Maps the provider's default result name "Table" onto the DataSet table tblSys, with
            ' every column keeping its own name, for use by the adapter when it fills or updates.
            Dim tableMapping As Global.System.Data.Common.DataTableMapping = New Global.System.Data.Common.DataTableMapping()
            tableMapping.SourceTable = "Table"
            tableMapping.DataSetTable = "tblSys"
            tableMapping.ColumnMappings.Add("SysIndex", "SysIndex")
            tableMapping.ColumnMappings.Add("DatabaseVersion", "DatabaseVersion")
            tableMapping.ColumnMappings.Add("RemotePassword", "RemotePassword")
            tableMapping.ColumnMappings.Add("RemoteLocationName", "RemoteLocationName")
            Me._adapter.TableMappings.Add(tableMapping)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitCommandCollection()
            ' The VB array bound is the upper index, so (3) gives four slots, 0 through 3, one per
            ' command below.
            Me._commandCollection = New Global.System.Data.OleDb.OleDbCommand(3) {}
            Me._commandCollection(0) = New Global.System.Data.OleDb.OleDbCommand()
            ' Reading Me.Connection here creates the default connection if none has been assigned
            ' yet.
            Me._commandCollection(0).Connection = Me.Connection
            Me._commandCollection(0).CommandText = "SELECT DatabaseVersion FROM tblSys"
            Me._commandCollection(0).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(1) = New Global.System.Data.OleDb.OleDbCommand()
            Me._commandCollection(1).Connection = Me.Connection
            ' Has no WHERE clause, so it writes the value into every row of tblSys. OleDb binds ?
            ' placeholders by position, so the single parameter added below fills it regardless of
            ' its name.
            Me._commandCollection(1).CommandText = "UPDATE tblSys SET DatabaseVersion = ?"
            Me._commandCollection(1).CommandType = Global.System.Data.CommandType.Text
            ' Size 0 and a Nothing value are placeholders. SetDBVersion assigns the real value
            ' before each execution, and the source column only matters when the adapter runs the
            ' command.
            Me._commandCollection(1).Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("DatabaseVersion", Global.System.Data.OleDb.OleDbType.WChar, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "DatabaseVersion", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._commandCollection(2) = New Global.System.Data.OleDb.OleDbCommand()
            Me._commandCollection(2).Connection = Me.Connection
            Me._commandCollection(2).CommandText = "UPDATE tblSys SET RemotePassword = ?"
            Me._commandCollection(2).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(2).Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("RemotePassword", Global.System.Data.OleDb.OleDbType.WChar, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "RemotePassword", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._commandCollection(3) = New Global.System.Data.OleDb.OleDbCommand()
            Me._commandCollection(3).Connection = Me.Connection
            Me._commandCollection(3).CommandText = "UPDATE tblSys SET RemoteLocationName = ?"
            Me._commandCollection(3).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(3).Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("RemoteLocationName", Global.System.Data.OleDb.OleDbType.WChar, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "RemoteLocationName", Global.System.Data.DataRowVersion.Current, false, Nothing))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Overridable Function GetDBVersion() As String
            ' Command 0 is the single-column SELECT on DatabaseVersion.
            Dim command As Global.System.Data.OleDb.OleDbCommand = Me.CommandCollection(0)
            ' The state is saved so the finally block can restore it: a connection the caller
            ' already opened stays open after the call.
            Dim previousConnectionState As Global.System.Data.ConnectionState = command.Connection.State
            ' ConnectionState is a flags value, so the Open bit is masked out. Open is called only
            ' when that bit is clear.
            If ((command.Connection.State And Global.System.Data.ConnectionState.Open)  _
                        <> Global.System.Data.ConnectionState.Open) Then
                command.Connection.Open
            End If
            Dim returnValue As Object
            Try 
                ' ExecuteScalar returns the first column of the first row. If tblSys has several
                ' rows, only one value comes back; if it has none, the result is Nothing.
                returnValue = command.ExecuteScalar
            Finally
                ' Closes only a connection that was Closed on entry. This also runs when
                ' ExecuteScalar throws, so the exception propagates without leaving a connection
                ' this method opened.
                If (previousConnectionState = Global.System.Data.ConnectionState.Closed) Then
                    command.Connection.Close
                End If
            End Try
            ' An empty table gives Nothing and a NULL column gives DBNull; both return Nothing.
            ' Anything else is converted with CType, which Option Strict Off leaves as a runtime
            ' conversion.
            If ((returnValue Is Nothing)  _
                        OrElse (returnValue.GetType Is GetType(Global.System.DBNull))) Then
                Return Nothing
            Else
                Return CType(returnValue,String)
            End If
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Overridable Function SetDBVersion(ByVal DatabaseVersion As String) As Integer
            ' Command 1 updates DatabaseVersion in all rows.
            Dim command As Global.System.Data.OleDb.OleDbCommand = Me.CommandCollection(1)
            ' A Nothing argument becomes DBNull so the column is written as NULL rather than the
            ' parameter being treated as having no value.
            If (DatabaseVersion Is Nothing) Then
                command.Parameters(0).Value = Global.System.DBNull.Value
            Else
                command.Parameters(0).Value = CType(DatabaseVersion,String)
            End If
            ' The same open-if-needed and close-only-if-it-was-closed pattern as GetDBVersion
            ' applies here, so callers may batch several calls on one connection they opened
            ' themselves.
            Dim previousConnectionState As Global.System.Data.ConnectionState = command.Connection.State
            If ((command.Connection.State And Global.System.Data.ConnectionState.Open)  _
                        <> Global.System.Data.ConnectionState.Open) Then
                command.Connection.Open
            End If
            Dim returnValue As Integer
            Try 
                ' Returns the number of rows changed, for example 1 when tblSys holds one row and
                ' 0 when it is empty. The table is not created or inserted into when empty.
                returnValue = command.ExecuteNonQuery
            Finally
                If (previousConnectionState = Global.System.Data.ConnectionState.Closed) Then
                    command.Connection.Close
                End If
            End Try
            Return returnValue
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Overridable Function SetRemotePassword(ByVal RemotePassword As String) As Integer
            ' Command 2 writes RemotePassword into every row of tblSys. Apart from the command
            ' index and column, the method follows SetDBVersion step for step.
            Dim command As Global.System.Data.OleDb.OleDbCommand = Me.CommandCollection(2)
            ' Nothing maps to DBNull, giving a NULL password column.
            If (RemotePassword Is Nothing) Then
                command.Parameters(0).Value = Global.System.DBNull.Value
            Else
                command.Parameters(0).Value = CType(RemotePassword,String)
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
            ' The result is the affected-row count from ExecuteNonQuery.
            Return returnValue
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Overridable Function SetRemoteLocationName(ByVal RemoteLocationName As String) As Integer
            ' Command 3 writes RemoteLocationName into every row, with the same null mapping,
            ' connection handling and row-count result as the other setters.
            Dim command As Global.System.Data.OleDb.OleDbCommand = Me.CommandCollection(3)
            If (RemoteLocationName Is Nothing) Then
                command.Parameters(0).Value = Global.System.DBNull.Value
            Else
                command.Parameters(0).Value = CType(RemoteLocationName,String)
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
            ' Zero here means tblSys had no rows to update.
            Return returnValue
        End Function
    End Class
End Namespace
