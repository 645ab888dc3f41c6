Option Strict Off
Option Explicit On

' Generated-style TableAdapter for the tblHolidays table of tpData.mdb (DataSet alvovexData).
Namespace alvovexDataTableAdapters
    
    '''<summary>
    '''Represents the connection and commands used to retrieve and save data.
    '''</summary>
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.ComponentModel.ToolboxItem(true),  _
     Global.System.ComponentModel.DataObjectAttribute(true),  _
     Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
    Partial Public Class tblHolidaysTableAdapter
        Inherits Global.System.ComponentModel.Component
        
        ''' <summary>
        ''' Built lazily by Adapter. GetDataByIdx and FillWithIdxAndName each install their own
        ''' SelectCommand on it, so the select command left behind is the one used last.
        ''' </summary>
        Private WithEvents _adapter As Global.System.Data.OleDb.OleDbDataAdapter
        
        ''' <summary>
        ''' Shared by both query commands. It is created from the stored connection string on the
        ''' first read of Connection, or replaced by the setter.
        ''' </summary>
        Private _connection As Global.System.Data.OleDb.OleDbConnection
        
        ''' <summary>
        ''' Two query commands at fixed positions: slot 0 serves GetDataByIdx and slot 1 serves
        ''' FillWithIdxAndName, so those indexes and InitCommandCollection must stay in step.
        ''' </summary>
        Private _commandCollection() As Global.System.Data.OleDb.OleDbCommand
        
        ''' <summary>
        ''' Consulted only by FillWithIdxAndName. GetDataByIdx always returns a new table, so this
        ''' flag has no effect there.
        ''' </summary>
        Private _clearBeforeFill As Boolean
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            MyBase.New
            ' Defaults to clearing, so repeated fills of one table replace its rows rather than
            ' accumulate them.
            Me.ClearBeforeFill = true
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Friend ReadOnly Property Adapter() As Global.System.Data.OleDb.OleDbDataAdapter
            Get
                ' Created on first access together with its table mapping.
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
                ' Creates a closed connection; the adapter's Fill opens and closes it as needed.
                If (Me._connection Is Nothing) Then
                    Me.InitConnection
                End If
                Return Me._connection
            End Get
            Set
                ' Stores the connection and propagates it to any assigned insert, delete and
                ' update command and to both query commands. Reading CommandCollection may build
                ' the commands now; InitCommandCollection reads Connection, which already returns
                ' the new value.
                Me._connection = value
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
                ' Null slots are skipped; each filled slot receives the new connection.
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
                ' Both query commands are created together on first access.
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
            ' The connection string comes from the application settings; nothing is opened here.
            Me._connection = New Global.System.Data.OleDb.OleDbConnection()
            Me._connection.ConnectionString = My.MySettings.Default.tpDataConnectionString
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitAdapter()
            Me._adapter = New Global.System.Data.OleDb.OleDbDataAdapter()
            ' Maps the adapter's default result-set name "Table" onto the tblHolidays table. The
            ' 46 same-named column mappings match the 46 columns that query 0 selects: index,
            ' name, ScheduleHours, Birthday, Date1 to Date20, Date1Hours to Date20Hours,
            ' BirthdayHours and SortPriority.
            Dim tableMapping As Global.System.Data.Common.DataTableMapping = New Global.System.Data.Common.DataTableMapping()
            tableMapping.SourceTable = "Table"
            tableMapping.DataSetTable = "tblHolidays"
            tableMapping.ColumnMappings.Add("idxHoliday", "idxHoliday")
            tableMapping.ColumnMappings.Add("NameHoliday", "NameHoliday")
            tableMapping.ColumnMappings.Add("ScheduleHours", "ScheduleHours")
            tableMapping.ColumnMappings.Add("Birthday", "Birthday")
            tableMapping.ColumnMappings.Add("Date1", "Date1")
            tableMapping.ColumnMappings.Add("Date2", "Date2")
            tableMapping.ColumnMappings.Add("Date3", "Date3")
            tableMapping.ColumnMappings.Add("Date4", "Date4")
            tableMapping.ColumnMappings.Add("Date5", "Date5")
            tableMapping.ColumnMappings.Add("Date6", "Date6")
            tableMapping.ColumnMappings.Add("Date7", "Date7")
            tableMapping.ColumnMappings.Add("Date8", "Date8")
            tableMapping.ColumnMappings.Add("Date9", "Date9")
            tableMapping.ColumnMappings.Add("Date10", "Date10")
            tableMapping.ColumnMappings.Add("Date11", "Date11")
            tableMapping.ColumnMappings.Add("Date12", "Date12")
            tableMapping.ColumnMappings.Add("Date13", "Date13")
            tableMapping.ColumnMappings.Add("Date14", "Date14")
            tableMapping.ColumnMappings.Add("Date15", "Date15")
            tableMapping.ColumnMappings.Add("Date16", "Date16")
            tableMapping.ColumnMappings.Add("Date17", "Date17")
            tableMapping.ColumnMappings.Add("Date18", "Date18")
            tableMapping.ColumnMappings.Add("Date19", "Date19")
            tableMapping.ColumnMappings.Add("Date20", "Date20")
            tableMapping.ColumnMappings.Add("Date1Hours", "Date1Hours")
            tableMapping.ColumnMappings.Add("Date2Hours", "Date2Hours")
            tableMapping.ColumnMappings.Add("Date3Hours", "Date3Hours")
            tableMapping.ColumnMappings.Add("Date4Hours", "Date4Hours")
            tableMapping.ColumnMappings.Add("Date5Hours", "Date5Hours")
            tableMapping.ColumnMappings.Add("Date6Hours", "Date6Hours")
            tableMapping.ColumnMappings.Add("Date7Hours", "Date7Hours")
            tableMapping.ColumnMappings.Add("Date8Hours", "Date8Hours")
            tableMapping.ColumnMappings.Add("Date9Hours", "Date9Hours")
            tableMapping.ColumnMappings.Add("Date10Hours", "Date10Hours")
            tableMapping.ColumnMappings.Add("Date11Hours", "Date11Hours")
            tableMapping.ColumnMappings.Add("Date12Hours", "Date12Hours")
            tableMapping.ColumnMappings.Add("Date13Hours", "Date13Hours")
            tableMapping.ColumnMappings.Add("Date14Hours", "Date14Hours")
            tableMapping.ColumnMappings.Add("Date15Hours", "Date15Hours")
            tableMapping.ColumnMappings.Add("Date16Hours", "Date16Hours")
            tableMapping.ColumnMappings.Add("Date17Hours", "Date17Hours")
            tableMapping.ColumnMappings.Add("Date18Hours", "Date18Hours")
            tableMapping.ColumnMappings.Add("Date19Hours", "Date19Hours")
            tableMapping.ColumnMappings.Add("Date20Hours", "Date20Hours")
            tableMapping.ColumnMappings.Add("BirthdayHours", "BirthdayHours")
            tableMapping.ColumnMappings.Add("SortPriority", "SortPriority")
            Me._adapter.TableMappings.Add(tableMapping)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitCommandCollection()
            ' An upper bound of 1 gives two slots, 0 and 1.
            Me._commandCollection = New Global.System.Data.OleDb.OleDbCommand(1) {}
            Me._commandCollection(0) = New Global.System.Data.OleDb.OleDbCommand()
            Me._commandCollection(0).Connection = Me.Connection
            ' OleDb binds "?" placeholders by position, not by name, so the single parameter added
            ' below fills the only placeholder in the WHERE clause.
            Me._commandCollection(0).CommandText = "SELECT [idxHoliday], [NameHoliday], [ScheduleHours], [Birthday], [Date1], [Date2], [Date3], [Date4], [Date5], [Date6], [Date7], [Date8], [Date9], [Date10], [Date11], [Date12], [Date13], [Date14], [Date15], [Date16], [Date17], [Date18], [Date19], [Date20], [Date1Hours], [Date2Hours], [Date3Hours], [Date4Hours], [Date5Hours], [Date6Hours], [Date7Hours], [Date8Hours], [Date9Hours], [Date10Hours], [Date11Hours], [Date12Hours], [Date13Hours], [Date14Hours], [Date15Hours], [Date16Hours], [Date17Hours], [Date18Hours], [Date19Hours], [Date20Hours], [BirthdayHours], [SortPriority] FROM tblHolidays WHERE (idxHoliday = ?)"
            Me._commandCollection(0).CommandType = Global.System.Data.CommandType.Text
            ' The key is passed as a Double input parameter. Size, precision and scale of 0 leave
            ' the width to the fixed-size type.
            Me._commandCollection(0).Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("idxHoliday", Global.System.Data.OleDb.OleDbType.[Double], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "idxHoliday", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._commandCollection(1) = New Global.System.Data.OleDb.OleDbCommand()
            Me._commandCollection(1).Connection = Me.Connection
            ' Only the key and name columns are read, with no filter or ordering. In the rows this
            ' query loads, the other mapped columns get no values from the database.
            Me._commandCollection(1).CommandText = "SELECT idxHoliday, NameHoliday FROM tblHolidays"
            Me._commandCollection(1).CommandType = Global.System.Data.CommandType.Text
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Overridable Function GetDataByIdx(ByVal idxHoliday As Double) As alvovexData.tblHolidaysDataTable
            ' Slot 0 becomes the adapter's select command, replacing whatever FillWithIdxAndName
            ' may have left there.
            Dim command As Global.System.Data.OleDb.OleDbCommand = Me.CommandCollection(0)
            Me.Adapter.SelectCommand = command
            ' The value stays on the shared command after the call and is overwritten by the next
            ' one. For example, GetDataByIdx(7) sends 7.0 and returns the rows whose idxHoliday
            ' equals 7, or an empty table if there are none.
            command.Parameters(0).Value = CType(idxHoliday,Double)
            ' A fresh table is filled each time, so this method never clears tables the caller
            ' already holds.
            Dim dataTable As alvovexData.tblHolidaysDataTable = New alvovexData.tblHolidaysDataTable()
            ' The row count returned by Fill is discarded; callers read it from the returned
            ' table's Rows.Count.
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Overridable Function FillWithIdxAndName(ByVal dataTable As alvovexData.tblHolidaysDataTable) As Integer
            ' Uses slot 1, the two-column query, and makes it the adapter's select command.
            Dim command As Global.System.Data.OleDb.OleDbCommand = Me.CommandCollection(1)
            Me.Adapter.SelectCommand = command
            If (Me.ClearBeforeFill = true) Then
                ' Clear drops the existing rows but keeps the table's columns.
                dataTable.Clear
            End If
            ' Fill opens a closed connection, closes it afterwards, and returns the number of rows
            ' added or refreshed. With ClearBeforeFill off, the rows are loaded into the table
            ' alongside what it already holds.
            Dim returnValue As Integer = Me.Adapter.Fill(dataTable)
            Return returnValue
        End Function
    End Class
End Namespace
