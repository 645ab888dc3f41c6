Option Strict Off
Option Explicit On

' Generated-style TableAdapter for the tbl2700 table of tpNetwork.mdb (DataSet alvovexNetwork).
Namespace alvovexNetworkTableAdapters
    
    '''<summary>
    '''Represents the connection and commands used to retrieve and save data.
    '''</summary>
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.ComponentModel.ToolboxItem(true),  _
     Global.System.ComponentModel.DataObjectAttribute(true),  _
     Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
    Partial Public Class tbl2700TableAdapter
        Inherits Global.System.ComponentModel.Component
        
        ''' <summary>
        ''' Built on first read of Adapter rather than in the constructor. It carries the table
        ''' mapping and the insert, update and delete commands that Update runs, and each Fill and
        ''' GetData method reassigns its SelectCommand before use. It is declared WithEvents so that
        ''' a handler in another part of this partial class can attach to its events with a Handles
        ''' clause.
        ''' </summary>
        Private WithEvents _adapter As Global.System.Data.OleDb.OleDbDataAdapter
        
        ''' <summary>
        ''' One connection object is shared by every command this class creates. It is made lazily
        ''' from the settings connection string and stays closed until a data operation opens it.
        ''' </summary>
        Private _connection As Global.System.Data.OleDb.OleDbConnection
        
        ''' <summary>
        ''' Holds the four query commands by position: 0 selects all rows, 1 selects by
        ''' ComputerName, 2 selects by the five number fields, and 3 deletes by ComputerName. The
        ''' methods below reach them by these fixed indices, so reordering the array means changing
        ''' each caller.
        ''' </summary>
        Private _commandCollection() As Global.System.Data.OleDb.OleDbCommand
        
        ''' <summary>
        ''' Backing value for ClearBeforeFill. Only Fill reads it.
        ''' </summary>
        Private _clearBeforeFill As Boolean
        
        ''' <summary>
        ''' The constructor leaves the adapter, connection and commands unbuilt, so creating an
        ''' instance touches no database and reads no settings.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            MyBase.New
            ' Clearing is the default, so a plain Fill call replaces the table's contents instead
            ' of adding to them.
            Me.ClearBeforeFill = true
        End Sub
        
        ''' <summary>
        ''' The lazily built adapter is exposed to subclasses and to code in the same assembly, for
        ''' example to attach event handlers or adjust commands before Update.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Friend ReadOnly Property Adapter() As Global.System.Data.OleDb.OleDbDataAdapter
            Get
                ' The first access runs InitAdapter, which reads Connection, so the connection is
                ' also created here if it does not exist yet.
                If (Me._adapter Is Nothing) Then
                    Me.InitAdapter
                End If
                Return Me._adapter
            End Get
        End Property
        
        ''' <summary>
        ''' The connection used by every command. Reading it creates one from settings if needed,
        ''' and assigning it pushes the new object into every command the class holds.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Connection() As Global.System.Data.OleDb.OleDbConnection
            Get
                ' Lazy creation: no connection object exists until something reads this property
                ' or initializes the adapter or the command list.
                If (Me._connection Is Nothing) Then
                    Me.InitConnection
                End If
                Return Me._connection
            End Get
            Set
                ' The new value is stored first because reading Adapter and CommandCollection
                ' below may build them for the first time, and their initializers read Connection.
                ' Storing first means freshly built commands already get the new value, and the
                ' later assignments simply repeat it.
                Me._connection = value
                ' In this class SelectCommand is only ever assigned from CommandCollection
                ' entries, which the loop below updates, so it is not handled separately here.
                If (Not (Me.Adapter.InsertCommand) Is Nothing) Then
                    Me.Adapter.InsertCommand.Connection = value
                End If
                If (Not (Me.Adapter.DeleteCommand) Is Nothing) Then
                    Me.Adapter.DeleteCommand.Connection = value
                End If
                If (Not (Me.Adapter.UpdateCommand) Is Nothing) Then
                    Me.Adapter.UpdateCommand.Connection = value
                End If
                ' Walks all four entries, since Length is 4 and the indices run from 0 to 3.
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
        ''' Lazily built array of the query commands used by Fill, GetData, the GetDataBy methods
        ''' and DeletePCClock.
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
        ''' When true, Fill empties the passed table before loading. When false, loaded rows are
        ''' added to what the table already holds, and the adapter refreshes an existing row instead
        ''' of adding a duplicate only if the table defines a matching primary key. GetData and the
        ''' GetDataBy methods ignore this setting because they always start from a new table.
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
        ''' Creates the connection without opening it. Fill, GetData and Update let the adapter open
        ''' and close it, and DeletePCClock does the same by hand.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitConnection()
            Me._connection = New Global.System.Data.OleDb.OleDbConnection()
            ' The setting is read when the connection is created. Changing the setting later has
            ' no effect on a connection that already exists unless Connection is reassigned.
            Me._connection.ConnectionString = My.MySettings.Default.tpNetworkConnectionString
        End Sub
        
        ''' <summary>
        ''' Builds the adapter with its column mapping and the three commands that Update uses to
        ''' write rows back: INSERT for added rows, UPDATE for modified rows and DELETE for deleted
        ''' rows.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitAdapter()
            Me._adapter = New Global.System.Data.OleDb.OleDbDataAdapter()
            ' The mapping ties the adapter's default source table name "Table" to the DataSet
            ' table tbl2700, so Fill and Update work on the typed table without any mapping per
            ' call.
            Dim tableMapping As Global.System.Data.Common.DataTableMapping = New Global.System.Data.Common.DataTableMapping()
            tableMapping.SourceTable = "Table"
            tableMapping.DataSetTable = "tbl2700"
            ' Each of the 30 columns maps to a DataSet column of the same name. Renaming a
            ' database column means changing its mapping here, its name in every SQL string and
            ' its parameter source column together.
            tableMapping.ColumnMappings.Add("ComputerName", "ComputerName")
            tableMapping.ColumnMappings.Add("ProductNumber", "ProductNumber")
            tableMapping.ColumnMappings.Add("SerialNumber", "SerialNumber")
            tableMapping.ColumnMappings.Add("DateNumber", "DateNumber")
            tableMapping.ColumnMappings.Add("VersionNumber", "VersionNumber")
            tableMapping.ColumnMappings.Add("ClientNumber", "ClientNumber")
            tableMapping.ColumnMappings.Add("FirstName", "FirstName")
            tableMapping.ColumnMappings.Add("LastName", "LastName")
            tableMapping.ColumnMappings.Add("CompanyName", "CompanyName")
            tableMapping.ColumnMappings.Add("RegisterDate", "RegisterDate")
            tableMapping.ColumnMappings.Add("EnableIDEntry", "EnableIDEntry")
            tableMapping.ColumnMappings.Add("EnableiButtonPresenceOnly", "EnableiButtonPresenceOnly")
            tableMapping.ColumnMappings.Add("EnableInOut", "EnableInOut")
            tableMapping.ColumnMappings.Add("EnableKeypad", "EnableKeypad")
            tableMapping.ColumnMappings.Add("EnableMinimize", "EnableMinimize")
            tableMapping.ColumnMappings.Add("EnablePINEntry", "EnablePINEntry")
            tableMapping.ColumnMappings.Add("EnableOnSiteOffSite", "EnableOnSiteOffSite")
            tableMapping.ColumnMappings.Add("EnableOnStartup", "EnableOnStartup")
            tableMapping.ColumnMappings.Add("HotKey", "HotKey")
            tableMapping.ColumnMappings.Add("EnableBiometrics", "EnableBiometrics")
            tableMapping.ColumnMappings.Add("Password", "Password")
            tableMapping.ColumnMappings.Add("EnableMessaging", "EnableMessaging")
            tableMapping.ColumnMappings.Add("EnablePassword", "EnablePassword")
            tableMapping.ColumnMappings.Add("EnableViewTransactions", "EnableViewTransactions")
            tableMapping.ColumnMappings.Add("EnableHoursDisplay", "EnableHoursDisplay")
            tableMapping.ColumnMappings.Add("EnableLocation", "EnableLocation")
            tableMapping.ColumnMappings.Add("Location", "Location")
            tableMapping.ColumnMappings.Add("ClockName", "ClockName")
            tableMapping.ColumnMappings.Add("SecureTransactions", "SecureTransactions")
            tableMapping.ColumnMappings.Add("Cloud", "Cloud")
            ' This is the adapter's only mapping, so every Fill and Update on this adapter goes
            ' through it.
            Me._adapter.TableMappings.Add(tableMapping)
            ' The delete locates a removed row solely by its ComputerName. A change to any other
            ' column in the database since loading does not stop the delete.
            Me._adapter.DeleteCommand = New Global.System.Data.OleDb.OleDbCommand()
            Me._adapter.DeleteCommand.Connection = Me.Connection
            Me._adapter.DeleteCommand.CommandText = "DELETE FROM tbl2700 WHERE ([ComputerName] = ?)"
            Me._adapter.DeleteCommand.CommandType = Global.System.Data.CommandType.Text
            ' Bound to the Original version of ComputerName, so the row's value as loaded is used,
            ' not any edit made before the row was deleted. If no database row matches, the
            ' adapter treats the zero affected rows as a concurrency failure during Update.
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("Original_ComputerName", Global.System.Data.OleDb.OleDbType.WChar, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "ComputerName", Global.System.Data.DataRowVersion.Original, false, Nothing))
            ' The insert supplies all 30 columns, including ComputerName, so the key value comes
            ' from the row itself and nothing here generates it.
            Me._adapter.InsertCommand = New Global.System.Data.OleDb.OleDbCommand()
            Me._adapter.InsertCommand.Connection = Me.Connection
            ' OLE DB fills unnamed ? placeholders strictly by position, so the 30 parameters below
            ' must be added in exactly the column order listed here. The parameter names serve
            ' only as labels.
            Me._adapter.InsertCommand.CommandText = "INSERT INTO tbl2700 ([ComputerName], [ProductNumber], [SerialNumber], [DateNumber], [VersionNumber], [ClientNumber], [FirstName], [LastName], [CompanyName], [RegisterDate], [EnableIDEntry], [EnableiButtonPresenceOnly], [EnableInOut], [EnableKeypad], [EnableMinimize], [EnablePINEntry], [EnableOnSiteOffSite], [EnableOnStartup], [HotKey], [EnableBiometrics], [Password], [EnableMessaging], [EnablePassword], [EnableViewTransactions], [EnableHoursDisplay], [EnableLocation], [Location], [ClockName], [SecureTransactions], [Cloud]) VALUES (?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?)"
            Me._adapter.InsertCommand.CommandType = Global.System.Data.CommandType.Text
            ' Each insert parameter reads the Current version of its mapped column. A size of 0
            ' lets the provider take the length from the value, and the zero precision and scale
            ' bytes do not affect these types.
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("ComputerName", Global.System.Data.OleDb.OleDbType.WChar, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "ComputerName", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("ProductNumber", Global.System.Data.OleDb.OleDbType.WChar, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "ProductNumber", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("SerialNumber", Global.System.Data.OleDb.OleDbType.WChar, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "SerialNumber", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("DateNumber", Global.System.Data.OleDb.OleDbType.WChar, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "DateNumber", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("VersionNumber", Global.System.Data.OleDb.OleDbType.WChar, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "VersionNumber", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("ClientNumber", Global.System.Data.OleDb.OleDbType.WChar, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "ClientNumber", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("FirstName", Global.System.Data.OleDb.OleDbType.WChar, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "FirstName", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("LastName", Global.System.Data.OleDb.OleDbType.WChar, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "LastName", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("CompanyName", Global.System.Data.OleDb.OleDbType.WChar, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "CompanyName", Global.System.Data.DataRowVersion.Current, false, Nothing))
            ' RegisterDate is the only date column. Text columns use WChar, and the flag columns
            ' use Boolean.
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("RegisterDate", Global.System.Data.OleDb.OleDbType.[Date], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "RegisterDate", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("EnableIDEntry", Global.System.Data.OleDb.OleDbType.[Boolean], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "EnableIDEntry", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("EnableiButtonPresenceOnly", Global.System.Data.OleDb.OleDbType.[Boolean], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "EnableiButtonPresenceOnly", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("EnableInOut", Global.System.Data.OleDb.OleDbType.[Boolean], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "EnableInOut", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("EnableKeypad", Global.System.Data.OleDb.OleDbType.[Boolean], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "EnableKeypad", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("EnableMinimize", Global.System.Data.OleDb.OleDbType.[Boolean], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "EnableMinimize", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("EnablePINEntry", Global.System.Data.OleDb.OleDbType.[Boolean], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "EnablePINEntry", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("EnableOnSiteOffSite", Global.System.Data.OleDb.OleDbType.[Boolean], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "EnableOnSiteOffSite", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("EnableOnStartup", Global.System.Data.OleDb.OleDbType.[Boolean], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "EnableOnStartup", Global.System.Data.DataRowVersion.Current, false, Nothing))
            ' HotKey is sent as a 16-bit SmallInt, so its value must lie between -32768 and 32767.
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("HotKey", Global.System.Data.OleDb.OleDbType.SmallInt, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "HotKey", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("EnableBiometrics", Global.System.Data.OleDb.OleDbType.[Boolean], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "EnableBiometrics", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("Password", Global.System.Data.OleDb.OleDbType.WChar, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "Password", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("EnableMessaging", Global.System.Data.OleDb.OleDbType.[Boolean], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "EnableMessaging", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("EnablePassword", Global.System.Data.OleDb.OleDbType.[Boolean], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "EnablePassword", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("EnableViewTransactions", Global.System.Data.OleDb.OleDbType.[Boolean], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "EnableViewTransactions", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("EnableHoursDisplay", Global.System.Data.OleDb.OleDbType.[Boolean], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "EnableHoursDisplay", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("EnableLocation", Global.System.Data.OleDb.OleDbType.[Boolean], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "EnableLocation", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("Location", Global.System.Data.OleDb.OleDbType.WChar, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "Location", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("ClockName", Global.System.Data.OleDb.OleDbType.WChar, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "ClockName", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("SecureTransactions", Global.System.Data.OleDb.OleDbType.[Boolean], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "SecureTransactions", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("Cloud", Global.System.Data.OleDb.OleDbType.[Boolean], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "Cloud", Global.System.Data.DataRowVersion.Current, false, Nothing))
            ' Like the delete, the update matches rows by the key alone.
            Me._adapter.UpdateCommand = New Global.System.Data.OleDb.OleDbCommand()
            Me._adapter.UpdateCommand.Connection = Me.Connection
            ' There are 31 placeholders: 30 in the SET list, then the key in the WHERE clause.
            ' Because ComputerName itself is in the SET list, a row whose key was edited is still
            ' found by its old key and receives the new one.
            Me._adapter.UpdateCommand.CommandText = "UPDATE tbl2700 SET [ComputerName] = ?, [ProductNumber] = ?, [SerialNumber] = ?, [DateNumber] = ?, [VersionNumber] = ?, [ClientNumber] = ?, [FirstName] = ?, [LastName] = ?, [CompanyName] = ?, [RegisterDate] = ?, [EnableIDEntry] = ?, [EnableiButtonPresenceOnly] = ?, [EnableInOut] = ?, [EnableKeypad] = ?, [EnableMinimize] = ?, [EnablePINEntry] = ?, [EnableOnSiteOffSite] = ?, [EnableOnStartup] = ?, [HotKey] = ?, [EnableBiometrics] = ?, [Password] = ?, [EnableMessaging] = ?, [EnablePassword] = ?, [EnableViewTransactions] = ?, [EnableHoursDisplay] = ?, [EnableLocation] = ?, [Location] = ?, [ClockName] = ?, [SecureTransactions] = ?, [Cloud] = ? WHERE ([ComputerName] = ?)"
            Me._adapter.UpdateCommand.CommandType = Global.System.Data.CommandType.Text
            ' The first 30 parameters carry Current values in SET order, and their order must
            ' track the SET list exactly.
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("ComputerName", Global.System.Data.OleDb.OleDbType.WChar, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "ComputerName", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("ProductNumber", Global.System.Data.OleDb.OleDbType.WChar, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "ProductNumber", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("SerialNumber", Global.System.Data.OleDb.OleDbType.WChar, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "SerialNumber", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("DateNumber", Global.System.Data.OleDb.OleDbType.WChar, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "DateNumber", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("VersionNumber", Global.System.Data.OleDb.OleDbType.WChar, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "VersionNumber", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("ClientNumber", Global.System.Data.OleDb.OleDbType.WChar, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "ClientNumber", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("FirstName", Global.System.Data.OleDb.OleDbType.WChar, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "FirstName", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("LastName", Global.System.Data.OleDb.OleDbType.WChar, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "LastName", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("CompanyName", Global.System.Data.OleDb.OleDbType.WChar, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "CompanyName", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("RegisterDate", Global.System.Data.OleDb.OleDbType.[Date], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "RegisterDate", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("EnableIDEntry", Global.System.Data.OleDb.OleDbType.[Boolean], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "EnableIDEntry", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("EnableiButtonPresenceOnly", Global.System.Data.OleDb.OleDbType.[Boolean], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "EnableiButtonPresenceOnly", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("EnableInOut", Global.System.Data.OleDb.OleDbType.[Boolean], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "EnableInOut", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("EnableKeypad", Global.System.Data.OleDb.OleDbType.[Boolean], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "EnableKeypad", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("EnableMinimize", Global.System.Data.OleDb.OleDbType.[Boolean], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "EnableMinimize", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("EnablePINEntry", Global.System.Data.OleDb.OleDbType.[Boolean], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "EnablePINEntry", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("EnableOnSiteOffSite", Global.System.Data.OleDb.OleDbType.[Boolean], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "EnableOnSiteOffSite", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("EnableOnStartup", Global.System.Data.OleDb.OleDbType.[Boolean], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "EnableOnStartup", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("HotKey", Global.System.Data.OleDb.OleDbType.SmallInt, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "HotKey", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("EnableBiometrics", Global.System.Data.OleDb.OleDbType.[Boolean], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "EnableBiometrics", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("Password", Global.System.Data.OleDb.OleDbType.WChar, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "Password", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("EnableMessaging", Global.System.Data.OleDb.OleDbType.[Boolean], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "EnableMessaging", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("EnablePassword", Global.System.Data.OleDb.OleDbType.[Boolean], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "EnablePassword", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("EnableViewTransactions", Global.System.Data.OleDb.OleDbType.[Boolean], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "EnableViewTransactions", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("EnableHoursDisplay", Global.System.Data.OleDb.OleDbType.[Boolean], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "EnableHoursDisplay", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("EnableLocation", Global.System.Data.OleDb.OleDbType.[Boolean], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "EnableLocation", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("Location", Global.System.Data.OleDb.OleDbType.WChar, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "Location", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("ClockName", Global.System.Data.OleDb.OleDbType.WChar, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "ClockName", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("SecureTransactions", Global.System.Data.OleDb.OleDbType.[Boolean], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "SecureTransactions", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("Cloud", Global.System.Data.OleDb.OleDbType.[Boolean], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "Cloud", Global.System.Data.DataRowVersion.Current, false, Nothing))
            ' The 31st parameter fills the WHERE placeholder with the key as it was when loaded.
            ' Example: a row loaded with ComputerName "PC1" and edited to "PC2" runs SET
            ' [ComputerName] = 'PC2' … WHERE [ComputerName] = 'PC1'. If no row has "PC1" any more,
            ' zero rows are affected and Update raises a concurrency error.
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("Original_ComputerName", Global.System.Data.OleDb.OleDbType.WChar, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "ComputerName", Global.System.Data.DataRowVersion.Original, false, Nothing))
        End Sub
        
        ''' <summary>
        ''' Builds the four query commands once. Each command keeps its parameter objects, so later
        ''' calls only change parameter values.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitCommandCollection()
            ' New OleDbCommand(3) {} declares the upper bound, not the length, so the array holds
            ' four commands at indices 0 to 3.
            Me._commandCollection = New Global.System.Data.OleDb.OleDbCommand(3) {}
            ' Each command receives the shared connection here. A later assignment to Connection
            ' reaches these commands through the setter's loop.
            Me._commandCollection(0) = New Global.System.Data.OleDb.OleDbCommand()
            Me._commandCollection(0).Connection = Me.Connection
            ' Unfiltered select of every column, used by Fill and GetData. Its column list must
            ' stay in line with the table mapping and the typed table.
            Me._commandCollection(0).CommandText = "SELECT [ComputerName], [ProductNumber], [SerialNumber], [DateNumber], [VersionNumber], [ClientNumber], [FirstName], [LastName], [CompanyName], [RegisterDate], [EnableIDEntry], [EnableiButtonPresenceOnly], [EnableInOut], [EnableKeypad], [EnableMinimize], [EnablePINEntry], [EnableOnSiteOffSite], [EnableOnStartup], [HotKey], [EnableBiometrics], [Password], [EnableMessaging], [EnablePassword], [EnableViewTransactions], [EnableHoursDisplay], [EnableLocation], [Location], [ClockName], [SecureTransactions], [Cloud] FROM tbl2700"
            Me._commandCollection(0).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(1) = New Global.System.Data.OleDb.OleDbCommand()
            Me._commandCollection(1).Connection = Me.Connection
            ' The same column list, filtered by ComputerName. Passing Nothing to
            ' GetDataByComputerName sends NULL, and a comparison with NULL is never true in SQL,
            ' so the result is empty rather than every row.
            Me._commandCollection(1).CommandText = "SELECT [ComputerName], [ProductNumber], [SerialNumber], [DateNumber], [VersionNumber], [ClientNumber], [FirstName], [LastName], [CompanyName], [RegisterDate], [EnableIDEntry], [EnableiButtonPresenceOnly], [EnableInOut], [EnableKeypad], [EnableMinimize], [EnablePINEntry], [EnableOnSiteOffSite], [EnableOnStartup], [HotKey], [EnableBiometrics], [Password], [EnableMessaging], [EnablePassword], [EnableViewTransactions], [EnableHoursDisplay], [EnableLocation], [Location], [ClockName], [SecureTransactions], [Cloud] FROM tbl2700 WHERE (ComputerName = ?)"
            Me._commandCollection(1).CommandType = Global.System.Data.CommandType.Text
            ' GetDataByComputerName sets this parameter's value on each call. The command object
            ' is reused, so a value stays in place until the next call overwrites it.
            Me._commandCollection(1).Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("ComputerName", Global.System.Data.OleDb.OleDbType.WChar, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "ComputerName", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._commandCollection(2) = New Global.System.Data.OleDb.OleDbCommand()
            Me._commandCollection(2).Connection = Me.Connection
            ' The five conditions are joined by AND, so a row is returned only when all five
            ' fields match exactly.
            Me._commandCollection(2).CommandText = "SELECT [ComputerName], [ProductNumber], [SerialNumber], [DateNumber], [VersionNumber], [ClientNumber], [FirstName], [LastName], [CompanyName], [RegisterDate], [EnableIDEntry], [EnableiButtonPresenceOnly], [EnableInOut], [EnableKeypad], [EnableMinimize], [EnablePINEntry], [EnableOnSiteOffSite], [EnableOnStartup], [HotKey], [EnableBiometrics], [Password], [EnableMessaging], [EnablePassword], [EnableViewTransactions], [EnableHoursDisplay], [EnableLocation], [Location], [ClockName], [SecureTransactions], [Cloud] FROM tbl2700 WHERE (ProductNumber = ?) AND (SerialNumber = ?) AND (DateNumber = ?) AND (VersionNumber = ?) AND (ClientNumber = ?)"
            Me._commandCollection(2).CommandType = Global.System.Data.CommandType.Text
            ' These are added in the same order as the five ? placeholders. GetDataByPCSN fills
            ' them by index 0 to 4, so this order also ties the method's argument list to this
            ' SQL.
            Me._commandCollection(2).Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("ProductNumber", Global.System.Data.OleDb.OleDbType.WChar, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "ProductNumber", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._commandCollection(2).Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("SerialNumber", Global.System.Data.OleDb.OleDbType.WChar, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "SerialNumber", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._commandCollection(2).Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("DateNumber", Global.System.Data.OleDb.OleDbType.WChar, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "DateNumber", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._commandCollection(2).Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("VersionNumber", Global.System.Data.OleDb.OleDbType.WChar, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "VersionNumber", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._commandCollection(2).Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("ClientNumber", Global.System.Data.OleDb.OleDbType.WChar, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "ClientNumber", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._commandCollection(3) = New Global.System.Data.OleDb.OleDbCommand()
            Me._commandCollection(3).Connection = Me.Connection
            ' DeletePCClock runs this delete directly. Unlike the adapter's DeleteCommand, it
            ' takes its key from the caller rather than from a DataRow and changes no table held
            ' in memory.
            Me._commandCollection(3).CommandText = "DELETE FROM tbl2700 WHERE (ComputerName = ?)"
            Me._commandCollection(3).CommandType = Global.System.Data.CommandType.Text
            ' This parameter uses the Current version, but its value is always set explicitly by
            ' DeletePCClock, never read from a row.
            Me._commandCollection(3).Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("ComputerName", Global.System.Data.OleDb.OleDbType.WChar, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "ComputerName", Global.System.Data.DataRowVersion.Current, false, Nothing))
        End Sub
        
        ''' <summary>
        ''' Loads every row of tbl2700 into the given table and returns the number of rows the
        ''' adapter added or refreshed.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Overridable Function Fill(ByVal dataTable As alvovexNetwork.tbl2700DataTable) As Integer
            Dim command As Global.System.Data.OleDb.OleDbCommand = Me.CommandCollection(0)
            ' All read methods share the adapter, so the select command must be reassigned each
            ' time. It stays set to command 0 after this call.
            Me.Adapter.SelectCommand = command
            ' Clearing happens before the query runs. If the load then fails, for example because
            ' the database cannot be opened, the table is left empty rather than holding its old
            ' rows.
            If (Me.ClearBeforeFill = true) Then
                dataTable.Clear
            End If
            ' The adapter opens the connection if it is closed and closes it again afterwards. A
            ' connection the caller already opened is left open.
            Dim returnValue As Integer = Me.Adapter.Fill(dataTable)
            Return returnValue
        End Function
        
        ''' <summary>
        ''' Runs the same unfiltered query as Fill but returns a new table, so ClearBeforeFill does
        ''' not apply and the row count is not returned.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Overridable Function GetData() As alvovexNetwork.tbl2700DataTable
            Dim command As Global.System.Data.OleDb.OleDbCommand = Me.CommandCollection(0)
            Me.Adapter.SelectCommand = command
            Dim dataTable As alvovexNetwork.tbl2700DataTable = New alvovexNetwork.tbl2700DataTable()
            ' The count from Fill is dropped. A caller can read the number of rows from the
            ' returned table.
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function
        
        ''' <summary>
        ''' Returns a new table holding the rows whose ComputerName equals the argument, or an empty
        ''' table when none match.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Overridable Function GetDataByComputerName(ByVal ComputerName As String) As alvovexNetwork.tbl2700DataTable
            ' Command 1 becomes the adapter's select command and remains so after the call.
            Dim command As Global.System.Data.OleDb.OleDbCommand = Me.CommandCollection(1)
            Me.Adapter.SelectCommand = command
            ' Nothing is sent as DBNull, a database NULL. The WHERE clause then compares with NULL
            ' and matches no row, including rows whose ComputerName is itself NULL.
            If (ComputerName Is Nothing) Then
                command.Parameters(0).Value = Global.System.DBNull.Value
            Else
                command.Parameters(0).Value = CType(ComputerName,String)
            End If
            ' A fresh table is used, so earlier results held by the caller are untouched.
            Dim dataTable As alvovexNetwork.tbl2700DataTable = New alvovexNetwork.tbl2700DataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function
        
        ''' <summary>
        ''' Looks up rows by the five text fields ProductNumber, SerialNumber, DateNumber,
        ''' VersionNumber and ClientNumber taken together.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Overridable Function GetDataByPCSN(ByVal ProductNumber As String, ByVal SerialNumber As String, ByVal DateNumber As String, ByVal VersionNumber As String, ByVal ClientNumber As String) As alvovexNetwork.tbl2700DataTable
            Dim command As Global.System.Data.OleDb.OleDbCommand = Me.CommandCollection(2)
            Me.Adapter.SelectCommand = command
            ' Each argument is handled the same way: Nothing becomes DBNull. Because all five
            ' conditions are joined by AND, one Nothing argument empties the whole result.
            ' Example: ("A", "B", "C", "D", Nothing) returns no rows even if a row matches the
            ' first four values.
            If (ProductNumber Is Nothing) Then
                command.Parameters(0).Value = Global.System.DBNull.Value
            Else
                command.Parameters(0).Value = CType(ProductNumber,String)
            End If
            If (SerialNumber Is Nothing) Then
                command.Parameters(1).Value = Global.System.DBNull.Value
            Else
                command.Parameters(1).Value = CType(SerialNumber,String)
            End If
            If (DateNumber Is Nothing) Then
                command.Parameters(2).Value = Global.System.DBNull.Value
            Else
                command.Parameters(2).Value = CType(DateNumber,String)
            End If
            If (VersionNumber Is Nothing) Then
                command.Parameters(3).Value = Global.System.DBNull.Value
            Else
                command.Parameters(3).Value = CType(VersionNumber,String)
            End If
            If (ClientNumber Is Nothing) Then
                command.Parameters(4).Value = Global.System.DBNull.Value
            Else
                command.Parameters(4).Value = CType(ClientNumber,String)
            End If
            ' The returned table may hold zero, one or several rows, because nothing here requires
            ' the five-field combination to be unique.
            Dim dataTable As alvovexNetwork.tbl2700DataTable = New alvovexNetwork.tbl2700DataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function
        
        ''' <summary>
        ''' Deletes the database rows whose ComputerName equals the argument and returns how many
        ''' were removed. It works on the database directly, so a tbl2700DataTable that is already
        ''' loaded still shows those rows until it is filled again.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Overridable Function DeletePCClock(ByVal ComputerName As String) As Integer
            ' Command 3 is executed on its own with ExecuteNonQuery. The adapter and its
            ' SelectCommand play no part here.
            Dim command As Global.System.Data.OleDb.OleDbCommand = Me.CommandCollection(3)
            ' Nothing becomes DBNull, so the delete matches no row and the method returns 0.
            If (ComputerName Is Nothing) Then
                command.Parameters(0).Value = Global.System.DBNull.Value
            Else
                command.Parameters(0).Value = CType(ComputerName,String)
            End If
            ' The state is remembered so that the Finally block can leave the connection as the
            ' caller had it.
            Dim previousConnectionState As Global.System.Data.ConnectionState = command.Connection.State
            ' State is a flags value, so the Open bit is tested with And rather than by plain
            ' equality.
            If ((command.Connection.State And Global.System.Data.ConnectionState.Open)  _
                        <> Global.System.Data.ConnectionState.Open) Then
                ' The connection is opened here only if it is not already open. An open connection
                ' supplied by the caller is reused as it is.
                command.Connection.Open
            End If
            Dim returnValue As Integer
            ' Try/Finally closes the connection even when the delete throws, and the exception
            ' still reaches the caller.
            Try 
                returnValue = command.ExecuteNonQuery
            Finally
                ' Closes only a connection that this method opened. A connection that was open
                ' before the call stays open.
                If (previousConnectionState = Global.System.Data.ConnectionState.Closed) Then
                    command.Connection.Close
                End If
            End Try
            ' The number of rows affected: 0 when no row has that ComputerName, or more than 1 if
            ' several rows share it.
            Return returnValue
        End Function
        
        ''' <summary>
        ''' Writes every pending change in the table back to the database, choosing INSERT, UPDATE
        ''' or DELETE for each row from its row state, and returns the number of rows written.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Overridable Function Update(ByVal dataTable As alvovexNetwork.tbl2700DataTable) As Integer
            ' Rows without pending changes are skipped, and the adapter opens and closes the
            ' connection as it does in Fill. The changes of each row are accepted as soon as that
            ' row is written. A failure part way through therefore leaves earlier rows written and
            ' accepted, while later rows are still pending.
            Return Me.Adapter.Update(dataTable)
        End Function
    End Class
End Namespace
