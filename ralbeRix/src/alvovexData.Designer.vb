Option Strict Off
Option Explicit On

' Typed DataSet for tpData.mdb (time data: profiles, transactions, company, shifts, totals ...), in the
' generated style, with the tables and columns that the programs read and write. The columns are
' read by name (row.Item("...")), so the tables and rows hold no typed column members.
<Global.System.Serializable(),  _
 Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
 Global.System.ComponentModel.ToolboxItem(true),  _
 Global.System.Xml.Serialization.XmlRootAttribute("alvovexData")>  _
Partial Public Class alvovexData
    Inherits Global.System.Data.DataSet
    
    Private tabletblAccessUsers As tblAccessUsersDataTable
    
    Private tabletblCompany As tblCompanyDataTable
    
    Private tabletblDayParts As tblDayPartsDataTable
    
    Private tabletblDepartment As tblDepartmentDataTable
    
    Private tabletblHolidays As tblHolidaysDataTable
    
    Private tabletblLocation As tblLocationDataTable
    
    Private tabletblOvertime As tblOvertimeDataTable
    
    Private tabletblPayType As tblPayTypeDataTable
    
    Private tabletblPerson As tblPersonDataTable
    
    Private tabletblProfile As tblProfileDataTable
    
    Private tabletblShift As tblShiftDataTable
    
    Private tabletblSystem As tblSystemDataTable
    
    Private tabletblTotals As tblTotalsDataTable
    
    Private tabletblTransactions As tblTransactionsDataTable
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Sub New()
        MyBase.New
        Me.BeginInit
        Me.InitClass
        Me.EndInit
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public ReadOnly Property tblAccessUsers() As tblAccessUsersDataTable
        Get
            Return Me.tabletblAccessUsers
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public ReadOnly Property tblCompany() As tblCompanyDataTable
        Get
            Return Me.tabletblCompany
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public ReadOnly Property tblDayParts() As tblDayPartsDataTable
        Get
            Return Me.tabletblDayParts
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public ReadOnly Property tblDepartment() As tblDepartmentDataTable
        Get
            Return Me.tabletblDepartment
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public ReadOnly Property tblHolidays() As tblHolidaysDataTable
        Get
            Return Me.tabletblHolidays
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public ReadOnly Property tblLocation() As tblLocationDataTable
        Get
            Return Me.tabletblLocation
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public ReadOnly Property tblOvertime() As tblOvertimeDataTable
        Get
            Return Me.tabletblOvertime
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public ReadOnly Property tblPayType() As tblPayTypeDataTable
        Get
            Return Me.tabletblPayType
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public ReadOnly Property tblPerson() As tblPersonDataTable
        Get
            Return Me.tabletblPerson
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public ReadOnly Property tblProfile() As tblProfileDataTable
        Get
            Return Me.tabletblProfile
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public ReadOnly Property tblShift() As tblShiftDataTable
        Get
            Return Me.tabletblShift
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public ReadOnly Property tblSystem() As tblSystemDataTable
        Get
            Return Me.tabletblSystem
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public ReadOnly Property tblTotals() As tblTotalsDataTable
        Get
            Return Me.tabletblTotals
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public ReadOnly Property tblTransactions() As tblTransactionsDataTable
        Get
            Return Me.tabletblTransactions
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Sub InitClass()
        Me.DataSetName = "alvovexData"
        Me.Prefix = ""
        Me.Namespace = "http://tempuri.org/alvovexData.xsd"
        Me.EnforceConstraints = true
        Me.tabletblAccessUsers = New tblAccessUsersDataTable()
        MyBase.Tables.Add(Me.tabletblAccessUsers)
        Me.tabletblCompany = New tblCompanyDataTable()
        MyBase.Tables.Add(Me.tabletblCompany)
        Me.tabletblDayParts = New tblDayPartsDataTable()
        MyBase.Tables.Add(Me.tabletblDayParts)
        Me.tabletblDepartment = New tblDepartmentDataTable()
        MyBase.Tables.Add(Me.tabletblDepartment)
        Me.tabletblHolidays = New tblHolidaysDataTable()
        MyBase.Tables.Add(Me.tabletblHolidays)
        Me.tabletblLocation = New tblLocationDataTable()
        MyBase.Tables.Add(Me.tabletblLocation)
        Me.tabletblOvertime = New tblOvertimeDataTable()
        MyBase.Tables.Add(Me.tabletblOvertime)
        Me.tabletblPayType = New tblPayTypeDataTable()
        MyBase.Tables.Add(Me.tabletblPayType)
        Me.tabletblPerson = New tblPersonDataTable()
        MyBase.Tables.Add(Me.tabletblPerson)
        Me.tabletblProfile = New tblProfileDataTable()
        MyBase.Tables.Add(Me.tabletblProfile)
        Me.tabletblShift = New tblShiftDataTable()
        MyBase.Tables.Add(Me.tabletblShift)
        Me.tabletblSystem = New tblSystemDataTable()
        MyBase.Tables.Add(Me.tabletblSystem)
        Me.tabletblTotals = New tblTotalsDataTable()
        MyBase.Tables.Add(Me.tabletblTotals)
        Me.tabletblTransactions = New tblTransactionsDataTable()
        MyBase.Tables.Add(Me.tabletblTransactions)
    End Sub
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable()>  _
    Partial Public Class tblAccessUsersDataTable
        Inherits Global.System.Data.TypedTableBase(Of tblAccessUsersRow)
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "tblAccessUsers"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New tblAccessUsersDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitClass()
            MyBase.Columns.Add("idxAccessUser", GetType(Double))
            MyBase.Columns.Add("NameUser", GetType(String))
            MyBase.Columns.Add("Password", GetType(String))
            MyBase.Columns.Add("Admin", GetType(Boolean))
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {MyBase.Columns("idxAccessUser")}, true))
            MyBase.Columns("idxAccessUser").AllowDBNull = false
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New tblAccessUsersRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(tblAccessUsersRow)
        End Function
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class tblAccessUsersRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
        End Sub
    End Class
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable()>  _
    Partial Public Class tblCompanyDataTable
        Inherits Global.System.Data.TypedTableBase(Of tblCompanyRow)
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "tblCompany"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New tblCompanyDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitClass()
            MyBase.Columns.Add("idxCompany", GetType(Double))
            MyBase.Columns.Add("NameCompany", GetType(String))
            MyBase.Columns.Add("PayCycle", GetType(String))
            MyBase.Columns.Add("WeekDefinition", GetType(Integer))
            MyBase.Columns.Add("DayFirst", GetType(Integer))
            MyBase.Columns.Add("DayLast", GetType(Integer))
            MyBase.Columns.Add("TimePeriod", GetType(Date))
            MyBase.Columns.Add("RoundingType", GetType(Integer))
            MyBase.Columns.Add("RoundingMinutes", GetType(Integer))
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {MyBase.Columns("idxCompany")}, true))
            MyBase.Columns("idxCompany").AllowDBNull = false
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New tblCompanyRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(tblCompanyRow)
        End Function
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class tblCompanyRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
        End Sub
    End Class
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable()>  _
    Partial Public Class tblDayPartsDataTable
        Inherits Global.System.Data.TypedTableBase(Of tblDayPartsRow)
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "tblDayParts"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New tblDayPartsDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitClass()
            MyBase.Columns.Add("idxDayPart", GetType(Double))
            MyBase.Columns.Add("NameDayPart", GetType(String))
            MyBase.Columns.Add("EnableDayPart", GetType(Boolean))
            MyBase.Columns.Add("Enable1Mon", GetType(Boolean))
            MyBase.Columns.Add("Start1Mon", GetType(Date))
            MyBase.Columns.Add("End1Mon", GetType(Date))
            MyBase.Columns.Add("Enable2Mon", GetType(Boolean))
            MyBase.Columns.Add("Start2Mon", GetType(Date))
            MyBase.Columns.Add("End2Mon", GetType(Date))
            MyBase.Columns.Add("Enable1Tue", GetType(Boolean))
            MyBase.Columns.Add("Start1Tue", GetType(Date))
            MyBase.Columns.Add("End1Tue", GetType(Date))
            MyBase.Columns.Add("Enable2Tue", GetType(Boolean))
            MyBase.Columns.Add("Start2Tue", GetType(Date))
            MyBase.Columns.Add("End2Tue", GetType(Date))
            MyBase.Columns.Add("Enable1Wed", GetType(Boolean))
            MyBase.Columns.Add("Start1Wed", GetType(Date))
            MyBase.Columns.Add("End1Wed", GetType(Date))
            MyBase.Columns.Add("Enable2Wed", GetType(Boolean))
            MyBase.Columns.Add("Start2Wed", GetType(Date))
            MyBase.Columns.Add("End2Wed", GetType(Date))
            MyBase.Columns.Add("Enable1Thu", GetType(Boolean))
            MyBase.Columns.Add("Start1Thu", GetType(Date))
            MyBase.Columns.Add("End1Thu", GetType(Date))
            MyBase.Columns.Add("Enable2Thu", GetType(Boolean))
            MyBase.Columns.Add("Start2Thu", GetType(Date))
            MyBase.Columns.Add("End2Thu", GetType(Date))
            MyBase.Columns.Add("Enable1Fri", GetType(Boolean))
            MyBase.Columns.Add("Start1Fri", GetType(Date))
            MyBase.Columns.Add("End1Fri", GetType(Date))
            MyBase.Columns.Add("Enable2Fri", GetType(Boolean))
            MyBase.Columns.Add("Start2Fri", GetType(Date))
            MyBase.Columns.Add("End2Fri", GetType(Date))
            MyBase.Columns.Add("Enable1Sat", GetType(Boolean))
            MyBase.Columns.Add("Start1Sat", GetType(Date))
            MyBase.Columns.Add("End1Sat", GetType(Date))
            MyBase.Columns.Add("Enable2Sat", GetType(Boolean))
            MyBase.Columns.Add("Start2Sat", GetType(Date))
            MyBase.Columns.Add("End2Sat", GetType(Date))
            MyBase.Columns.Add("Enable1Sun", GetType(Boolean))
            MyBase.Columns.Add("Start1Sun", GetType(Date))
            MyBase.Columns.Add("End1Sun", GetType(Date))
            MyBase.Columns.Add("Enable2Sun", GetType(Boolean))
            MyBase.Columns.Add("Start2Sun", GetType(Date))
            MyBase.Columns.Add("End2Sun", GetType(Date))
            MyBase.Columns.Add("Start1Hol", GetType(Date))
            MyBase.Columns.Add("End1Hol", GetType(Date))
            MyBase.Columns.Add("Enable2Hol", GetType(Boolean))
            MyBase.Columns.Add("Start2Hol", GetType(Date))
            MyBase.Columns.Add("End2Hol", GetType(Date))
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {MyBase.Columns("idxDayPart")}, true))
            MyBase.Columns("idxDayPart").AllowDBNull = false
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New tblDayPartsRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(tblDayPartsRow)
        End Function
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class tblDayPartsRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
        End Sub
    End Class
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable()>  _
    Partial Public Class tblDepartmentDataTable
        Inherits Global.System.Data.TypedTableBase(Of tblDepartmentRow)
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "tblDepartment"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New tblDepartmentDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitClass()
            MyBase.Columns.Add("idxDepartment", GetType(Double))
            MyBase.Columns.Add("NameDepartment", GetType(String))
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {MyBase.Columns("idxDepartment")}, true))
            MyBase.Columns("idxDepartment").AllowDBNull = false
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New tblDepartmentRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(tblDepartmentRow)
        End Function
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class tblDepartmentRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
        End Sub
    End Class
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable()>  _
    Partial Public Class tblHolidaysDataTable
        Inherits Global.System.Data.TypedTableBase(Of tblHolidaysRow)
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "tblHolidays"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New tblHolidaysDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitClass()
            MyBase.Columns.Add("idxHoliday", GetType(Double))
            MyBase.Columns.Add("NameHoliday", GetType(String))
            MyBase.Columns.Add("ScheduleHours", GetType(Integer))
            MyBase.Columns.Add("Birthday", GetType(Boolean))
            MyBase.Columns.Add("Date1", GetType(Date))
            MyBase.Columns.Add("Date2", GetType(Date))
            MyBase.Columns.Add("Date3", GetType(Date))
            MyBase.Columns.Add("Date4", GetType(Date))
            MyBase.Columns.Add("Date5", GetType(Date))
            MyBase.Columns.Add("Date6", GetType(Date))
            MyBase.Columns.Add("Date7", GetType(Date))
            MyBase.Columns.Add("Date8", GetType(Date))
            MyBase.Columns.Add("Date9", GetType(Date))
            MyBase.Columns.Add("Date10", GetType(Date))
            MyBase.Columns.Add("Date11", GetType(Date))
            MyBase.Columns.Add("Date12", GetType(Date))
            MyBase.Columns.Add("Date13", GetType(Date))
            MyBase.Columns.Add("Date14", GetType(Date))
            MyBase.Columns.Add("Date15", GetType(Date))
            MyBase.Columns.Add("Date16", GetType(Date))
            MyBase.Columns.Add("Date17", GetType(Date))
            MyBase.Columns.Add("Date18", GetType(Date))
            MyBase.Columns.Add("Date19", GetType(Date))
            MyBase.Columns.Add("Date20", GetType(Date))
            MyBase.Columns.Add("Date1Hours", GetType(Integer))
            MyBase.Columns.Add("Date2Hours", GetType(Integer))
            MyBase.Columns.Add("Date3Hours", GetType(Integer))
            MyBase.Columns.Add("Date4Hours", GetType(Integer))
            MyBase.Columns.Add("Date5Hours", GetType(Integer))
            MyBase.Columns.Add("Date6Hours", GetType(Integer))
            MyBase.Columns.Add("Date7Hours", GetType(Integer))
            MyBase.Columns.Add("Date8Hours", GetType(Integer))
            MyBase.Columns.Add("Date9Hours", GetType(Integer))
            MyBase.Columns.Add("Date10Hours", GetType(Integer))
            MyBase.Columns.Add("Date11Hours", GetType(Integer))
            MyBase.Columns.Add("Date12Hours", GetType(Integer))
            MyBase.Columns.Add("Date13Hours", GetType(Integer))
            MyBase.Columns.Add("Date14Hours", GetType(Integer))
            MyBase.Columns.Add("Date15Hours", GetType(Integer))
            MyBase.Columns.Add("Date16Hours", GetType(Integer))
            MyBase.Columns.Add("Date17Hours", GetType(Integer))
            MyBase.Columns.Add("Date18Hours", GetType(Integer))
            MyBase.Columns.Add("Date19Hours", GetType(Integer))
            MyBase.Columns.Add("Date20Hours", GetType(Integer))
            MyBase.Columns.Add("BirthdayHours", GetType(Integer))
            MyBase.Columns.Add("SortPriority", GetType(Integer))
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {MyBase.Columns("idxHoliday")}, true))
            MyBase.Columns("idxHoliday").AllowDBNull = false
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New tblHolidaysRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(tblHolidaysRow)
        End Function
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class tblHolidaysRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
        End Sub
    End Class
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable()>  _
    Partial Public Class tblLocationDataTable
        Inherits Global.System.Data.TypedTableBase(Of tblLocationRow)
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "tblLocation"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New tblLocationDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitClass()
            MyBase.Columns.Add("idxLocation", GetType(Double))
            MyBase.Columns.Add("NameLocation", GetType(String))
            MyBase.Columns.Add("LocationType", GetType(Short))
            MyBase.Columns.Add("Deleted", GetType(Boolean))
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {MyBase.Columns("idxLocation")}, true))
            MyBase.Columns("idxLocation").AllowDBNull = false
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New tblLocationRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(tblLocationRow)
        End Function
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class tblLocationRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
        End Sub
    End Class
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable()>  _
    Partial Public Class tblOvertimeDataTable
        Inherits Global.System.Data.TypedTableBase(Of tblOvertimeRow)
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "tblOvertime"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New tblOvertimeDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitClass()
            MyBase.Columns.Add("idxOvertime", GetType(Double))
            MyBase.Columns.Add("NameOvertime", GetType(String))
            MyBase.Columns.Add("Rate1WeekEnable", GetType(Boolean))
            MyBase.Columns.Add("Rate1WeekHours", GetType(Integer))
            MyBase.Columns.Add("Rate1DayEnable", GetType(Boolean))
            MyBase.Columns.Add("Rate1DayHours", GetType(Integer))
            MyBase.Columns.Add("Rate16thDayEnable", GetType(Boolean))
            MyBase.Columns.Add("Rate16thDayHours", GetType(Integer))
            MyBase.Columns.Add("Rate17thDayEnable", GetType(Boolean))
            MyBase.Columns.Add("Rate17thDayHours", GetType(Integer))
            MyBase.Columns.Add("Rate1SunEnable", GetType(Boolean))
            MyBase.Columns.Add("Rate1SunHours", GetType(Integer))
            MyBase.Columns.Add("Rate2WeekEnable", GetType(Boolean))
            MyBase.Columns.Add("Rate2WeekHours", GetType(Integer))
            MyBase.Columns.Add("Rate2DayEnable", GetType(Boolean))
            MyBase.Columns.Add("Rate2DayHours", GetType(Integer))
            MyBase.Columns.Add("Rate26thDayEnable", GetType(Boolean))
            MyBase.Columns.Add("Rate26thDayHours", GetType(Integer))
            MyBase.Columns.Add("Rate27thDayEnable", GetType(Boolean))
            MyBase.Columns.Add("Rate27thDayHours", GetType(Integer))
            MyBase.Columns.Add("Rate2SunEnable", GetType(Boolean))
            MyBase.Columns.Add("Rate2SunHours", GetType(Integer))
            MyBase.Columns.Add("Rate3WeekEnable", GetType(Boolean))
            MyBase.Columns.Add("Rate3WeekHours", GetType(Integer))
            MyBase.Columns.Add("Rate3DayEnable", GetType(Boolean))
            MyBase.Columns.Add("Rate3DayHours", GetType(Integer))
            MyBase.Columns.Add("Rate36thDayEnable", GetType(Boolean))
            MyBase.Columns.Add("Rate36thDayHours", GetType(Integer))
            MyBase.Columns.Add("Rate37thDayEnable", GetType(Boolean))
            MyBase.Columns.Add("Rate37thDayHours", GetType(Integer))
            MyBase.Columns.Add("Rate3SunEnable", GetType(Boolean))
            MyBase.Columns.Add("Rate3SunHours", GetType(Integer))
            MyBase.Columns.Add("ptrDayPart1", GetType(Double))
            MyBase.Columns.Add("ptrDayPart2", GetType(Double))
            MyBase.Columns.Add("ptrDayPart3", GetType(Double))
            MyBase.Columns.Add("ptrDayPart4", GetType(Double))
            MyBase.Columns.Add("ptrDayPart5", GetType(Double))
            MyBase.Columns.Add("ptrDayPart6", GetType(Double))
            MyBase.Columns.Add("EnableDayPart1", GetType(Boolean))
            MyBase.Columns.Add("EnableDayPart2", GetType(Boolean))
            MyBase.Columns.Add("EnableDayPart3", GetType(Boolean))
            MyBase.Columns.Add("EnableDayPart4", GetType(Boolean))
            MyBase.Columns.Add("EnableDayPart5", GetType(Boolean))
            MyBase.Columns.Add("EnableDayPart6", GetType(Boolean))
            MyBase.Columns.Add("Rate1SatEnable", GetType(Boolean))
            MyBase.Columns.Add("Rate1SatHours", GetType(Integer))
            MyBase.Columns.Add("Rate2SatEnable", GetType(Boolean))
            MyBase.Columns.Add("Rate2SatHours", GetType(Integer))
            MyBase.Columns.Add("Rate3SatEnable", GetType(Boolean))
            MyBase.Columns.Add("Rate3SatHours", GetType(Integer))
            MyBase.Columns.Add("Rate1HolEnable", GetType(Boolean))
            MyBase.Columns.Add("Rate1HolHours", GetType(Integer))
            MyBase.Columns.Add("Rate2HolEnable", GetType(Boolean))
            MyBase.Columns.Add("Rate2HolHours", GetType(Integer))
            MyBase.Columns.Add("Rate3HolEnable", GetType(Boolean))
            MyBase.Columns.Add("Rate3HolHours", GetType(Integer))
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {MyBase.Columns("idxOvertime")}, true))
            MyBase.Columns("idxOvertime").AllowDBNull = false
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New tblOvertimeRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(tblOvertimeRow)
        End Function
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class tblOvertimeRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
        End Sub
    End Class
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable()>  _
    Partial Public Class tblPayTypeDataTable
        Inherits Global.System.Data.TypedTableBase(Of tblPayTypeRow)
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "tblPayType"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New tblPayTypeDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitClass()
            MyBase.Columns.Add("idxPayType", GetType(Double))
            MyBase.Columns.Add("NamePayType", GetType(String))
            MyBase.Columns.Add("OTQualify", GetType(Boolean))
            MyBase.Columns.Add("SickQualify", GetType(Boolean))
            MyBase.Columns.Add("VacQualify", GetType(Boolean))
            MyBase.Columns.Add("HolQualify", GetType(Boolean))
            MyBase.Columns.Add("PTOQualify", GetType(Boolean))
            MyBase.Columns.Add("JuryQualify", GetType(Boolean))
            MyBase.Columns.Add("BereavementQualify", GetType(Boolean))
            MyBase.Columns.Add("Hourly", GetType(Boolean))
            MyBase.Columns.Add("SalaryFixed", GetType(Boolean))
            MyBase.Columns.Add("SalaryHours", GetType(Integer))
            MyBase.Columns.Add("ptrOvertime", GetType(Double))
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {MyBase.Columns("idxPayType")}, true))
            MyBase.Columns("idxPayType").AllowDBNull = false
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New tblPayTypeRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(tblPayTypeRow)
        End Function
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class tblPayTypeRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
        End Sub
    End Class
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable()>  _
    Partial Public Class tblPersonDataTable
        Inherits Global.System.Data.TypedTableBase(Of tblPersonRow)
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "tblPerson"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New tblPersonDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitClass()
            MyBase.Columns.Add("idxPerson", GetType(Double))
            MyBase.Columns.Add("NameFirst", GetType(String))
            MyBase.Columns.Add("NameMiddle", GetType(String))
            MyBase.Columns.Add("NameLast", GetType(String))
            MyBase.Columns.Add("NameLong", GetType(String))
            MyBase.Columns.Add("Address", GetType(String))
            MyBase.Columns.Add("Phone", GetType(String))
            MyBase.Columns.Add("SSN", GetType(String))
            MyBase.Columns.Add("DateBirth", GetType(Date))
            MyBase.Columns.Add("Deleted", GetType(Boolean))
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {MyBase.Columns("idxPerson")}, true))
            MyBase.Columns("idxPerson").AllowDBNull = false
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New tblPersonRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(tblPersonRow)
        End Function
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class tblPersonRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
        End Sub
    End Class
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable()>  _
    Partial Public Class tblProfileDataTable
        Inherits Global.System.Data.TypedTableBase(Of tblProfileRow)
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "tblProfile"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New tblProfileDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitClass()
            MyBase.Columns.Add("idxProfile", GetType(Double))
            MyBase.Columns.Add("ptrPerson", GetType(Double))
            MyBase.Columns.Add("UserID", GetType(Integer))
            MyBase.Columns.Add("NameDisplay", GetType(String))
            MyBase.Columns.Add("NameLong", GetType(String))
            MyBase.Columns.Add("iButton", GetType(String))
            MyBase.Columns.Add("iButtonFamily", GetType(String))
            MyBase.Columns.Add("iButtonCS", GetType(String))
            MyBase.Columns.Add("iButtonColor", GetType(String))
            MyBase.Columns.Add("Active", GetType(Boolean))
            MyBase.Columns.Add("ProfileType", GetType(Short))
            MyBase.Columns.Add("IDEnable", GetType(Boolean))
            MyBase.Columns.Add("PIN", GetType(Integer))
            MyBase.Columns.Add("PINEnable", GetType(Boolean))
            MyBase.Columns.Add("AutoLunch", GetType(Boolean))
            MyBase.Columns.Add("AutoLunchTime", GetType(Integer))
            MyBase.Columns.Add("ForcedInOut", GetType(Boolean))
            MyBase.Columns.Add("SnapToEnable", GetType(Boolean))
            MyBase.Columns.Add("OnTimeEnable", GetType(Boolean))
            MyBase.Columns.Add("AltID", GetType(String))
            MyBase.Columns.Add("Title", GetType(String))
            MyBase.Columns.Add("DateStart", GetType(Date))
            MyBase.Columns.Add("DateEnd", GetType(Date))
            MyBase.Columns.Add("PayRate", GetType(Decimal))
            MyBase.Columns.Add("QuickbooksID", GetType(String))
            MyBase.Columns.Add("ptrCompany", GetType(Double))
            MyBase.Columns.Add("ptrShift", GetType(Double))
            MyBase.Columns.Add("ptrDepartment", GetType(Double))
            MyBase.Columns.Add("ptrPayType", GetType(Double))
            MyBase.Columns.Add("ptrHoliday", GetType(Double))
            MyBase.Columns.Add("ptrLocation", GetType(Double))
            MyBase.Columns.Add("Prompt1Enable", GetType(Boolean))
            MyBase.Columns.Add("ptrJob1", GetType(Double))
            MyBase.Columns.Add("DeptChangeEnable", GetType(Boolean))
            MyBase.Columns.Add("ShiftChangeEnable", GetType(Boolean))
            MyBase.Columns.Add("KeyCodeEnable", GetType(Boolean))
            MyBase.Columns.Add("KeyCode", GetType(String))
            MyBase.Columns.Add("Deleted", GetType(Boolean))
            MyBase.Columns.Add("Exception", GetType(Boolean))
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {MyBase.Columns("idxProfile")}, true))
            MyBase.Columns("idxProfile").AllowDBNull = false
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New tblProfileRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(tblProfileRow)
        End Function
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class tblProfileRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
        End Sub
    End Class
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable()>  _
    Partial Public Class tblShiftDataTable
        Inherits Global.System.Data.TypedTableBase(Of tblShiftRow)
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "tblShift"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New tblShiftDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitClass()
            MyBase.Columns.Add("idxShift", GetType(Double))
            MyBase.Columns.Add("NameShift", GetType(String))
            MyBase.Columns.Add("EnableLunches", GetType(Boolean))
            MyBase.Columns.Add("EnableAuto", GetType(Boolean))
            MyBase.Columns.Add("AutoShiftLen", GetType(Integer))
            MyBase.Columns.Add("AutoTimeTilLunch", GetType(Integer))
            MyBase.Columns.Add("AutoLunchLen", GetType(Integer))
            MyBase.Columns.Add("EnableMon", GetType(Boolean))
            MyBase.Columns.Add("EnableTue", GetType(Boolean))
            MyBase.Columns.Add("EnableWed", GetType(Boolean))
            MyBase.Columns.Add("EnableThu", GetType(Boolean))
            MyBase.Columns.Add("EnableFri", GetType(Boolean))
            MyBase.Columns.Add("EnableSat", GetType(Boolean))
            MyBase.Columns.Add("EnableSun", GetType(Boolean))
            MyBase.Columns.Add("BeginMon", GetType(Date))
            MyBase.Columns.Add("BeginTue", GetType(Date))
            MyBase.Columns.Add("BeginWed", GetType(Date))
            MyBase.Columns.Add("BeginThu", GetType(Date))
            MyBase.Columns.Add("BeginFri", GetType(Date))
            MyBase.Columns.Add("BeginSat", GetType(Date))
            MyBase.Columns.Add("BeginSun", GetType(Date))
            MyBase.Columns.Add("EndMon", GetType(Date))
            MyBase.Columns.Add("EndTue", GetType(Date))
            MyBase.Columns.Add("EndWed", GetType(Date))
            MyBase.Columns.Add("EndThu", GetType(Date))
            MyBase.Columns.Add("EndFri", GetType(Date))
            MyBase.Columns.Add("EndSat", GetType(Date))
            MyBase.Columns.Add("EndSun", GetType(Date))
            MyBase.Columns.Add("LunchBeginMon", GetType(Date))
            MyBase.Columns.Add("LunchBeginTue", GetType(Date))
            MyBase.Columns.Add("LunchBeginWed", GetType(Date))
            MyBase.Columns.Add("LunchBeginThu", GetType(Date))
            MyBase.Columns.Add("LunchBeginFri", GetType(Date))
            MyBase.Columns.Add("LunchBeginSat", GetType(Date))
            MyBase.Columns.Add("LunchBeginSun", GetType(Date))
            MyBase.Columns.Add("LunchEndMon", GetType(Date))
            MyBase.Columns.Add("LunchEndTue", GetType(Date))
            MyBase.Columns.Add("LunchEndWed", GetType(Date))
            MyBase.Columns.Add("LunchEndThu", GetType(Date))
            MyBase.Columns.Add("LunchEndFri", GetType(Date))
            MyBase.Columns.Add("LunchEndSat", GetType(Date))
            MyBase.Columns.Add("LunchEndSun", GetType(Date))
            MyBase.Columns.Add("DayBoundary", GetType(Date))
            MyBase.Columns.Add("SnapInBeforeEnable", GetType(Boolean))
            MyBase.Columns.Add("SnapInBeforeTime", GetType(Integer))
            MyBase.Columns.Add("SnapInAfterEnable", GetType(Boolean))
            MyBase.Columns.Add("SnapInAfterTime", GetType(Integer))
            MyBase.Columns.Add("SnapOutBeforeEnable", GetType(Boolean))
            MyBase.Columns.Add("SnapOutBeforeTime", GetType(Integer))
            MyBase.Columns.Add("SnapOutAfterEnable", GetType(Boolean))
            MyBase.Columns.Add("SnapOutAfterTime", GetType(Integer))
            MyBase.Columns.Add("SnapLunchInBeforeEnable", GetType(Boolean))
            MyBase.Columns.Add("SnapLunchInBeforeTime", GetType(Integer))
            MyBase.Columns.Add("SnapLunchInAfterEnable", GetType(Boolean))
            MyBase.Columns.Add("SnapLunchInAfterTime", GetType(Integer))
            MyBase.Columns.Add("SnapLunchOutBeforeEnable", GetType(Boolean))
            MyBase.Columns.Add("SnapLunchOutBeforeTime", GetType(Integer))
            MyBase.Columns.Add("SnapLunchOutAfterEnable", GetType(Boolean))
            MyBase.Columns.Add("SnapLunchOutAfterTime", GetType(Integer))
            MyBase.Columns.Add("InEarlyEnable", GetType(Boolean))
            MyBase.Columns.Add("InEarlyTime", GetType(Integer))
            MyBase.Columns.Add("InLateEnable", GetType(Boolean))
            MyBase.Columns.Add("InLateTime", GetType(Integer))
            MyBase.Columns.Add("OutEarlyEnable", GetType(Boolean))
            MyBase.Columns.Add("OutEarlyTime", GetType(Integer))
            MyBase.Columns.Add("OutLateEnable", GetType(Boolean))
            MyBase.Columns.Add("OutLateTime", GetType(Integer))
            MyBase.Columns.Add("LunchInEarlyEnable", GetType(Boolean))
            MyBase.Columns.Add("LunchInEarlyTime", GetType(Integer))
            MyBase.Columns.Add("LunchInLateEnable", GetType(Boolean))
            MyBase.Columns.Add("LunchInLateTime", GetType(Integer))
            MyBase.Columns.Add("LunchOutEarlyEnable", GetType(Boolean))
            MyBase.Columns.Add("LunchOutEarlyTime", GetType(Integer))
            MyBase.Columns.Add("LunchOutLateEnable", GetType(Boolean))
            MyBase.Columns.Add("LunchOutLateTime", GetType(Integer))
            MyBase.Columns.Add("Deleted", GetType(Boolean))
            MyBase.Columns.Add("BreakTime", GetType(Integer))
            MyBase.Columns.Add("EnableIgnore", GetType(Boolean))
            MyBase.Columns.Add("ExcessTime", GetType(Integer))
            MyBase.Columns.Add("EnableExcess", GetType(Boolean))
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {MyBase.Columns("idxShift")}, true))
            MyBase.Columns("idxShift").AllowDBNull = false
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New tblShiftRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(tblShiftRow)
        End Function
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class tblShiftRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
        End Sub
    End Class
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable()>  _
    Partial Public Class tblSystemDataTable
        Inherits Global.System.Data.TypedTableBase(Of tblSystemRow)
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "tblSystem"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New tblSystemDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitClass()
            MyBase.Columns.Add("idxSystem", GetType(Integer))
            MyBase.Columns.Add("SerialNumber", GetType(String))
            MyBase.Columns.Add("UserIDLength", GetType(Integer))
            MyBase.Columns.Add("TimeBeforeAutoLunch", GetType(Integer))
            MyBase.Columns.Add("InBuffer", GetType(Integer))
            MyBase.Columns.Add("OutBuffer", GetType(Integer))
            MyBase.Columns.Add("AMPM", GetType(Boolean))
            MyBase.Columns.Add("RegistrationDate", GetType(Date))
            MyBase.Columns.Add("FirstName", GetType(String))
            MyBase.Columns.Add("LastName", GetType(String))
            MyBase.Columns.Add("Company", GetType(String))
            MyBase.Columns.Add("Address1", GetType(String))
            MyBase.Columns.Add("Address2", GetType(String))
            MyBase.Columns.Add("City", GetType(String))
            MyBase.Columns.Add("State", GetType(String))
            MyBase.Columns.Add("PostalCode", GetType(String))
            MyBase.Columns.Add("Country", GetType(String))
            MyBase.Columns.Add("Email", GetType(String))
            MyBase.Columns.Add("Phone", GetType(String))
            MyBase.Columns.Add("StartDatePeriod", GetType(Date))
            MyBase.Columns.Add("EndDatePeriod", GetType(Date))
            MyBase.Columns.Add("EnableCloudConnection", GetType(Boolean))
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {MyBase.Columns("idxSystem")}, true))
            MyBase.Columns("idxSystem").AllowDBNull = false
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New tblSystemRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(tblSystemRow)
        End Function
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class tblSystemRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
        End Sub
    End Class
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable()>  _
    Partial Public Class tblTotalsDataTable
        Inherits Global.System.Data.TypedTableBase(Of tblTotalsRow)
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "tblTotals"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New tblTotalsDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitClass()
            MyBase.Columns.Add("idxTotals", GetType(Double))
            MyBase.Columns.Add("ptrProfile", GetType(Double))
            MyBase.Columns.Add("ptrLocation", GetType(Double))
            MyBase.Columns.Add("Status", GetType(Integer))
            MyBase.Columns.Add("TransDateTime", GetType(Date))
            MyBase.Columns.Add("StationName", GetType(String))
            MyBase.Columns.Add("ClockedTotal", GetType(Integer))
            MyBase.Columns.Add("RegularTotal", GetType(Integer))
            MyBase.Columns.Add("OT1", GetType(Integer))
            MyBase.Columns.Add("OT2", GetType(Integer))
            MyBase.Columns.Add("OT3", GetType(Integer))
            MyBase.Columns.Add("PR4Total", GetType(Integer))
            MyBase.Columns.Add("PR5Total", GetType(Integer))
            MyBase.Columns.Add("PR6Total", GetType(Integer))
            MyBase.Columns.Add("HolTotal", GetType(Integer))
            MyBase.Columns.Add("VacTotal", GetType(Integer))
            MyBase.Columns.Add("SickTotal", GetType(Integer))
            MyBase.Columns.Add("PTOTotal", GetType(Integer))
            MyBase.Columns.Add("JuryTotal", GetType(Integer))
            MyBase.Columns.Add("BereavementTotal", GetType(Integer))
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {MyBase.Columns("idxTotals")}, true))
            MyBase.Columns("idxTotals").AllowDBNull = false
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New tblTotalsRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(tblTotalsRow)
        End Function
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class tblTotalsRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
        End Sub
    End Class
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable()>  _
    Partial Public Class tblTransactionsDataTable
        Inherits Global.System.Data.TypedTableBase(Of tblTransactionsRow)
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "tblTransactions"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New tblTransactionsDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitClass()
            MyBase.Columns.Add("idxTransaction", GetType(Double))
            MyBase.Columns.Add("ptrProfile", GetType(Double))
            MyBase.Columns.Add("ptrAccessUser", GetType(Double))
            MyBase.Columns.Add("ptrLocation", GetType(Double))
            MyBase.Columns.Add("ptrShift", GetType(Double))
            MyBase.Columns.Add("ptrCompany", GetType(Double))
            MyBase.Columns.Add("ptrDepartment", GetType(Double))
            MyBase.Columns.Add("TransDate", GetType(Date))
            MyBase.Columns.Add("CalcAsTransDate", GetType(Date))
            MyBase.Columns.Add("Status", GetType(Integer))
            MyBase.Columns.Add("TransType", GetType(Integer))
            MyBase.Columns.Add("Note", GetType(String))
            MyBase.Columns.Add("StationName", GetType(String))
            MyBase.Columns.Add("TransTotal", GetType(Integer))
            MyBase.Columns.Add("OutTransTotal", GetType(Integer))
            MyBase.Columns.Add("DailyTotal", GetType(Integer))
            MyBase.Columns.Add("WeekTotal", GetType(Integer))
            MyBase.Columns.Add("RunningTotal", GetType(Integer))
            MyBase.Columns.Add("AutoLunchValue", GetType(Integer))
            MyBase.Columns.Add("RegularTime", GetType(Integer))
            MyBase.Columns.Add("RegularTotal", GetType(Integer))
            MyBase.Columns.Add("OT1", GetType(Integer))
            MyBase.Columns.Add("OT2", GetType(Integer))
            MyBase.Columns.Add("OT3", GetType(Integer))
            MyBase.Columns.Add("OT1Total", GetType(Integer))
            MyBase.Columns.Add("OT2Total", GetType(Integer))
            MyBase.Columns.Add("OT3Total", GetType(Integer))
            MyBase.Columns.Add("PR4", GetType(Integer))
            MyBase.Columns.Add("PR5", GetType(Integer))
            MyBase.Columns.Add("PR6", GetType(Integer))
            MyBase.Columns.Add("PR4Total", GetType(Integer))
            MyBase.Columns.Add("PR5Total", GetType(Integer))
            MyBase.Columns.Add("PR6Total", GetType(Integer))
            MyBase.Columns.Add("TimeAmount", GetType(Integer))
            MyBase.Columns.Add("DollarAmount", GetType(Decimal))
            MyBase.Columns.Add("OnTimeStatus", GetType(Integer))
            MyBase.Columns.Add("OnTimeAmount", GetType(Integer))
            MyBase.Columns.Add("Snapped", GetType(Boolean))
            MyBase.Columns.Add("LeaveUnSnapped", GetType(Boolean))
            MyBase.Columns.Add("Inserted", GetType(Boolean))
            MyBase.Columns.Add("Modified", GetType(Boolean))
            MyBase.Columns.Add("ModifiedDate", GetType(Date))
            MyBase.Columns.Add("Deleted", GetType(Boolean))
            MyBase.Columns.Add("Ignore", GetType(Boolean))
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {MyBase.Columns("idxTransaction")}, true))
            MyBase.Columns("idxTransaction").AllowDBNull = false
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New tblTransactionsRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(tblTransactionsRow)
        End Function
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class tblTransactionsRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
        End Sub
    End Class
End Class
