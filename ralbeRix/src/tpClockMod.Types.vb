' Declares the record structures and the transaction-type enumeration that the tpClockMod module
' shares across the program. The cloud-path record has exactly the fields GetProductCloudPaths
' fills from Root. The system-info record's Remote field decides whether CloudWizard turns on the
' cloud connection, and its CloudConnection field records that it did. All records are structures,
' so assigning one or passing it ByVal copies every field, and a change to the copy does not reach
' the module-level value.
Imports System.ServiceProcess
Imports Microsoft.Win32

Partial Module tpClockMod
#Enable Warning

    ''' <summary>
    ''' Value-type record; a default instance holds Nothing, not an empty string, in each String
    ''' field.
    ''' </summary>
    Structure TPAppPath_Rec 'J7.0.5
        Dim Root As String
        Dim AppName As String
        Dim AppVersion As String
    End Structure

    ' 7.2.6

    Structure TPCloudPath_Rec
        ''' <summary>
        ''' Root is saved as the CloudPath registry value and read back by GetCloudPath; every other
        ''' path here is derived from it.
        ''' </summary>
        Dim Root As String
        ''' <summary>
        ''' Each of these four phone paths is created under Dropbox\Apps when Root lies inside a
        ''' folder named exactly Dropbox; otherwise it simply equals Root.
        ''' </summary>
        Dim iPhonePath As String
        Dim iXPhonePath As String
        Dim aPhonePath As String
        Dim aXPhonePath As String
        ''' <summary>
        ''' Tap, Extreme, PC and Bririnia paths are plain subfolders of Root. GetProductCloudPaths does
        ''' not create them.
        ''' </summary>
        Dim TapPath As String
        Dim ExtremePath As String
        Dim PCPath As String
        Dim BririniaPath As String
    End Structure

    ''' <summary>
    ''' Members without a value count up from zero, so None is 0, Keypad 1 and Bereavement 30; 31
    ''' through 68 are unassigned before ExcessBreakTime is pinned at 69. Inserting or reordering a
    ''' member above Bereavement renumbers every later implicit member and changes any integer
    ''' already stored or compared for it.
    ''' </summary>
    Public Enum TPTransTypeValue
        None
        Keypad
        iButton
        PC
        Inserted
        Modified
        AutoLunch
        ManualLunch
        Vacation
        VacationX
        Sick
        SickX
        HolidayAuto
        HolidayManual
        CompTimeAuto
        CompTimeManual
        Unexecused
        Other
        None1
        None2
        Note
        PayAddSub
        RegularTime
        BonusPenaltyTime
        BonusPenaltyPay
        Fingerprint
        CellPhone
        Extreme
        PTO
        JuryDuty
        Bereavement
        ExcessBreakTime = 69
        SalaryHours = 70
        Tap = 71
    End Enum

    Structure TapStnRec
        Dim Name As String
        Dim CompanyName As String
        Dim Location As String
        Dim SN As String
        Dim MfgDate As String
        Dim Version As String
        Dim NoTrans As Integer
        Dim Visible As Boolean
        Dim SyncTime As Boolean
        Dim EnablePassword As Boolean
        Dim EnableLocation As Boolean
        Dim SecureTrans As Boolean
    End Structure

    Structure BririniaStnRec
        Dim Name As String
        Dim SN As String
        Dim CompanyName As String
        Dim Location As String
        Dim LocationEnable As Boolean
        Dim MfgDate As String
        Dim Version As String
        Dim LastImportDate As String
        Dim IPAddress As String
        Dim SubnetMask As String
        Dim MACAddress As String
        Dim Password As String
        Dim EthernetEnabled As Boolean
        Dim Gateway As String
        Dim DHCPEnabled As Boolean
        Dim SyncEnabled As Boolean
        Dim SyncInterval As Boolean
        Dim NoTrans As Integer
    End Structure

    Structure BririniaUserRec
        Dim IDEnable As Boolean
        Dim UID As Integer
        Dim iButton As String
        Dim Name As String
    End Structure

    Structure tpLogin_Rec
        Dim IdxUser As String
        Dim UserName As String
        Dim Password As String      'Yes, that's right.... 
        Dim AccessSystemAdmin As Boolean
        Dim AccessAdmin As Boolean
        Dim AccessHardware As Boolean
        Dim ByCompany As Boolean
        Dim ByShift As Boolean
        Dim ByDepartment As Boolean
        Dim ByLocation As Boolean
        Dim ByDepartmentOnly As Boolean
        Dim byShiftOnly As Boolean
    End Structure

    ''' <summary>
    ''' When Remote is True, CloudWizard sets the cloud paths but leaves CloudConnection and the
    ''' tblSystem cloud flag untouched.
    ''' </summary>
    Structure tpSystemInfo_Rec
        Dim SN As String
        Dim PrivateLabel As String
        Dim FirstName As String
        Dim LastName As String
        Dim Company As String
        Dim Address1 As String
        Dim Address2 As String
        Dim City As String
        Dim State As String
        Dim PostalCode As String
        Dim Country As String
        Dim Phone As String
        Dim Email As String
        Dim RegDate As Date
        Dim Eval As Boolean
        Dim DBVersion As Double
        Dim UserIDLength As Integer
        Dim Retail As Boolean
        Dim Std As Boolean
        Dim Pro As Boolean
        Dim Ent As Boolean
        Dim Australian As Boolean
        Dim AMPM As Boolean
        Dim Calculate As Boolean
        Dim InBuffer As Integer
        Dim OutBuffer As Integer
        Dim Remote As Boolean
        Dim Location As String
        Dim LocationPassword As String
        Dim View As String
        Dim RemoteDBPath As String
        Dim ServicePath As String
        Dim NetCommandPath As String
        Dim NetResponsePath As String
        Dim ServiceAutoCollect As Boolean
        ''' <summary>
        ''' Set to True by CloudWizard together with the tblSystem flag and the
        ''' ManagementCloudEnabled registry value.
        ''' </summary>
        Dim CloudConnection As Boolean
    End Structure

    Structure tpXSettingsRec
        Dim Standalone As Boolean
        Dim CollectionSource As String
        Dim ImportPath As String
        Dim ImportUSBPath As String
        Dim Archive As Boolean
        Dim DiscardOrphans As Boolean
        Dim DataMethod As String

        ''' <summary>
        ''' The email settings are all text, EmailPort included, so the port has to be converted by
        ''' whatever code reads it.
        ''' </summary>
        Dim FileStorePath As String
        Dim EmailTo As String
        Dim EmailFrom As String
        Dim EmailSMTP As String
        Dim EmailSubject As String
        Dim EmailBody As String
        Dim EmailUserName As String
        Dim EmailPassword As String
        Dim EmailPort As String
        Dim EmailSSLEnabled As Boolean

        ''' <summary>
        ''' DaylightStart and DaylightEnd are kept as text rather than Date, leaving parsing to
        ''' their readers.
        ''' </summary>
        Dim DaylightSaving As Boolean
        Dim DaylightManual As Boolean
        Dim DaylightStart As String
        Dim DaylightEnd As String
        Dim BatteryWarning As String
        Dim AutoCloudTransfer As Boolean
    End Structure

#Disable Warning  ' //7.2.6

End Module
#Enable Warning
