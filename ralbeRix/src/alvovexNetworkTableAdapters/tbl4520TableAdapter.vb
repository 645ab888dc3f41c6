Option Strict Off
Option Explicit On

' Generated-style TableAdapter for the tbl4520 table of tpNetwork.mdb (DataSet alvovexNetwork).
' SetClockSettings keeps the location and password the clock reports; the table has no column
' for its other settings.
Namespace alvovexNetworkTableAdapters
    
    '''<summary>
    '''Represents the connection and commands used to retrieve and save data.
    '''</summary>
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.ComponentModel.ToolboxItem(true),  _
     Global.System.ComponentModel.DataObjectAttribute(true),  _
     Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
    Partial Public Class tbl4520TableAdapter
        Inherits Global.System.ComponentModel.Component
        
        ''' <summary>
        ''' Reads and writes rows of the tbl4520 table through OLE DB, and every filtered command
        ''' picks its rows by SerialNumber. A connection, a data adapter and an array of seventeen
        ''' prepared commands are each created the first time they are used, and building the
        ''' commands also creates the connection. Fill, GetData and GetDataBySN load rows into a
        ''' typed alvovexNetwork.tbl4520DataTable through the adapter. The scalar getters and the
        ''' insert, update, delete and set methods run one command directly, opening the connection
        ''' only when it was closed and closing it again afterwards. Each method writes its
        ''' arguments into its shared command's positional parameters before running it, so those
        ''' values stay on the command until the next call overwrites them.
        ''' </summary>
        Private WithEvents _adapter As Global.System.Data.OleDb.OleDbDataAdapter
        
        ''' <summary>
        ''' Created on first read of Connection by InitConnection, or replaced through the
        ''' Connection setter; every command in the collection is bound to it, so all queries of
        ''' this adapter share this one connection.
        ''' </summary>
        Private _connection As Global.System.Data.OleDb.OleDbConnection
        
        ''' <summary>
        ''' Seventeen commands, indexes 0 to 16, all built together on first use of
        ''' CommandCollection; each public method picks its command by a fixed index, so inserting
        ''' or reordering entries in InitCommandCollection would send methods to the wrong SQL.
        ''' </summary>
        Private _commandCollection() As Global.System.Data.OleDb.OleDbCommand
        
        ''' <summary>
        ''' Read by Fill only; GetData and GetDataBySN always fill a freshly created table, so this
        ''' flag has no effect on them.
        ''' </summary>
        Private _clearBeforeFill As Boolean
        
        ''' <summary>
        ''' Sets ClearBeforeFill to true through the property, so by default Fill replaces a table's
        ''' rows instead of adding to them. The connection, adapter and commands are not created
        ''' here; each waits for its first use.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.ClearBeforeFill = true
        End Sub
        
        ''' <summary>
        ''' Exposes the shared OleDbDataAdapter, creating it with its table mapping on first access;
        ''' Fill, GetData and GetDataBySN assign a SelectCommand to it before each fill, and the
        ''' Connection setter reads it to rebind any insert, delete or update command it holds.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Friend ReadOnly Property Adapter() As Global.System.Data.OleDb.OleDbDataAdapter
            Get
                ' Lazy creation: the adapter and its mapping exist only once something asks for
                ' them, so a caller that only runs the scalar or non-query methods never builds
                ' it.
                If (Me._adapter Is Nothing) Then
                    Me.InitAdapter
                End If
                Return Me._adapter
            End Get
        End Property
        
        ''' <summary>
        ''' The getter returns the shared connection, creating it from the application settings on
        ''' first read. The setter stores the new connection, then rebinds the adapter's insert,
        ''' delete and update commands and each of the seventeen prepared commands to it, so later
        ''' calls run against the supplied connection.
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
                ' The field must be assigned before CommandCollection is touched below: if the
                ' commands have not been built yet, InitCommandCollection reads Me.Connection,
                ' which then returns this new value instead of creating a connection from the
                ' settings.
                Me._connection = value
                ' Each adapter command is rebound only when it is set; reading Me.Adapter here
                ' also builds the adapter if it did not exist yet.
                If (Not (Me.Adapter.InsertCommand) Is Nothing) Then
                    Me.Adapter.InsertCommand.Connection = value
                End If
                If (Not (Me.Adapter.DeleteCommand) Is Nothing) Then
                    Me.Adapter.DeleteCommand.Connection = value
                End If
                If (Not (Me.Adapter.UpdateCommand) Is Nothing) Then
                    Me.Adapter.UpdateCommand.Connection = value
                End If
                ' Walks the whole command array; Length is 17 because the array is declared with
                ' upper bound 16. The Nothing check guards each entry, and the CType only restates
                ' the element type.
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
        ''' Returns the array of prepared commands, building all seventeen in one pass on first
        ''' access; it is Protected, so only this class and its subclasses pick commands from it,
        ''' each by a fixed index.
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
        ''' When true, Fill empties the target table before loading; when false, the rows already in
        ''' the table are kept and the adapter merges the fetched rows into them.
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
        ''' Creates the connection without opening it; the scalar and non-query methods open and
        ''' close it themselves, and Fill leaves opening to the data adapter.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitConnection()
            Me._connection = New Global.System.Data.OleDb.OleDbConnection()
            ' The connection string comes from the application setting tpNetworkConnectionString,
            ' so pointing this adapter at another database means changing that setting or
            ' assigning Connection before first use.
            Me._connection.ConnectionString = My.MySettings.Default.tpNetworkConnectionString
        End Sub
        
        ''' <summary>
        ''' Creates the adapter and one table mapping that routes the query result into the tbl4520
        ''' DataTable, with every column kept under its own name; the adapter's select, insert,
        ''' update and delete commands are left unset here.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitAdapter()
            Me._adapter = New Global.System.Data.OleDb.OleDbDataAdapter()
            Dim tableMapping As Global.System.Data.Common.DataTableMapping = New Global.System.Data.Common.DataTableMapping()
            ' "Table" is the name a data adapter gives the first result set it fills from, so this
            ' mapping is what sends the rows into the DataTable named tbl4520 instead of into a
            ' table called Table.
            tableMapping.SourceTable = "Table"
            tableMapping.DataSetTable = "tbl4520"
            ' Each mapping pairs a source column with a DataTable column of the same name; all
            ' nineteen columns of the SELECT list are mapped, PKey included, so a column renamed
            ' in the SQL no longer matches its entry here.
            tableMapping.ColumnMappings.Add("PKey", "PKey")
            tableMapping.ColumnMappings.Add("LogicalName", "LogicalName")
            tableMapping.ColumnMappings.Add("SerialNumber", "SerialNumber")
            tableMapping.ColumnMappings.Add("CompanyName", "CompanyName")
            tableMapping.ColumnMappings.Add("MfgDateTime", "MfgDateTime")
            tableMapping.ColumnMappings.Add("FirmwareVersion", "FirmwareVersion")
            tableMapping.ColumnMappings.Add("LastImportDateTime", "LastImportDateTime")
            tableMapping.ColumnMappings.Add("IPAddress", "IPAddress")
            tableMapping.ColumnMappings.Add("SubnetMask", "SubnetMask")
            tableMapping.ColumnMappings.Add("MACaddress", "MACaddress")
            tableMapping.ColumnMappings.Add("Password", "Password")
            tableMapping.ColumnMappings.Add("Ethernet_Enabled", "Ethernet_Enabled")
            tableMapping.ColumnMappings.Add("Gateway", "Gateway")
            tableMapping.ColumnMappings.Add("DHCP_Enabled", "DHCP_Enabled")
            tableMapping.ColumnMappings.Add("Sync_Enabled", "Sync_Enabled")
            tableMapping.ColumnMappings.Add("Sync_Interval", "Sync_Interval")
            tableMapping.ColumnMappings.Add("Location", "Location")
            tableMapping.ColumnMappings.Add("Cloud", "Cloud")
            tableMapping.ColumnMappings.Add("EnableLocation", "EnableLocation")
            Me._adapter.TableMappings.Add(tableMapping)
        End Sub
        
        ''' <summary>
        ''' Builds all seventeen commands at once: index 0 reads every row, 1 to 9 filter by
        ''' SerialNumber for rows, a count or one column, 10 inserts, 11 rewrites a full row, 12
        ''' deletes, and 13 to 16 update one or two columns. All are text commands bound to
        ''' Me.Connection with ? placeholders, which OLE DB fills by position from the Parameters
        ''' collection, so the order of each command's Parameters.Add calls must match the order of
        ''' the ? marks in its SQL.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitCommandCollection()
            ' VB array bounds are inclusive: OleDbCommand(16) {} gives 17 slots, indexes 0 through
            ' 16, one for each command below.
            Me._commandCollection = New Global.System.Data.OleDb.OleDbCommand(16) {}
            Me._commandCollection(0) = New Global.System.Data.OleDb.OleDbCommand()
            ' Reading Me.Connection here may run InitConnection, so building the commands is what
            ' creates the connection when nothing has read it before.
            Me._commandCollection(0).Connection = Me.Connection
            ' Unfiltered select of all nineteen columns, used by Fill and GetData; its column list
            ' matches the adapter's column mappings name for name.
            Me._commandCollection(0).CommandText = "SELECT [PKey], [LogicalName], [SerialNumber], [CompanyName], [MfgDateTime], [FirmwareVersion], [LastImportDateTime], [IPAddress], [SubnetMask], [MACaddress], [Password], [Ethernet_Enabled], [Gateway], [DHCP_Enabled], [Sync_Enabled], [Sync_Interval], [Location], [Cloud], [EnableLocation] FROM tbl4520"
            Me._commandCollection(0).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(1) = New Global.System.Data.OleDb.OleDbCommand()
            Me._commandCollection(1).Connection = Me.Connection
            ' Same column list as index 0, restricted to one serial number and used by
            ' GetDataBySN; a serial number held by several rows returns all of them.
            Me._commandCollection(1).CommandText = "SELECT [PKey], [LogicalName], [SerialNumber], [CompanyName], [MfgDateTime], [FirmwareVersion], [LastImportDateTime], [IPAddress], [SubnetMask], [MACaddress], [Password], [Ethernet_Enabled], [Gateway], [DHCP_Enabled], [Sync_Enabled], [Sync_Interval], [Location], [Cloud], [EnableLocation] FROM tbl4520 WHERE (SerialNumber = ?)"
            Me._commandCollection(1).CommandType = Global.System.Data.CommandType.Text
            ' Constructor arguments: WChar text, size 0 so the provider sizes it from the value,
            ' input only, zero precision and scale, a source column and row version that matter
            ' only when an adapter binds the parameter to a DataRow, not nullable, and no initial
            ' value. The calling method writes the value before each execution.
            Me._commandCollection(1).Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("SerialNumber", Global.System.Data.OleDb.OleDbType.WChar, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "SerialNumber", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._commandCollection(2) = New Global.System.Data.OleDb.OleDbCommand()
            Me._commandCollection(2).Connection = Me.Connection
            ' COUNT(*) yields one row even when nothing matches, so for an unknown serial number
            ' the scalar comes back as 0, not as an empty result.
            Me._commandCollection(2).CommandText = "SELECT COUNT(*) FROM tbl4520 WHERE (SerialNumber = ?)"
            Me._commandCollection(2).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(2).Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("SerialNumber", Global.System.Data.OleDb.OleDbType.WChar, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "SerialNumber", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._commandCollection(3) = New Global.System.Data.OleDb.OleDbCommand()
            Me._commandCollection(3).Connection = Me.Connection
            ' Reads only LogicalName for one serial number; ExecuteScalar keeps the first row's
            ' value when several rows match.
            Me._commandCollection(3).CommandText = "SELECT LogicalName FROM tbl4520 WHERE (SerialNumber = ?)"
            Me._commandCollection(3).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(3).Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("SerialNumber", Global.System.Data.OleDb.OleDbType.WChar, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "SerialNumber", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._commandCollection(4) = New Global.System.Data.OleDb.OleDbCommand()
            Me._commandCollection(4).Connection = Me.Connection
            ' Same SQL text as index 3, so GetOnlyLogicalName, which runs this command, returns
            ' what GetLogicalName returns for the same serial number.
            Me._commandCollection(4).CommandText = "SELECT LogicalName FROM tbl4520 WHERE (SerialNumber = ?)"
            Me._commandCollection(4).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(4).Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("SerialNumber", Global.System.Data.OleDb.OleDbType.WChar, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "SerialNumber", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._commandCollection(5) = New Global.System.Data.OleDb.OleDbCommand()
            Me._commandCollection(5).Connection = Me.Connection
            ' Single-column lookup of Location; indexes 5 to 9 share this pattern, each selecting
            ' one column for one serial number, read with ExecuteScalar.
            Me._commandCollection(5).CommandText = "SELECT Location FROM tbl4520 WHERE (SerialNumber = ?)"
            Me._commandCollection(5).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(5).Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("SerialNumber", Global.System.Data.OleDb.OleDbType.WChar, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "SerialNumber", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._commandCollection(6) = New Global.System.Data.OleDb.OleDbCommand()
            Me._commandCollection(6).Connection = Me.Connection
            ' EnableLocation is read back as a Boolean by GetLocationEnable, matching the Boolean
            ' parameter type the insert and update commands use for this column.
            Me._commandCollection(6).CommandText = "SELECT EnableLocation FROM tbl4520 WHERE (SerialNumber = ?)"
            Me._commandCollection(6).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(6).Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("SerialNumber", Global.System.Data.OleDb.OleDbType.WChar, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "SerialNumber", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._commandCollection(7) = New Global.System.Data.OleDb.OleDbCommand()
            Me._commandCollection(7).Connection = Me.Connection
            ' Password is bracketed as a quoted identifier, the form this SQL uses wherever the
            ' Password column appears.
            Me._commandCollection(7).CommandText = "SELECT [Password] FROM tbl4520 WHERE (SerialNumber = ?)"
            Me._commandCollection(7).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(7).Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("SerialNumber", Global.System.Data.OleDb.OleDbType.WChar, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "SerialNumber", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._commandCollection(8) = New Global.System.Data.OleDb.OleDbCommand()
            Me._commandCollection(8).Connection = Me.Connection
            ' Cloud is read back as a Boolean by GetCloudStatus.
            Me._commandCollection(8).CommandText = "SELECT Cloud FROM tbl4520 WHERE (SerialNumber = ?)"
            Me._commandCollection(8).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(8).Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("SerialNumber", Global.System.Data.OleDb.OleDbType.WChar, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "SerialNumber", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._commandCollection(9) = New Global.System.Data.OleDb.OleDbCommand()
            Me._commandCollection(9).Connection = Me.Connection
            ' Ethernet_Enabled is read back as a Boolean by GetEthernetEnable, the last of the
            ' single-column lookups.
            Me._commandCollection(9).CommandText = "SELECT Ethernet_Enabled FROM tbl4520 WHERE (SerialNumber = ?)"
            Me._commandCollection(9).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(9).Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("SerialNumber", Global.System.Data.OleDb.OleDbType.WChar, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "SerialNumber", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._commandCollection(10) = New Global.System.Data.OleDb.OleDbCommand()
            Me._commandCollection(10).Connection = Me.Connection
            ' Inserts one row with eighteen placeholders, one for every column except PKey, which
            ' is left out of the column list so the statement supplies no value for it. This
            ' column list puts Cloud before Location, the reverse of the SELECT list.
            Me._commandCollection(10).CommandText = "INSERT INTO tbl4520 (LogicalName, SerialNumber, CompanyName, MfgDateTime, FirmwareVersion, LastImportDateTime, IPAddress, SubnetMask, MACaddress, [Password], Ethernet_Enabled, Gateway, DHCP_Enabled, Sync_Enabled, Sync_Interval, Cloud, Location, EnableLocation) VALUES (?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?)"
            Me._commandCollection(10).CommandType = Global.System.Data.CommandType.Text
            ' Parameter order follows the INSERT column list, so index 0 is LogicalName, 1
            ' SerialNumber, and so on to 17 EnableLocation; InsertBririnia writes each value by
            ' these indexes.
            Me._commandCollection(10).Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("LogicalName", Global.System.Data.OleDb.OleDbType.WChar, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "LogicalName", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._commandCollection(10).Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("SerialNumber", Global.System.Data.OleDb.OleDbType.WChar, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "SerialNumber", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._commandCollection(10).Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("CompanyName", Global.System.Data.OleDb.OleDbType.WChar, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "CompanyName", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._commandCollection(10).Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("MfgDateTime", Global.System.Data.OleDb.OleDbType.WChar, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "MfgDateTime", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._commandCollection(10).Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("FirmwareVersion", Global.System.Data.OleDb.OleDbType.WChar, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "FirmwareVersion", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._commandCollection(10).Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("LastImportDateTime", Global.System.Data.OleDb.OleDbType.WChar, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "LastImportDateTime", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._commandCollection(10).Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("IPAddress", Global.System.Data.OleDb.OleDbType.WChar, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "IPAddress", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._commandCollection(10).Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("SubnetMask", Global.System.Data.OleDb.OleDbType.WChar, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "SubnetMask", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._commandCollection(10).Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("MACaddress", Global.System.Data.OleDb.OleDbType.WChar, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "MACaddress", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._commandCollection(10).Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("Password", Global.System.Data.OleDb.OleDbType.WChar, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "Password", Global.System.Data.DataRowVersion.Current, false, Nothing))
            ' Flag columns get Boolean-typed parameters; Ethernet_Enabled is index 10 of this
            ' command, between Password at 9 and Gateway at 11.
            Me._commandCollection(10).Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("Ethernet_Enabled", Global.System.Data.OleDb.OleDbType.[Boolean], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "Ethernet_Enabled", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._commandCollection(10).Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("Gateway", Global.System.Data.OleDb.OleDbType.WChar, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "Gateway", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._commandCollection(10).Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("DHCP_Enabled", Global.System.Data.OleDb.OleDbType.[Boolean], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "DHCP_Enabled", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._commandCollection(10).Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("Sync_Enabled", Global.System.Data.OleDb.OleDbType.[Boolean], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "Sync_Enabled", Global.System.Data.DataRowVersion.Current, false, Nothing))
            ' SmallInt is a 16-bit integer, matching the Short argument of InsertBririnia, so any
            ' Sync_Interval that reaches this parameter lies between -32768 and 32767.
            Me._commandCollection(10).Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("Sync_Interval", Global.System.Data.OleDb.OleDbType.SmallInt, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "Sync_Interval", Global.System.Data.DataRowVersion.Current, false, Nothing))
            ' Cloud is added before Location to match the INSERT column list; swapping these two
            ' Adds would send the Cloud flag to the Location placeholder and the Location text to
            ' the Cloud placeholder.
            Me._commandCollection(10).Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("Cloud", Global.System.Data.OleDb.OleDbType.[Boolean], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "Cloud", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._commandCollection(10).Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("Location", Global.System.Data.OleDb.OleDbType.WChar, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "Location", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._commandCollection(10).Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("EnableLocation", Global.System.Data.OleDb.OleDbType.[Boolean], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "EnableLocation", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._commandCollection(11) = New Global.System.Data.OleDb.OleDbCommand()
            Me._commandCollection(11).Connection = Me.Connection
            ' Rewrites all seventeen non-key columns of every row whose SerialNumber matches;
            ' SerialNumber appears only in the WHERE clause, so this statement does not change a
            ' row's serial number.
            Me._commandCollection(11).CommandText = "UPDATE tbl4520 SET LogicalName = ?, CompanyName = ?, MfgDateTime = ?, FirmwareVersion = ?, LastImportDateTime = ?, IPAddress = ?, SubnetMask = ?, MACaddress = ?, [Password] = ?, Ethernet_Enabled = ?, Gateway = ?, DHCP_Enabled = ?, Sync_Enabled = ?, Sync_Interval = ?, Cloud = ?, Location = ?, EnableLocation = ? WHERE (SerialNumber = ?)"
            Me._commandCollection(11).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(11).Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("LogicalName", Global.System.Data.OleDb.OleDbType.WChar, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "LogicalName", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._commandCollection(11).Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("CompanyName", Global.System.Data.OleDb.OleDbType.WChar, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "CompanyName", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._commandCollection(11).Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("MfgDateTime", Global.System.Data.OleDb.OleDbType.WChar, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "MfgDateTime", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._commandCollection(11).Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("FirmwareVersion", Global.System.Data.OleDb.OleDbType.WChar, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "FirmwareVersion", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._commandCollection(11).Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("LastImportDateTime", Global.System.Data.OleDb.OleDbType.WChar, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "LastImportDateTime", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._commandCollection(11).Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("IPAddress", Global.System.Data.OleDb.OleDbType.WChar, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "IPAddress", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._commandCollection(11).Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("SubnetMask", Global.System.Data.OleDb.OleDbType.WChar, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "SubnetMask", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._commandCollection(11).Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("MACaddress", Global.System.Data.OleDb.OleDbType.WChar, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "MACaddress", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._commandCollection(11).Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("Password", Global.System.Data.OleDb.OleDbType.WChar, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "Password", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._commandCollection(11).Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("Ethernet_Enabled", Global.System.Data.OleDb.OleDbType.[Boolean], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "Ethernet_Enabled", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._commandCollection(11).Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("Gateway", Global.System.Data.OleDb.OleDbType.WChar, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "Gateway", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._commandCollection(11).Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("DHCP_Enabled", Global.System.Data.OleDb.OleDbType.[Boolean], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "DHCP_Enabled", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._commandCollection(11).Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("Sync_Enabled", Global.System.Data.OleDb.OleDbType.[Boolean], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "Sync_Enabled", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._commandCollection(11).Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("Sync_Interval", Global.System.Data.OleDb.OleDbType.SmallInt, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "Sync_Interval", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._commandCollection(11).Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("Cloud", Global.System.Data.OleDb.OleDbType.[Boolean], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "Cloud", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._commandCollection(11).Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("Location", Global.System.Data.OleDb.OleDbType.WChar, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "Location", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._commandCollection(11).Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("EnableLocation", Global.System.Data.OleDb.OleDbType.[Boolean], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "EnableLocation", Global.System.Data.DataRowVersion.Current, false, Nothing))
            ' The eighteenth parameter, index 17, fills the WHERE placeholder; its name differs
            ' from the column name, but only position matters for ? placeholders.
            Me._commandCollection(11).Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("Original_SerialNumber", Global.System.Data.OleDb.OleDbType.WChar, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "Original_SerialNumber", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._commandCollection(12) = New Global.System.Data.OleDb.OleDbCommand()
            Me._commandCollection(12).Connection = Me.Connection
            ' Deletes every row with the given serial number, not just the first; DeleteBririnia
            ' returns how many rows this removed.
            Me._commandCollection(12).CommandText = "DELETE FROM tbl4520 WHERE (SerialNumber = ?)"
            Me._commandCollection(12).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(12).Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("SerialNumber", Global.System.Data.OleDb.OleDbType.WChar, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "SerialNumber", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._commandCollection(13) = New Global.System.Data.OleDb.OleDbCommand()
            Me._commandCollection(13).Connection = Me.Connection
            ' Single-column update used by SetLogicalName: new value first, serial number second,
            ' matching the two placeholders.
            Me._commandCollection(13).CommandText = "UPDATE tbl4520 SET LogicalName = ? WHERE (SerialNumber = ?)"
            Me._commandCollection(13).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(13).Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("LogicalName", Global.System.Data.OleDb.OleDbType.WChar, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "LogicalName", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._commandCollection(13).Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("SerialNumber", Global.System.Data.OleDb.OleDbType.WChar, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "SerialNumber", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._commandCollection(14) = New Global.System.Data.OleDb.OleDbCommand()
            Me._commandCollection(14).Connection = Me.Connection
            ' Same two-placeholder shape for IPAddress, used by SetIPAddress.
            Me._commandCollection(14).CommandText = "UPDATE tbl4520 SET IPAddress = ? WHERE (SerialNumber = ?)"
            Me._commandCollection(14).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(14).Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("IPAddress", Global.System.Data.OleDb.OleDbType.WChar, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "IPAddress", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._commandCollection(14).Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("SerialNumber", Global.System.Data.OleDb.OleDbType.WChar, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "SerialNumber", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._commandCollection(15) = New Global.System.Data.OleDb.OleDbCommand()
            Me._commandCollection(15).Connection = Me.Connection
            ' Same two-placeholder shape for the Password column, used by SetPassword.
            Me._commandCollection(15).CommandText = "UPDATE tbl4520 SET [Password] = ? WHERE (SerialNumber = ?)"
            Me._commandCollection(15).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(15).Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("Password", Global.System.Data.OleDb.OleDbType.WChar, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "Password", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._commandCollection(15).Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("SerialNumber", Global.System.Data.OleDb.OleDbType.WChar, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "SerialNumber", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._commandCollection(16) = New Global.System.Data.OleDb.OleDbCommand()
            Me._commandCollection(16).Connection = Me.Connection
            ' Updates Location and Password together for SetClockSettings; the parameter order
            ' Location, Password, SerialNumber follows the placeholders, not the order of that
            ' method's arguments.
            Me._commandCollection(16).CommandText = "UPDATE tbl4520 SET Location = ?, [Password] = ? WHERE (SerialNumber = ?)"
            Me._commandCollection(16).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(16).Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("Location", Global.System.Data.OleDb.OleDbType.WChar, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "Location", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._commandCollection(16).Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("Password", Global.System.Data.OleDb.OleDbType.WChar, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "Password", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._commandCollection(16).Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("SerialNumber", Global.System.Data.OleDb.OleDbType.WChar, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "SerialNumber", Global.System.Data.DataRowVersion.Current, false, Nothing))
        End Sub
        
        ''' <summary>
        ''' Loads every row of tbl4520 into the caller's table through the shared adapter and
        ''' returns the count the adapter reports for rows added or refreshed; the table is emptied
        ''' first unless ClearBeforeFill is false.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Overridable Function Fill(ByVal dataTable As alvovexNetwork.tbl4520DataTable) As Integer
            Dim command As Global.System.Data.OleDb.OleDbCommand = Me.CommandCollection(0)
            ' The shared adapter's SelectCommand is reassigned on every fill because GetDataBySN
            ' points it at the filtered command; without this line Fill could run the
            ' serial-number query with a parameter left from an earlier call.
            Me.Adapter.SelectCommand = command
            If (Me.ClearBeforeFill = true) Then
                dataTable.Clear
            End If
            ' Adapter.Fill opens a closed connection itself and closes it again, so no explicit
            ' Open is needed here, unlike the scalar and non-query methods below.
            Dim returnValue As Integer = Me.Adapter.Fill(dataTable)
            Return returnValue
        End Function
        
        ''' <summary>
        ''' Returns a new table holding every row; because the table starts empty it does not
        ''' consult ClearBeforeFill, and it discards the row count Fill reports.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Overridable Function GetData() As alvovexNetwork.tbl4520DataTable
            Dim command As Global.System.Data.OleDb.OleDbCommand = Me.CommandCollection(0)
            Me.Adapter.SelectCommand = command
            Dim dataTable As alvovexNetwork.tbl4520DataTable = New alvovexNetwork.tbl4520DataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function
        
        ''' <summary>
        ''' Returns a new table holding the rows whose SerialNumber equals the argument; an empty
        ''' table means no row matched.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Overridable Function GetDataBySN(ByVal SerialNumber As String) As alvovexNetwork.tbl4520DataTable
            Dim command As Global.System.Data.OleDb.OleDbCommand = Me.CommandCollection(1)
            Me.Adapter.SelectCommand = command
            ' Nothing becomes DBNull, and in SQL a comparison with NULL is never true, so a
            ' Nothing serial number yields no rows instead of rows with a null serial; the same
            ' holds for each method that filters by serial number.
            If (SerialNumber Is Nothing) Then
                command.Parameters(0).Value = Global.System.DBNull.Value
            Else
                command.Parameters(0).Value = CType(SerialNumber,String)
            End If
            Dim dataTable As alvovexNetwork.tbl4520DataTable = New alvovexNetwork.tbl4520DataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function
        
        ''' <summary>
        ''' Returns how many rows carry the given serial number, for example 0 when none do and 2
        ''' when two rows share it; the count comes from command 2 through ExecuteScalar.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Overridable Function GetBririniaCountBySN(ByVal SerialNumber As String) As Global.System.Nullable(Of Integer)
            Dim command As Global.System.Data.OleDb.OleDbCommand = Me.CommandCollection(2)
            If (SerialNumber Is Nothing) Then
                command.Parameters(0).Value = Global.System.DBNull.Value
            Else
                command.Parameters(0).Value = CType(SerialNumber,String)
            End If
            ' The state is captured before opening so the Finally block can restore it: a
            ' connection the caller already opened stays open, while one opened here is closed
            ' again.
            Dim previousConnectionState As Global.System.Data.ConnectionState = command.Connection.State
            ' ConnectionState is a flag set, so the And masks every bit except Open; a state of
            ' Open plus Executing still counts as open and is not reopened.
            If ((command.Connection.State And Global.System.Data.ConnectionState.Open)  _
                        <> Global.System.Data.ConnectionState.Open) Then
                command.Connection.Open
            End If
            Dim returnValue As Object
            Try 
                ' ExecuteScalar returns the first column of the first row, or Nothing when the
                ' query yields no row; the Finally block runs even when it throws, and the
                ' exception still reaches the caller.
                returnValue = command.ExecuteScalar
            Finally
                ' Only a starting state of Closed leads to Close here, so a caller that opens
                ' Connection itself can run several of these methods over one open connection.
                If (previousConnectionState = Global.System.Data.ConnectionState.Closed) Then
                    command.Connection.Close
                End If
            End Try
            ' OrElse stops before GetType when returnValue is Nothing, so the type test never runs
            ' on a missing value; a DBNull result stands for a database NULL.
            If ((returnValue Is Nothing)  _
                        OrElse (returnValue.GetType Is GetType(Global.System.DBNull))) Then
                Return New Global.System.Nullable(Of Integer)()
            Else
                ' CType from Object converts the boxed count to Integer, so a count of 3 comes
                ' back as a Nullable holding 3.
                Return New Global.System.Nullable(Of Integer)(CType(returnValue,Integer))
            End If
        End Function
        
        ''' <summary>
        ''' Returns the LogicalName of the first row with this serial number, or Nothing both when
        ''' no row matches and when the column is NULL, so the result alone does not tell those two
        ''' cases apart.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Overridable Function GetLogicalName(ByVal SerialNumber As String) As String
            Dim command As Global.System.Data.OleDb.OleDbCommand = Me.CommandCollection(3)
            If (SerialNumber Is Nothing) Then
                command.Parameters(0).Value = Global.System.DBNull.Value
            Else
                command.Parameters(0).Value = CType(SerialNumber,String)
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
            If ((returnValue Is Nothing)  _
                        OrElse (returnValue.GetType Is GetType(Global.System.DBNull))) Then
                Return Nothing
            Else
                Return CType(returnValue,String)
            End If
        End Function
        
        ''' <summary>
        ''' Runs command 4, whose SQL matches command 3, and converts the result the same way, so
        ''' for a given serial number it returns exactly what GetLogicalName returns.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Overridable Function GetOnlyLogicalName(ByVal SerialNumber As String) As String
            Dim command As Global.System.Data.OleDb.OleDbCommand = Me.CommandCollection(4)
            If (SerialNumber Is Nothing) Then
                command.Parameters(0).Value = Global.System.DBNull.Value
            Else
                command.Parameters(0).Value = CType(SerialNumber,String)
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
            If ((returnValue Is Nothing)  _
                        OrElse (returnValue.GetType Is GetType(Global.System.DBNull))) Then
                Return Nothing
            Else
                Return CType(returnValue,String)
            End If
        End Function
        
        ''' <summary>
        ''' Returns the Location text of the first matching row, or Nothing when no row matches or
        ''' Location is NULL; InsertBririnia, UpdateBririnia and SetClockSettings write the column
        ''' it reads.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Overridable Function GetLocation(ByVal SerialNumber As String) As String
            Dim command As Global.System.Data.OleDb.OleDbCommand = Me.CommandCollection(5)
            If (SerialNumber Is Nothing) Then
                command.Parameters(0).Value = Global.System.DBNull.Value
            Else
                command.Parameters(0).Value = CType(SerialNumber,String)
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
            If ((returnValue Is Nothing)  _
                        OrElse (returnValue.GetType Is GetType(Global.System.DBNull))) Then
                Return Nothing
            Else
                Return CType(returnValue,String)
            End If
        End Function
        
        ''' <summary>
        ''' Three-way result: True or False from the EnableLocation column, or an empty Nullable
        ''' when no row matches or the column is NULL.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Overridable Function GetLocationEnable(ByVal SerialNumber As String) As Global.System.Nullable(Of Boolean)
            Dim command As Global.System.Data.OleDb.OleDbCommand = Me.CommandCollection(6)
            If (SerialNumber Is Nothing) Then
                command.Parameters(0).Value = Global.System.DBNull.Value
            Else
                command.Parameters(0).Value = CType(SerialNumber,String)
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
            If ((returnValue Is Nothing)  _
                        OrElse (returnValue.GetType Is GetType(Global.System.DBNull))) Then
                Return New Global.System.Nullable(Of Boolean)()
            Else
                ' CType from Object to Boolean uses VB conversion, so a value the provider already
                ' returns as Boolean passes through unchanged.
                Return New Global.System.Nullable(Of Boolean)(CType(returnValue,Boolean))
            End If
        End Function
        
        ''' <summary>
        ''' Returns the stored Password text of the first row with the serial number, or Nothing
        ''' when no row matches or the column is NULL; SetPassword and SetClockSettings write the
        ''' column this reads.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Overridable Function GetPassword(ByVal SerialNumber As String) As String
            Dim command As Global.System.Data.OleDb.OleDbCommand = Me.CommandCollection(7)
            If (SerialNumber Is Nothing) Then
                command.Parameters(0).Value = Global.System.DBNull.Value
            Else
                command.Parameters(0).Value = CType(SerialNumber,String)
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
            If ((returnValue Is Nothing)  _
                        OrElse (returnValue.GetType Is GetType(Global.System.DBNull))) Then
                Return Nothing
            Else
                Return CType(returnValue,String)
            End If
        End Function
        
        ''' <summary>
        ''' Reads the Cloud flag; as with the other Boolean getters, an empty Nullable means either
        ''' no matching row or a NULL value.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Overridable Function GetCloudStatus(ByVal SerialNumber As String) As Global.System.Nullable(Of Boolean)
            Dim command As Global.System.Data.OleDb.OleDbCommand = Me.CommandCollection(8)
            If (SerialNumber Is Nothing) Then
                command.Parameters(0).Value = Global.System.DBNull.Value
            Else
                command.Parameters(0).Value = CType(SerialNumber,String)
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
            If ((returnValue Is Nothing)  _
                        OrElse (returnValue.GetType Is GetType(Global.System.DBNull))) Then
                Return New Global.System.Nullable(Of Boolean)()
            Else
                Return New Global.System.Nullable(Of Boolean)(CType(returnValue,Boolean))
            End If
        End Function
        
        ''' <summary>
        ''' Reads the Ethernet_Enabled flag as a Nullable Boolean by the same path as
        ''' GetCloudStatus, differing only in the command index.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Overridable Function GetEthernetEnable(ByVal SerialNumber As String) As Global.System.Nullable(Of Boolean)
            Dim command As Global.System.Data.OleDb.OleDbCommand = Me.CommandCollection(9)
            If (SerialNumber Is Nothing) Then
                command.Parameters(0).Value = Global.System.DBNull.Value
            Else
                command.Parameters(0).Value = CType(SerialNumber,String)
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
            If ((returnValue Is Nothing)  _
                        OrElse (returnValue.GetType Is GetType(Global.System.DBNull))) Then
                Return New Global.System.Nullable(Of Boolean)()
            Else
                Return New Global.System.Nullable(Of Boolean)(CType(returnValue,Boolean))
            End If
        End Function
        
        ''' <summary>
        ''' Adds one row from its eighteen arguments and returns the rows affected, 1 when the
        ''' insert succeeds. No lookup runs before the insert; GetBririniaCountBySN reports how many
        ''' rows a serial number already has.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Overridable Function InsertBririnia(ByVal LogicalName As String, ByVal SerialNumber As String, ByVal CompanyName As String, ByVal MfgDateTime As String, ByVal FirmwareVersion As String, ByVal LastImportDateTime As String, ByVal IPAddress As String, ByVal SubnetMask As String, ByVal MACaddress As String, ByVal Password As String, ByVal Ethernet_Enabled As Boolean, ByVal Gateway As String, ByVal DHCP_Enabled As Boolean, ByVal Sync_Enabled As Boolean, ByVal Sync_Interval As Short, ByVal Cloud As Boolean, ByVal Location As String, ByVal EnableLocation As Boolean) As Integer
            ' The arguments come in INSERT column order, so argument n goes to parameter index n,
            ' 0 through 17, with Cloud at 15 and Location at 16.
            Dim command As Global.System.Data.OleDb.OleDbCommand = Me.CommandCollection(10)
            ' Each String argument that is Nothing is stored as DBNull, which leaves the column
            ' NULL in the new row.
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
            If (LastImportDateTime Is Nothing) Then
                command.Parameters(5).Value = Global.System.DBNull.Value
            Else
                command.Parameters(5).Value = CType(LastImportDateTime,String)
            End If
            If (IPAddress Is Nothing) Then
                command.Parameters(6).Value = Global.System.DBNull.Value
            Else
                command.Parameters(6).Value = CType(IPAddress,String)
            End If
            If (SubnetMask Is Nothing) Then
                command.Parameters(7).Value = Global.System.DBNull.Value
            Else
                command.Parameters(7).Value = CType(SubnetMask,String)
            End If
            If (MACaddress Is Nothing) Then
                command.Parameters(8).Value = Global.System.DBNull.Value
            Else
                command.Parameters(8).Value = CType(MACaddress,String)
            End If
            If (Password Is Nothing) Then
                command.Parameters(9).Value = Global.System.DBNull.Value
            Else
                command.Parameters(9).Value = CType(Password,String)
            End If
            ' Boolean and Short arguments are value types and cannot be Nothing, so they are
            ' written without a DBNull branch, and this method always stores a real value in those
            ' columns.
            command.Parameters(10).Value = CType(Ethernet_Enabled,Boolean)
            If (Gateway Is Nothing) Then
                command.Parameters(11).Value = Global.System.DBNull.Value
            Else
                command.Parameters(11).Value = CType(Gateway,String)
            End If
            command.Parameters(12).Value = CType(DHCP_Enabled,Boolean)
            command.Parameters(13).Value = CType(Sync_Enabled,Boolean)
            ' Sync_Interval goes into the SmallInt parameter at index 14 as a Short.
            command.Parameters(14).Value = CType(Sync_Interval,Short)
            command.Parameters(15).Value = CType(Cloud,Boolean)
            If (Location Is Nothing) Then
                command.Parameters(16).Value = Global.System.DBNull.Value
            Else
                command.Parameters(16).Value = CType(Location,String)
            End If
            command.Parameters(17).Value = CType(EnableLocation,Boolean)
            ' Same open-if-closed, close-if-opened-here pattern as the scalar getters, so an
            ' insert run on a connection the caller opened leaves it open.
            Dim previousConnectionState As Global.System.Data.ConnectionState = command.Connection.State
            If ((command.Connection.State And Global.System.Data.ConnectionState.Open)  _
                        <> Global.System.Data.ConnectionState.Open) Then
                command.Connection.Open
            End If
            Dim returnValue As Integer
            Try 
                ' ExecuteNonQuery returns the number of rows the statement affected; a database
                ' error throws out of the method after the Finally block has restored the
                ' connection state.
                returnValue = command.ExecuteNonQuery
            Finally
                If (previousConnectionState = Global.System.Data.ConnectionState.Closed) Then
                    command.Connection.Close
                End If
            End Try
            Return returnValue
        End Function
        
        ''' <summary>
        ''' Overwrites every non-key column of the rows matching Original_SerialNumber and returns
        ''' how many rows changed, 0 when the serial number is unknown, so the result shows whether
        ''' any row was found.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Overridable Function UpdateBririnia(ByVal LogicalName As String, ByVal CompanyName As String, ByVal MfgDateTime As String, ByVal FirmwareVersion As String, ByVal LastImportDateTime As String, ByVal IPAddress As String, ByVal SubnetMask As String, ByVal MACaddress As String, ByVal Password As String, ByVal Ethernet_Enabled As Boolean, ByVal Gateway As String, ByVal DHCP_Enabled As Boolean, ByVal Sync_Enabled As Boolean, ByVal Sync_Interval As Short, ByVal Cloud As Boolean, ByVal Location As String, ByVal EnableLocation As Boolean, ByVal Original_SerialNumber As String) As Integer
            ' From CompanyName onward each index is one lower than in the insert, because
            ' SerialNumber is not in the SET list and moves to the end; for example
            ' Ethernet_Enabled is index 10 in the insert but index 9 here.
            Dim command As Global.System.Data.OleDb.OleDbCommand = Me.CommandCollection(11)
            If (LogicalName Is Nothing) Then
                command.Parameters(0).Value = Global.System.DBNull.Value
            Else
                command.Parameters(0).Value = CType(LogicalName,String)
            End If
            If (CompanyName Is Nothing) Then
                command.Parameters(1).Value = Global.System.DBNull.Value
            Else
                command.Parameters(1).Value = CType(CompanyName,String)
            End If
            If (MfgDateTime Is Nothing) Then
                command.Parameters(2).Value = Global.System.DBNull.Value
            Else
                command.Parameters(2).Value = CType(MfgDateTime,String)
            End If
            If (FirmwareVersion Is Nothing) Then
                command.Parameters(3).Value = Global.System.DBNull.Value
            Else
                command.Parameters(3).Value = CType(FirmwareVersion,String)
            End If
            If (LastImportDateTime Is Nothing) Then
                command.Parameters(4).Value = Global.System.DBNull.Value
            Else
                command.Parameters(4).Value = CType(LastImportDateTime,String)
            End If
            If (IPAddress Is Nothing) Then
                command.Parameters(5).Value = Global.System.DBNull.Value
            Else
                command.Parameters(5).Value = CType(IPAddress,String)
            End If
            If (SubnetMask Is Nothing) Then
                command.Parameters(6).Value = Global.System.DBNull.Value
            Else
                command.Parameters(6).Value = CType(SubnetMask,String)
            End If
            If (MACaddress Is Nothing) Then
                command.Parameters(7).Value = Global.System.DBNull.Value
            Else
                command.Parameters(7).Value = CType(MACaddress,String)
            End If
            If (Password Is Nothing) Then
                command.Parameters(8).Value = Global.System.DBNull.Value
            Else
                command.Parameters(8).Value = CType(Password,String)
            End If
            ' Ethernet_Enabled at index 9 lines up with the tenth ? in the SET list.
            command.Parameters(9).Value = CType(Ethernet_Enabled,Boolean)
            If (Gateway Is Nothing) Then
                command.Parameters(10).Value = Global.System.DBNull.Value
            Else
                command.Parameters(10).Value = CType(Gateway,String)
            End If
            command.Parameters(11).Value = CType(DHCP_Enabled,Boolean)
            command.Parameters(12).Value = CType(Sync_Enabled,Boolean)
            command.Parameters(13).Value = CType(Sync_Interval,Short)
            command.Parameters(14).Value = CType(Cloud,Boolean)
            If (Location Is Nothing) Then
                command.Parameters(15).Value = Global.System.DBNull.Value
            Else
                command.Parameters(15).Value = CType(Location,String)
            End If
            command.Parameters(16).Value = CType(EnableLocation,Boolean)
            ' Original_SerialNumber fills the WHERE placeholder at index 17; Nothing becomes
            ' DBNull, which matches no row, so the update then returns 0.
            If (Original_SerialNumber Is Nothing) Then
                command.Parameters(17).Value = Global.System.DBNull.Value
            Else
                command.Parameters(17).Value = CType(Original_SerialNumber,String)
            End If
            Dim previousConnectionState As Global.System.Data.ConnectionState = command.Connection.State
            If ((command.Connection.State And Global.System.Data.ConnectionState.Open)  _
                        <> Global.System.Data.ConnectionState.Open) Then
                command.Connection.Open
            End If
            Dim returnValue As Integer
            Try 
                ' The returned count covers every row sharing the serial number, so two rows with
                ' the same serial would both be rewritten and the method would return 2.
                returnValue = command.ExecuteNonQuery
            Finally
                If (previousConnectionState = Global.System.Data.ConnectionState.Closed) Then
                    command.Connection.Close
                End If
            End Try
            Return returnValue
        End Function
        
        ''' <summary>
        ''' Deletes all rows with the serial number and returns how many were removed; 0 means
        ''' nothing matched, and a Nothing argument also deletes nothing because of the NULL
        ''' comparison.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Overridable Function DeleteBririnia(ByVal SerialNumber As String) As Integer
            Dim command As Global.System.Data.OleDb.OleDbCommand = Me.CommandCollection(12)
            ' DBNull stands in for a Nothing serial number, as in the other filtered methods.
            If (SerialNumber Is Nothing) Then
                command.Parameters(0).Value = Global.System.DBNull.Value
            Else
                command.Parameters(0).Value = CType(SerialNumber,String)
            End If
            Dim previousConnectionState As Global.System.Data.ConnectionState = command.Connection.State
            If ((command.Connection.State And Global.System.Data.ConnectionState.Open)  _
                        <> Global.System.Data.ConnectionState.Open) Then
                command.Connection.Open
            End If
            Dim returnValue As Integer
            Try 
                ' The row count is the only signal of success; an unknown serial number is not an
                ' error and simply yields 0.
                returnValue = command.ExecuteNonQuery
            Finally
                If (previousConnectionState = Global.System.Data.ConnectionState.Closed) Then
                    command.Connection.Close
                End If
            End Try
            Return returnValue
        End Function
        
        ''' <summary>
        ''' Changes only LogicalName for the matching rows, leaving every other column as it was,
        ''' and returns the affected row count; the new name comes first and the serial number
        ''' second, matching the placeholders.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Overridable Function SetLogicalName(ByVal LogicalName As String, ByVal SerialNumber As String) As Integer
            Dim command As Global.System.Data.OleDb.OleDbCommand = Me.CommandCollection(13)
            If (LogicalName Is Nothing) Then
                command.Parameters(0).Value = Global.System.DBNull.Value
            Else
                command.Parameters(0).Value = CType(LogicalName,String)
            End If
            ' The second placeholder is the WHERE serial number; swapping the arguments at a call
            ' site would look for rows whose serial number equals the name instead.
            If (SerialNumber Is Nothing) Then
                command.Parameters(1).Value = Global.System.DBNull.Value
            Else
                command.Parameters(1).Value = CType(SerialNumber,String)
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
        ''' Writes only the IPAddress column for the matching rows, by the same two-parameter
        ''' pattern as SetLogicalName, and returns the affected row count.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Overridable Function SetIPAddress(ByVal IPAddress As String, ByVal SerialNumber As String) As Integer
            Dim command As Global.System.Data.OleDb.OleDbCommand = Me.CommandCollection(14)
            If (IPAddress Is Nothing) Then
                command.Parameters(0).Value = Global.System.DBNull.Value
            Else
                command.Parameters(0).Value = CType(IPAddress,String)
            End If
            If (SerialNumber Is Nothing) Then
                command.Parameters(1).Value = Global.System.DBNull.Value
            Else
                command.Parameters(1).Value = CType(SerialNumber,String)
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
        ''' Writes only the Password column; a Nothing password becomes DBNull and sets the column
        ''' to NULL, which GetPassword then reports as Nothing.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Overridable Function SetPassword(ByVal Password As String, ByVal SerialNumber As String) As Integer
            Dim command As Global.System.Data.OleDb.OleDbCommand = Me.CommandCollection(15)
            If (Password Is Nothing) Then
                command.Parameters(0).Value = Global.System.DBNull.Value
            Else
                command.Parameters(0).Value = CType(Password,String)
            End If
            If (SerialNumber Is Nothing) Then
                command.Parameters(1).Value = Global.System.DBNull.Value
            Else
                command.Parameters(1).Value = CType(SerialNumber,String)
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
        ''' Runs command 16, writing Location and Password for the rows with the given serial number
        ''' in one statement and returning the affected row count. Parameters are filled by index in
        ''' SQL order, Location at 0, Password at 1 and SerialNumber at 2, even though SerialNumber
        ''' is the seventh argument.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Overridable Function SetClockSettings(ByVal Location As String, ByVal InStatus As String, ByVal Password As String, ByVal LongDaylight As String, ByVal ShortDaylight As String, ByVal DaylightSavings As Boolean, ByVal SerialNumber As String, ByVal PayType As String, ByVal OutStatus As String) As Integer
            Dim command As Global.System.Data.OleDb.OleDbCommand = Me.CommandCollection(16)
            If (Location Is Nothing) Then
                command.Parameters(0).Value = Global.System.DBNull.Value
            Else
                command.Parameters(0).Value = CType(Location,String)
            End If
            ' Password, the third argument, goes to index 1 because it is the second placeholder
            ' in the SQL.
            If (Password Is Nothing) Then
                command.Parameters(1).Value = Global.System.DBNull.Value
            Else
                command.Parameters(1).Value = CType(Password,String)
            End If
            ' SerialNumber fills the WHERE placeholder at index 2; Nothing becomes DBNull and
            ' updates no row.
            If (SerialNumber Is Nothing) Then
                command.Parameters(2).Value = Global.System.DBNull.Value
            Else
                command.Parameters(2).Value = CType(SerialNumber,String)
            End If
            Dim previousConnectionState As Global.System.Data.ConnectionState = command.Connection.State
            If ((command.Connection.State And Global.System.Data.ConnectionState.Open)  _
                        <> Global.System.Data.ConnectionState.Open) Then
                command.Connection.Open
            End If
            Dim returnValue As Integer
            Try 
                ' Returns the rows affected: 1 for a single match, 0 when the serial number is
                ' unknown.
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
