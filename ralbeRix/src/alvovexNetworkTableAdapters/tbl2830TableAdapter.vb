Option Strict Off
Option Explicit On

' Generated-style TableAdapter for the tbl2830 table of tpNetwork.mdb (DataSet alvovexNetwork).
Namespace alvovexNetworkTableAdapters
    
    '''<summary>
    '''Represents the connection and commands used to retrieve and save data.
    '''</summary>
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.ComponentModel.ToolboxItem(true),  _
     Global.System.ComponentModel.DataObjectAttribute(true),  _
     Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
    Partial Public Class tbl2830TableAdapter
        Inherits Global.System.ComponentModel.Component
        
        ''' <summary>
        ''' Built on first read of the Adapter property and kept for the adapter's life; Fill,
        ''' GetData and GetDataBySN replace only its SelectCommand, while its Insert, Update and
        ''' Delete commands stay fixed.
        ''' </summary>
        Private WithEvents _adapter As Global.System.Data.OleDb.OleDbDataAdapter
        
        ''' <summary>
        ''' Shared by the adapter's commands and by every entry of the command array, so the
        ''' Connection setter must re-point all of them to keep them on one connection.
        ''' </summary>
        Private _connection As Global.System.Data.OleDb.OleDbConnection
        
        ''' <summary>
        ''' Seven commands, built together on first access; their indexes 0 to 6 are hard-coded in
        ''' the query methods below, so the two must change together.
        ''' </summary>
        Private _commandCollection() As Global.System.Data.OleDb.OleDbCommand
        
        ''' <summary>
        ''' When True, Fill empties the table before loading, so the result holds only rows from
        ''' this query and not rows left from earlier loads.
        ''' </summary>
        Private _clearBeforeFill As Boolean
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            ' The base Component constructor runs first; this class takes no arguments, so its
            ' connection, adapter and commands are all built later, on demand.
            MyBase.New
            ' Set through the property rather than the field; the outcome is the same, and Fill
            ' clears its table by default.
            Me.ClearBeforeFill = true
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Friend ReadOnly Property Adapter() As Global.System.Data.OleDb.OleDbDataAdapter
            Get
                ' Lazy creation: the adapter and its mappings are built only when first needed,
                ' which also creates the connection through InitAdapter's reads of Me.Connection.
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
                ' The connection is created from settings only if no caller has assigned one
                ' first, so a connection set before first use replaces the default completely.
                If (Me._connection Is Nothing) Then
                    Me.InitConnection
                End If
                Return Me._connection
            End Get
            Set
                ' The field is stored first because the Adapter and CommandCollection reads below
                ' may build those objects now, and their builders read Me.Connection; they then
                ' pick up this new value and not a default one.
                Me._connection = value
                ' Each command is checked for Nothing, since the adapter may hold a command slot
                ' that is unset; the SelectCommand is not touched here because it is always one of
                ' the command-array entries, which the loop below re-points.
                If (Not (Me.Adapter.InsertCommand) Is Nothing) Then
                    Me.Adapter.InsertCommand.Connection = value
                End If
                If (Not (Me.Adapter.DeleteCommand) Is Nothing) Then
                    Me.Adapter.DeleteCommand.Connection = value
                End If
                If (Not (Me.Adapter.UpdateCommand) Is Nothing) Then
                    Me.Adapter.UpdateCommand.Connection = value
                End If
                ' Re-points every query command, so later calls such as ExtremeCount or
                ' DeleteExtreme run on the newly assigned connection. The array has seven entries,
                ' indexes 0 to 6.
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
                ' Like the adapter, the command array is built once, on first use, and then
                ' reused; its parameter values are overwritten on each call and are never reset.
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
                ' Read only by Fill; GetData and GetDataBySN ignore it because they always load
                ' into a new table.
                Return Me._clearBeforeFill
            End Get
            Set
                Me._clearBeforeFill = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitConnection()
            ' The connection is only created here and not opened; each query method opens and
            ' closes it as needed, and Fill leaves that to the adapter.
            Me._connection = New Global.System.Data.OleDb.OleDbConnection()
            ' The connection string comes from application settings, so a different database file
            ' is picked up without a rebuild, or a caller can assign Connection directly.
            Me._connection.ConnectionString = My.MySettings.Default.tpNetworkConnectionString
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitAdapter()
            ' Sets up the mappings plus the insert, update and delete commands that Update uses;
            ' the select command is attached later, one call at a time.
            Me._adapter = New Global.System.Data.OleDb.OleDbDataAdapter()
            Dim tableMapping As Global.System.Data.Common.DataTableMapping = New Global.System.Data.Common.DataTableMapping()
            ' "Table" is the name a data adapter gives a result set it has not been told to name,
            ' so this mapping sends every loaded result into the tbl2830 table of the typed
            ' DataSet.
            tableMapping.SourceTable = "Table"
            tableMapping.DataSetTable = "tbl2830"
            ' Each column maps to a DataTable column of the same name; a column added to the
            ' SELECT must also be added here, or loads will not find it by this mapping.
            tableMapping.ColumnMappings.Add("PKey", "PKey")
            tableMapping.ColumnMappings.Add("LogicalName", "LogicalName")
            tableMapping.ColumnMappings.Add("SerialNumber", "SerialNumber")
            tableMapping.ColumnMappings.Add("CompanyName", "CompanyName")
            tableMapping.ColumnMappings.Add("MfgDateTime", "MfgDateTime")
            tableMapping.ColumnMappings.Add("FirmwareVersion", "FirmwareVersion")
            tableMapping.ColumnMappings.Add("ResetDateTime", "ResetDateTime")
            tableMapping.ColumnMappings.Add("LastImportDateTime", "LastImportDateTime")
            tableMapping.ColumnMappings.Add("HeadValue", "HeadValue")
            tableMapping.ColumnMappings.Add("TailValue", "TailValue")
            tableMapping.ColumnMappings.Add("StnNotes", "StnNotes")
            tableMapping.ColumnMappings.Add("Location", "Location")
            tableMapping.ColumnMappings.Add("Cloud", "Cloud")
            tableMapping.ColumnMappings.Add("EnableLocation", "EnableLocation")
            ' Without this mapping the adapter would not know which DataTable columns match the
            ' database columns when it loads or saves rows.
            Me._adapter.TableMappings.Add(tableMapping)
            ' Used by Update for rows marked Deleted; it finds the database row by its key alone,
            ' with no check on the other columns.
            Me._adapter.DeleteCommand = New Global.System.Data.OleDb.OleDbCommand()
            Me._adapter.DeleteCommand.Connection = Me.Connection
            ' OleDb parameters are positional: each ? is filled from the Parameters collection in
            ' order, not by name.
            Me._adapter.DeleteCommand.CommandText = "DELETE FROM tbl2830 WHERE ([PKey] = ?)"
            Me._adapter.DeleteCommand.CommandType = Global.System.Data.CommandType.Text
            ' Reads PKey from the row's Original version, the key as it was loaded, so the right
            ' row is deleted even if the key was changed in memory.
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("Original_PKey", Global.System.Data.OleDb.OleDbType.[Integer], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "PKey", Global.System.Data.DataRowVersion.Original, false, Nothing))
            ' Used by Update for rows marked Added; PKey is left out of the column list, so its
            ' value comes from the database and not from the row.
            Me._adapter.InsertCommand = New Global.System.Data.OleDb.OleDbCommand()
            Me._adapter.InsertCommand.Connection = Me.Connection
            ' Thirteen columns and thirteen ? marks; the thirteen parameters below must keep this
            ' order, since OleDb binds by position.
            Me._adapter.InsertCommand.CommandText = "INSERT INTO tbl2830 ([LogicalName], [SerialNumber], [CompanyName], [MfgDateTime], [FirmwareVersion], [ResetDateTime], [LastImportDateTime], [HeadValue], [TailValue], [StnNotes], [Location], [Cloud], [EnableLocation]) VALUES (?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?)"
            Me._adapter.InsertCommand.CommandType = Global.System.Data.CommandType.Text
            ' Size, precision and scale are 0; for each Added row the adapter copies the Current
            ' value of the named source column into this parameter.
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("LogicalName", Global.System.Data.OleDb.OleDbType.WChar, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "LogicalName", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("SerialNumber", Global.System.Data.OleDb.OleDbType.WChar, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "SerialNumber", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("CompanyName", Global.System.Data.OleDb.OleDbType.WChar, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "CompanyName", Global.System.Data.DataRowVersion.Current, false, Nothing))
            ' The three date-and-time columns and the firmware version are bound as text, so
            ' whatever string the row holds is written unchanged, with no date parsing here.
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("MfgDateTime", Global.System.Data.OleDb.OleDbType.WChar, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "MfgDateTime", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("FirmwareVersion", Global.System.Data.OleDb.OleDbType.WChar, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "FirmwareVersion", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("ResetDateTime", Global.System.Data.OleDb.OleDbType.WChar, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "ResetDateTime", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("LastImportDateTime", Global.System.Data.OleDb.OleDbType.WChar, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "LastImportDateTime", Global.System.Data.DataRowVersion.Current, false, Nothing))
            ' HeadValue and TailValue are the only whole-number columns besides the key, and each
            ' is bound as an integer.
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("HeadValue", Global.System.Data.OleDb.OleDbType.[Integer], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "HeadValue", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("TailValue", Global.System.Data.OleDb.OleDbType.[Integer], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "TailValue", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("StnNotes", Global.System.Data.OleDb.OleDbType.WChar, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "StnNotes", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("Location", Global.System.Data.OleDb.OleDbType.WChar, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "Location", Global.System.Data.DataRowVersion.Current, false, Nothing))
            ' Cloud and EnableLocation are bound as booleans from the row's Current values.
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("Cloud", Global.System.Data.OleDb.OleDbType.[Boolean], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "Cloud", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("EnableLocation", Global.System.Data.OleDb.OleDbType.[Boolean], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "EnableLocation", Global.System.Data.DataRowVersion.Current, false, Nothing))
            ' Used by Update for rows marked Modified; it overwrites every non-key column and
            ' finds the row by its original key.
            Me._adapter.UpdateCommand = New Global.System.Data.OleDb.OleDbCommand()
            Me._adapter.UpdateCommand.Connection = Me.Connection
            ' Fourteen ? marks: thirteen SET values in table order, then the key in the WHERE
            ' clause, which is why Original_PKey is added last.
            Me._adapter.UpdateCommand.CommandText = "UPDATE tbl2830 SET [LogicalName] = ?, [SerialNumber] = ?, [CompanyName] = ?, [MfgDateTime] = ?, [FirmwareVersion] = ?, [ResetDateTime] = ?, [LastImportDateTime] = ?, [HeadValue] = ?, [TailValue] = ?, [StnNotes] = ?, [Location] = ?, [Cloud] = ?, [EnableLocation] = ? WHERE ([PKey] = ?)"
            Me._adapter.UpdateCommand.CommandType = Global.System.Data.CommandType.Text
            ' These thirteen parameters mirror the insert list one for one, each taking the row's
            ' Current value.
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("LogicalName", Global.System.Data.OleDb.OleDbType.WChar, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "LogicalName", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("SerialNumber", Global.System.Data.OleDb.OleDbType.WChar, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "SerialNumber", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("CompanyName", Global.System.Data.OleDb.OleDbType.WChar, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "CompanyName", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("MfgDateTime", Global.System.Data.OleDb.OleDbType.WChar, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "MfgDateTime", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("FirmwareVersion", Global.System.Data.OleDb.OleDbType.WChar, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "FirmwareVersion", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("ResetDateTime", Global.System.Data.OleDb.OleDbType.WChar, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "ResetDateTime", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("LastImportDateTime", Global.System.Data.OleDb.OleDbType.WChar, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "LastImportDateTime", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("HeadValue", Global.System.Data.OleDb.OleDbType.[Integer], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "HeadValue", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("TailValue", Global.System.Data.OleDb.OleDbType.[Integer], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "TailValue", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("StnNotes", Global.System.Data.OleDb.OleDbType.WChar, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "StnNotes", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("Location", Global.System.Data.OleDb.OleDbType.WChar, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "Location", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("Cloud", Global.System.Data.OleDb.OleDbType.[Boolean], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "Cloud", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("EnableLocation", Global.System.Data.OleDb.OleDbType.[Boolean], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "EnableLocation", Global.System.Data.DataRowVersion.Current, false, Nothing))
            ' Bound last to fill the WHERE ?, and it takes the Original key so a row whose key was
            ' edited in memory still updates the row that was loaded.
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("Original_PKey", Global.System.Data.OleDb.OleDbType.[Integer], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "PKey", Global.System.Data.DataRowVersion.Original, false, Nothing))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitCommandCollection()
            ' An array declared with upper bound 6 holds seven commands; their indexes are the
            ' ones each public method looks up.
            Me._commandCollection = New Global.System.Data.OleDb.OleDbCommand(6) {}
            ' Command 0 reads the whole table and backs Fill and GetData.
            Me._commandCollection(0) = New Global.System.Data.OleDb.OleDbCommand()
            Me._commandCollection(0).Connection = Me.Connection
            ' The column list matches the table mapping, so loaded rows land in the typed columns
            ' without extra configuration.
            Me._commandCollection(0).CommandText = "SELECT [PKey], [LogicalName], [SerialNumber], [CompanyName], [MfgDateTime], [FirmwareVersion], [ResetDateTime], [LastImportDateTime], [HeadValue], [TailValue], [StnNotes], [Location], [Cloud], [EnableLocation] FROM tbl2830"
            Me._commandCollection(0).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(1) = New Global.System.Data.OleDb.OleDbCommand()
            Me._commandCollection(1).Connection = Me.Connection
            ' Command 1 reads only the rows for one serial number and backs GetDataBySN; the
            ' result can hold zero, one or several rows, since nothing here limits it to one.
            Me._commandCollection(1).CommandText = "SELECT [PKey], [LogicalName], [SerialNumber], [CompanyName], [MfgDateTime], [FirmwareVersion], [ResetDateTime], [LastImportDateTime], [HeadValue], [TailValue], [StnNotes], [Location], [Cloud], [EnableLocation] FROM tbl2830 WHERE (SerialNumber = ?)"
            Me._commandCollection(1).CommandType = Global.System.Data.CommandType.Text
            ' The sole parameter fills the single ?; GetDataBySN sets its value directly, so the
            ' source column name plays no part there.
            Me._commandCollection(1).Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("SerialNumber", Global.System.Data.OleDb.OleDbType.WChar, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "SerialNumber", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._commandCollection(2) = New Global.System.Data.OleDb.OleDbCommand()
            Me._commandCollection(2).Connection = Me.Connection
            ' Command 2 backs InsertExtreme; its twelve columns leave out PKey and EnableLocation,
            ' so neither is set by this command.
            Me._commandCollection(2).CommandText = "INSERT INTO tbl2830 (LogicalName, SerialNumber, CompanyName, MfgDateTime, FirmwareVersion, ResetDateTime, LastImportDateTime, HeadValue, TailValue, StnNotes, Location, Cloud) VALUES (?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?)"
            Me._commandCollection(2).CommandType = Global.System.Data.CommandType.Text
            ' Twelve parameters in the same order as the column list above; reordering either one
            ' would write values into the wrong columns.
            Me._commandCollection(2).Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("LogicalName", Global.System.Data.OleDb.OleDbType.WChar, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "LogicalName", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._commandCollection(2).Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("SerialNumber", Global.System.Data.OleDb.OleDbType.WChar, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "SerialNumber", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._commandCollection(2).Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("CompanyName", Global.System.Data.OleDb.OleDbType.WChar, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "CompanyName", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._commandCollection(2).Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("MfgDateTime", Global.System.Data.OleDb.OleDbType.WChar, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "MfgDateTime", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._commandCollection(2).Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("FirmwareVersion", Global.System.Data.OleDb.OleDbType.WChar, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "FirmwareVersion", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._commandCollection(2).Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("ResetDateTime", Global.System.Data.OleDb.OleDbType.WChar, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "ResetDateTime", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._commandCollection(2).Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("LastImportDateTime", Global.System.Data.OleDb.OleDbType.WChar, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "LastImportDateTime", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._commandCollection(2).Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("HeadValue", Global.System.Data.OleDb.OleDbType.[Integer], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "HeadValue", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._commandCollection(2).Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("TailValue", Global.System.Data.OleDb.OleDbType.[Integer], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "TailValue", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._commandCollection(2).Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("StnNotes", Global.System.Data.OleDb.OleDbType.WChar, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "StnNotes", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._commandCollection(2).Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("Location", Global.System.Data.OleDb.OleDbType.WChar, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "Location", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._commandCollection(2).Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("Cloud", Global.System.Data.OleDb.OleDbType.[Boolean], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "Cloud", Global.System.Data.DataRowVersion.Current, false, Nothing))
            ' Command 3 backs UpdateExtreme: it rewrites twelve columns of every row whose serial
            ' number equals the value bound last.
            Me._commandCollection(3) = New Global.System.Data.OleDb.OleDbCommand()
            Me._commandCollection(3).Connection = Me.Connection
            ' In this SET list Cloud comes before Location, unlike the table order, and the
            ' parameters and the UpdateExtreme arguments follow this same order; EnableLocation is
            ' not changed.
            Me._commandCollection(3).CommandText = "UPDATE tbl2830 SET LogicalName = ?, SerialNumber = ?, CompanyName = ?, MfgDateTime = ?, FirmwareVersion = ?, ResetDateTime = ?, LastImportDateTime = ?, HeadValue = ?, TailValue = ?, StnNotes = ?, Cloud = ?, Location = ? WHERE (SerialNumber = ?)"
            Me._commandCollection(3).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(3).Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("LogicalName", Global.System.Data.OleDb.OleDbType.WChar, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "LogicalName", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._commandCollection(3).Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("SerialNumber", Global.System.Data.OleDb.OleDbType.WChar, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "SerialNumber", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._commandCollection(3).Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("CompanyName", Global.System.Data.OleDb.OleDbType.WChar, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "CompanyName", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._commandCollection(3).Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("MfgDateTime", Global.System.Data.OleDb.OleDbType.WChar, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "MfgDateTime", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._commandCollection(3).Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("FirmwareVersion", Global.System.Data.OleDb.OleDbType.WChar, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "FirmwareVersion", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._commandCollection(3).Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("ResetDateTime", Global.System.Data.OleDb.OleDbType.WChar, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "ResetDateTime", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._commandCollection(3).Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("LastImportDateTime", Global.System.Data.OleDb.OleDbType.WChar, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "LastImportDateTime", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._commandCollection(3).Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("HeadValue", Global.System.Data.OleDb.OleDbType.[Integer], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "HeadValue", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._commandCollection(3).Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("TailValue", Global.System.Data.OleDb.OleDbType.[Integer], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "TailValue", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._commandCollection(3).Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("StnNotes", Global.System.Data.OleDb.OleDbType.WChar, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "StnNotes", Global.System.Data.DataRowVersion.Current, false, Nothing))
            ' Cloud sits at index 10 and Location at index 11 to match the SET order above.
            Me._commandCollection(3).Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("Cloud", Global.System.Data.OleDb.OleDbType.[Boolean], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "Cloud", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._commandCollection(3).Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("Location", Global.System.Data.OleDb.OleDbType.WChar, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "Location", Global.System.Data.DataRowVersion.Current, false, Nothing))
            ' Index 12 fills the WHERE ?, separate from the new SerialNumber at index 1, so a
            ' serial number can be changed: for example, new value "B2" at index 1 and old value
            ' "A1" here updates the rows that still read "A1".
            Me._commandCollection(3).Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("Original_SerialNumber", Global.System.Data.OleDb.OleDbType.WChar, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "Original_SerialNumber", Global.System.Data.DataRowVersion.Current, false, Nothing))
            ' Command 4 backs DeleteExtreme and removes every row with the given serial number,
            ' not only the first.
            Me._commandCollection(4) = New Global.System.Data.OleDb.OleDbCommand()
            Me._commandCollection(4).Connection = Me.Connection
            ' With a serial number shared by three rows, all three are deleted and ExecuteNonQuery
            ' returns 3.
            Me._commandCollection(4).CommandText = "DELETE FROM tbl2830 WHERE (SerialNumber = ?)"
            Me._commandCollection(4).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(4).Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("SerialNumber", Global.System.Data.OleDb.OleDbType.WChar, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "SerialNumber", Global.System.Data.DataRowVersion.Current, false, Nothing))
            ' Command 5 backs SetNameBySN and changes only LogicalName, leaving every other column
            ' as it is.
            Me._commandCollection(5) = New Global.System.Data.OleDb.OleDbCommand()
            Me._commandCollection(5).Connection = Me.Connection
            ' The name parameter comes first and the serial number second, matching the order of
            ' the two ? marks.
            Me._commandCollection(5).CommandText = "UPDATE tbl2830 SET LogicalName = ? WHERE (SerialNumber = ?)"
            Me._commandCollection(5).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(5).Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("LogicalName", Global.System.Data.OleDb.OleDbType.WChar, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "LogicalName", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._commandCollection(5).Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("SerialNumber", Global.System.Data.OleDb.OleDbType.WChar, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "SerialNumber", Global.System.Data.DataRowVersion.Current, false, Nothing))
            ' Command 6 backs ExtremeCount and returns how many rows carry a given serial number,
            ' without loading them.
            Me._commandCollection(6) = New Global.System.Data.OleDb.OleDbCommand()
            Me._commandCollection(6).Connection = Me.Connection
            ' COUNT(*) gives a single value, which ExecuteScalar reads as the first column of the
            ' first row.
            Me._commandCollection(6).CommandText = "SELECT COUNT(*) FROM tbl2830 WHERE (SerialNumber = ?)"
            Me._commandCollection(6).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(6).Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("SerialNumber", Global.System.Data.OleDb.OleDbType.WChar, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "SerialNumber", Global.System.Data.DataRowVersion.Current, false, Nothing))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Overridable Function Fill(ByVal dataTable As alvovexNetwork.tbl2830DataTable) As Integer
            ' The full-table select is placed on the shared adapter, replacing whichever select
            ' the last query call left there.
            Dim command As Global.System.Data.OleDb.OleDbCommand = Me.CommandCollection(0)
            Me.Adapter.SelectCommand = command
            ' With ClearBeforeFill False, loaded rows are merged into the table, and rows whose
            ' primary key matches an existing row update that row rather than being added twice.
            If (Me.ClearBeforeFill = true) Then
                dataTable.Clear
            End If
            ' The adapter opens the connection if it is closed and closes it again afterwards; the
            ' result is the number of rows loaded, for example 5 for a table of five rows.
            Dim returnValue As Integer = Me.Adapter.Fill(dataTable)
            Return returnValue
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Overridable Function GetData() As alvovexNetwork.tbl2830DataTable
            ' Same select as Fill, but the rows go into a new table owned by the caller, so no
            ' clearing is needed.
            Dim command As Global.System.Data.OleDb.OleDbCommand = Me.CommandCollection(0)
            Me.Adapter.SelectCommand = command
            ' A new typed table on each call, so callers never share or overwrite each other's
            ' results.
            Dim dataTable As alvovexNetwork.tbl2830DataTable = New alvovexNetwork.tbl2830DataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Overridable Function GetDataBySN(ByVal SerialNumber As String) As alvovexNetwork.tbl2830DataTable
            ' Uses the filtered select; the parameter value set below stays on the command until
            ' the next call changes it.
            Dim command As Global.System.Data.OleDb.OleDbCommand = Me.CommandCollection(1)
            Me.Adapter.SelectCommand = command
            ' A Nothing argument becomes a database NULL; in SQL, comparing a column with NULL
            ' with = matches no row, so this call then returns an empty table.
            If (SerialNumber Is Nothing) Then
                command.Parameters(0).Value = Global.System.DBNull.Value
            Else
                command.Parameters(0).Value = CType(SerialNumber,String)
            End If
            Dim dataTable As alvovexNetwork.tbl2830DataTable = New alvovexNetwork.tbl2830DataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Overridable Function InsertExtreme(ByVal LogicalName As String, ByVal SerialNumber As String, ByVal CompanyName As String, ByVal MfgDateTime As String, ByVal FirmwareVersion As String, ByVal ResetDateTime As String, ByVal LastImportDateTime As String, ByVal HeadValue As Integer, ByVal TailValue As Integer, ByVal StnNotes As String, ByVal Location As String, ByVal Cloud As Boolean) As Integer
            ' Command 2 is run directly with ExecuteNonQuery and does not go through the adapter
            ' or any DataTable.
            Dim command As Global.System.Data.OleDb.OleDbCommand = Me.CommandCollection(2)
            ' Each string argument follows the same rule: Nothing is stored as a database NULL,
            ' and any other value, including an empty string, is stored as given.
            If (LogicalName Is Nothing) Then
                command.Parameters(0).Value = Global.System.DBNull.Value
            Else
                command.Parameters(0).Value = CType(LogicalName,String)
            End If
            If (SerialNumber Is Nothing) Then
                command.Parameters(1).Value = Global.System.DBNull.Value
            Else
                command.Parameters(1).Value = CType(SerialNumber,String)
            End If
            If (CompanyName Is Nothing) Then
                command.Parameters(2).Value = Global.System.DBNull.Value
            Else
                command.Parameters(2).Value = CType(CompanyName,String)
            End If
            If (MfgDateTime Is Nothing) Then
                command.Parameters(3).Value = Global.System.DBNull.Value
            Else
                command.Parameters(3).Value = CType(MfgDateTime,String)
            End If
            If (FirmwareVersion Is Nothing) Then
                command.Parameters(4).Value = Global.System.DBNull.Value
            Else
                command.Parameters(4).Value = CType(FirmwareVersion,String)
            End If
            If (ResetDateTime Is Nothing) Then
                command.Parameters(5).Value = Global.System.DBNull.Value
            Else
                command.Parameters(5).Value = CType(ResetDateTime,String)
            End If
            If (LastImportDateTime Is Nothing) Then
                command.Parameters(6).Value = Global.System.DBNull.Value
            Else
                command.Parameters(6).Value = CType(LastImportDateTime,String)
            End If
            ' Integer and Boolean arguments are value types and cannot be Nothing, so they are
            ' assigned without a NULL check.
            command.Parameters(7).Value = CType(HeadValue,Integer)
            command.Parameters(8).Value = CType(TailValue,Integer)
            If (StnNotes Is Nothing) Then
                command.Parameters(9).Value = Global.System.DBNull.Value
            Else
                command.Parameters(9).Value = CType(StnNotes,String)
            End If
            If (Location Is Nothing) Then
                command.Parameters(10).Value = Global.System.DBNull.Value
            Else
                command.Parameters(10).Value = CType(Location,String)
            End If
            ' Parameter 11 is the last of the twelve; no parameter exists for EnableLocation, so a
            ' new row gets whatever the database assigns to that column.
            command.Parameters(11).Value = CType(Cloud,Boolean)
            ' The state is saved first so the Finally block can put the connection back as it was
            ' found.
            Dim previousConnectionState As Global.System.Data.ConnectionState = command.Connection.State
            ' The test masks in the Open flag only: if the caller already opened the connection it
            ' is used as is; otherwise it is opened here.
            If ((command.Connection.State And Global.System.Data.ConnectionState.Open)  _
                        <> Global.System.Data.ConnectionState.Open) Then
                command.Connection.Open
            End If
            Dim returnValue As Integer
            Try 
                ' Returns the number of rows inserted, normally 1; a database error propagates to
                ' the caller once the Finally block has run.
                returnValue = command.ExecuteNonQuery
            Finally
                ' Closes only a connection this method opened itself; a connection that was Closed
                ' on entry is closed again even if the insert throws, while one the caller opened
                ' stays open.
                If (previousConnectionState = Global.System.Data.ConnectionState.Closed) Then
                    command.Connection.Close
                End If
            End Try
            Return returnValue
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Overridable Function UpdateExtreme(ByVal LogicalName As String, ByVal SerialNumber As String, ByVal CompanyName As String, ByVal MfgDateTime As String, ByVal FirmwareVersion As String, ByVal ResetDateTime As String, ByVal LastImportDateTime As String, ByVal HeadValue As Integer, ByVal TailValue As Integer, ByVal StnNotes As String, ByVal Cloud As Boolean, ByVal Location As String, ByVal Original_SerialNumber As String) As Integer
            ' Command 3 is run directly; the argument order of this method matches its parameter
            ' order, with Cloud before Location.
            Dim command As Global.System.Data.OleDb.OleDbCommand = Me.CommandCollection(3)
            If (LogicalName Is Nothing) Then
                command.Parameters(0).Value = Global.System.DBNull.Value
            Else
                command.Parameters(0).Value = CType(LogicalName,String)
            End If
            If (SerialNumber Is Nothing) Then
                command.Parameters(1).Value = Global.System.DBNull.Value
            Else
                command.Parameters(1).Value = CType(SerialNumber,String)
            End If
            If (CompanyName Is Nothing) Then
                command.Parameters(2).Value = Global.System.DBNull.Value
            Else
                command.Parameters(2).Value = CType(CompanyName,String)
            End If
            If (MfgDateTime Is Nothing) Then
                command.Parameters(3).Value = Global.System.DBNull.Value
            Else
                command.Parameters(3).Value = CType(MfgDateTime,String)
            End If
            If (FirmwareVersion Is Nothing) Then
                command.Parameters(4).Value = Global.System.DBNull.Value
            Else
                command.Parameters(4).Value = CType(FirmwareVersion,String)
            End If
            If (ResetDateTime Is Nothing) Then
                command.Parameters(5).Value = Global.System.DBNull.Value
            Else
                command.Parameters(5).Value = CType(ResetDateTime,String)
            End If
            If (LastImportDateTime Is Nothing) Then
                command.Parameters(6).Value = Global.System.DBNull.Value
            Else
                command.Parameters(6).Value = CType(LastImportDateTime,String)
            End If
            command.Parameters(7).Value = CType(HeadValue,Integer)
            command.Parameters(8).Value = CType(TailValue,Integer)
            If (StnNotes Is Nothing) Then
                command.Parameters(9).Value = Global.System.DBNull.Value
            Else
                command.Parameters(9).Value = CType(StnNotes,String)
            End If
            ' Index 10 takes Cloud and index 11 takes Location, matching the SET list of command 3
            ' rather than the order of the table's columns.
            command.Parameters(10).Value = CType(Cloud,Boolean)
            If (Location Is Nothing) Then
                command.Parameters(11).Value = Global.System.DBNull.Value
            Else
                command.Parameters(11).Value = CType(Location,String)
            End If
            ' Nothing here becomes NULL in the WHERE clause, which matches no row, so the update
            ' then changes 0 rows.
            If (Original_SerialNumber Is Nothing) Then
                command.Parameters(12).Value = Global.System.DBNull.Value
            Else
                command.Parameters(12).Value = CType(Original_SerialNumber,String)
            End If
            ' The same open-then-restore pattern as the insert, so a caller can run several of
            ' these calls inside one connection it opened itself.
            Dim previousConnectionState As Global.System.Data.ConnectionState = command.Connection.State
            If ((command.Connection.State And Global.System.Data.ConnectionState.Open)  _
                        <> Global.System.Data.ConnectionState.Open) Then
                command.Connection.Open
            End If
            Dim returnValue As Integer
            Try 
                ' The result is the number of rows rewritten: 0 if no row has the original serial
                ' number, or more than 1 if several share it.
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
        Public Overloads Overridable Function DeleteExtreme(ByVal SerialNumber As String) As Integer
            ' Command 4 runs a direct delete by serial number; unlike Update, it needs no
            ' DataTable and no key.
            Dim command As Global.System.Data.OleDb.OleDbCommand = Me.CommandCollection(4)
            ' A Nothing serial number becomes NULL, which matches no row, so nothing is deleted
            ' and the result is 0.
            If (SerialNumber Is Nothing) Then
                command.Parameters(0).Value = Global.System.DBNull.Value
            Else
                command.Parameters(0).Value = CType(SerialNumber,String)
            End If
            ' The connection is handled the same way as in the other direct commands, opened only
            ' if needed and closed only if this call opened it.
            Dim previousConnectionState As Global.System.Data.ConnectionState = command.Connection.State
            If ((command.Connection.State And Global.System.Data.ConnectionState.Open)  _
                        <> Global.System.Data.ConnectionState.Open) Then
                command.Connection.Open
            End If
            Dim returnValue As Integer
            Try 
                ' Returns how many rows were deleted; 0 is not treated as an error.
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
        Public Overloads Overridable Function SetNameBySN(ByVal LogicalName As String, ByVal SerialNumber As String) As Integer
            ' Command 5 changes only the name of the rows found by serial number.
            Dim command As Global.System.Data.OleDb.OleDbCommand = Me.CommandCollection(5)
            If (LogicalName Is Nothing) Then
                command.Parameters(0).Value = Global.System.DBNull.Value
            Else
                command.Parameters(0).Value = CType(LogicalName,String)
            End If
            ' The serial number is bound second because its ? comes after the name's ? in the
            ' command text.
            If (SerialNumber Is Nothing) Then
                command.Parameters(1).Value = Global.System.DBNull.Value
            Else
                command.Parameters(1).Value = CType(SerialNumber,String)
            End If
            ' Same connection handling as the other direct commands: a connection closed on entry
            ' is closed again even if the update fails.
            Dim previousConnectionState As Global.System.Data.ConnectionState = command.Connection.State
            If ((command.Connection.State And Global.System.Data.ConnectionState.Open)  _
                        <> Global.System.Data.ConnectionState.Open) Then
                command.Connection.Open
            End If
            Dim returnValue As Integer
            Try 
                ' The count of renamed rows; for example 0 tells the caller that no row had this
                ' serial number.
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
        Public Overloads Overridable Function ExtremeCount(ByVal SerialNumber As String) As Global.System.Nullable(Of Integer)
            ' Command 6 counts rows; a caller can use it to test whether a serial number exists
            ' before choosing InsertExtreme or UpdateExtreme.
            Dim command As Global.System.Data.OleDb.OleDbCommand = Me.CommandCollection(6)
            If (SerialNumber Is Nothing) Then
                command.Parameters(0).Value = Global.System.DBNull.Value
            Else
                command.Parameters(0).Value = CType(SerialNumber,String)
            End If
            ' The connection is opened only if needed and closed afterwards only when it was
            ' closed on entry.
            Dim previousConnectionState As Global.System.Data.ConnectionState = command.Connection.State
            If ((command.Connection.State And Global.System.Data.ConnectionState.Open)  _
                        <> Global.System.Data.ConnectionState.Open) Then
                command.Connection.Open
            End If
            Dim returnValue As Object
            Try 
                ' ExecuteScalar returns the first column of the first row as an Object, so its
                ' type is checked below before it is converted.
                returnValue = command.ExecuteScalar
            Finally
                If (previousConnectionState = Global.System.Data.ConnectionState.Closed) Then
                    command.Connection.Close
                End If
            End Try
            ' Both Nothing and DBNull are turned into an empty Nullable, so callers must check
            ' HasValue rather than expect a number every time.
            If ((returnValue Is Nothing)  _
                        OrElse (returnValue.GetType Is GetType(Global.System.DBNull))) Then
                Return New Global.System.Nullable(Of Integer)()
            Else
                ' Any other result is converted to Integer; for example, two rows with serial
                ' number "A1" give a Nullable holding 2.
                Return New Global.System.Nullable(Of Integer)(CType(returnValue,Integer))
            End If
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Overridable Function Update(ByVal dataTable As alvovexNetwork.tbl2830DataTable) As Integer
            ' Saves every pending change in the table in one call: Added rows go through the
            ' insert command, Modified rows through the update command and Deleted rows through
            ' the delete command, each bound by the mappings built in InitAdapter. It returns the
            ' total rows affected. If an update or delete changes 0 rows, the adapter throws a
            ' DBConcurrencyException.
            Return Me.Adapter.Update(dataTable)
        End Function
    End Class
End Namespace
