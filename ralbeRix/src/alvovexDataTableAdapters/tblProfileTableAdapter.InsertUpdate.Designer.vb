Option Strict Off
Option Explicit On

Namespace alvovexDataTableAdapters
    
    Partial Public Class tblProfileTableAdapter
        Inherits Global.System.ComponentModel.Component
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Insert, true)>  _
        Public Overloads Overridable Function Insert(ByVal idxProfile As Double, ByVal ptrPerson As Double, ByVal UserID As Global.System.Nullable(Of Integer), ByVal NameDisplay As String, ByVal NameLong As String, ByVal iButton As String, ByVal iButtonFamily As String, ByVal iButtonCS As String, ByVal iButtonColor As String, ByVal Active As Boolean, ByVal ProfileType As Global.System.Nullable(Of Short), ByVal IDEnable As Boolean, ByVal PIN As Global.System.Nullable(Of Integer), ByVal PINEnable As Boolean, ByVal AutoLunch As Boolean, ByVal AutoLunchTime As Global.System.Nullable(Of Integer), ByVal ForcedInOut As Boolean, ByVal SnapToEnable As Boolean, ByVal OnTimeEnable As Boolean, ByVal AltID As String, ByVal Title As String, ByVal DateStart As Global.System.Nullable(Of Date), ByVal DateEnd As Global.System.Nullable(Of Date), ByVal PayRate As Global.System.Nullable(Of Decimal), ByVal QuickbooksID As String, ByVal ptrCompany As Global.System.Nullable(Of Double), ByVal ptrShift As Global.System.Nullable(Of Double), ByVal ptrDepartment As Global.System.Nullable(Of Double), ByVal ptrPayType As Global.System.Nullable(Of Double), ByVal ptrHoliday As Global.System.Nullable(Of Double), ByVal ptrLocation As Global.System.Nullable(Of Double), ByVal Prompt1Enable As Boolean, ByVal ptrJob1 As Global.System.Nullable(Of Double), ByVal DeptChangeEnable As Boolean, ByVal ShiftChangeEnable As Boolean, ByVal KeyCodeEnable As Boolean, ByVal KeyCode As String, ByVal Deleted As Boolean, ByVal Exception As Boolean) As Integer
            Me.Adapter.InsertCommand.Parameters(0).Value = CType(idxProfile,Double)
            Me.Adapter.InsertCommand.Parameters(1).Value = CType(ptrPerson,Double)
            If (UserID.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(2).Value = CType(UserID.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(2).Value = Global.System.DBNull.Value
            End If
            If (NameDisplay Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(3).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(3).Value = CType(NameDisplay,String)
            End If
            If (NameLong Is Nothing) Then
                Throw New Global.System.ArgumentNullException("NameLong")
            Else
                Me.Adapter.InsertCommand.Parameters(4).Value = CType(NameLong,String)
            End If
            If (iButton Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(5).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(5).Value = CType(iButton,String)
            End If
            If (iButtonFamily Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(6).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(6).Value = CType(iButtonFamily,String)
            End If
            If (iButtonCS Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(7).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(7).Value = CType(iButtonCS,String)
            End If
            If (iButtonColor Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(8).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(8).Value = CType(iButtonColor,String)
            End If
            Me.Adapter.InsertCommand.Parameters(9).Value = CType(Active,Boolean)
            If (ProfileType.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(10).Value = CType(ProfileType.Value,Short)
            Else
                Me.Adapter.InsertCommand.Parameters(10).Value = Global.System.DBNull.Value
            End If
            Me.Adapter.InsertCommand.Parameters(11).Value = CType(IDEnable,Boolean)
            If (PIN.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(12).Value = CType(PIN.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(12).Value = Global.System.DBNull.Value
            End If
            Me.Adapter.InsertCommand.Parameters(13).Value = CType(PINEnable,Boolean)
            Me.Adapter.InsertCommand.Parameters(14).Value = CType(AutoLunch,Boolean)
            If (AutoLunchTime.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(15).Value = CType(AutoLunchTime.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(15).Value = Global.System.DBNull.Value
            End If
            Me.Adapter.InsertCommand.Parameters(16).Value = CType(ForcedInOut,Boolean)
            Me.Adapter.InsertCommand.Parameters(17).Value = CType(SnapToEnable,Boolean)
            Me.Adapter.InsertCommand.Parameters(18).Value = CType(OnTimeEnable,Boolean)
            If (AltID Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(19).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(19).Value = CType(AltID,String)
            End If
            If (Title Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(20).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(20).Value = CType(Title,String)
            End If
            If (DateStart.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(21).Value = CType(DateStart.Value,Date)
            Else
                Me.Adapter.InsertCommand.Parameters(21).Value = Global.System.DBNull.Value
            End If
            If (DateEnd.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(22).Value = CType(DateEnd.Value,Date)
            Else
                Me.Adapter.InsertCommand.Parameters(22).Value = Global.System.DBNull.Value
            End If
            If (PayRate.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(23).Value = CType(PayRate.Value,Decimal)
            Else
                Me.Adapter.InsertCommand.Parameters(23).Value = Global.System.DBNull.Value
            End If
            If (QuickbooksID Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(24).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(24).Value = CType(QuickbooksID,String)
            End If
            If (ptrCompany.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(25).Value = CType(ptrCompany.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(25).Value = Global.System.DBNull.Value
            End If
            If (ptrShift.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(26).Value = CType(ptrShift.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(26).Value = Global.System.DBNull.Value
            End If
            If (ptrDepartment.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(27).Value = CType(ptrDepartment.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(27).Value = Global.System.DBNull.Value
            End If
            If (ptrPayType.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(28).Value = CType(ptrPayType.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(28).Value = Global.System.DBNull.Value
            End If
            If (ptrHoliday.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(29).Value = CType(ptrHoliday.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(29).Value = Global.System.DBNull.Value
            End If
            If (ptrLocation.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(30).Value = CType(ptrLocation.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(30).Value = Global.System.DBNull.Value
            End If
            Me.Adapter.InsertCommand.Parameters(31).Value = CType(Prompt1Enable,Boolean)
            If (ptrJob1.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(32).Value = CType(ptrJob1.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(32).Value = Global.System.DBNull.Value
            End If
            Me.Adapter.InsertCommand.Parameters(33).Value = CType(DeptChangeEnable,Boolean)
            Me.Adapter.InsertCommand.Parameters(34).Value = CType(ShiftChangeEnable,Boolean)
            Me.Adapter.InsertCommand.Parameters(35).Value = CType(KeyCodeEnable,Boolean)
            If (KeyCode Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(36).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(36).Value = CType(KeyCode,String)
            End If
            Me.Adapter.InsertCommand.Parameters(37).Value = CType(Deleted,Boolean)
            Me.Adapter.InsertCommand.Parameters(38).Value = CType(Exception,Boolean)
            Dim previousConnectionState As Global.System.Data.ConnectionState = Me.Adapter.InsertCommand.Connection.State
            If ((Me.Adapter.InsertCommand.Connection.State And Global.System.Data.ConnectionState.Open)  _
                        <> Global.System.Data.ConnectionState.Open) Then
                Me.Adapter.InsertCommand.Connection.Open
            End If
            Try 
                Dim returnValue As Integer = Me.Adapter.InsertCommand.ExecuteNonQuery
                Return returnValue
            Finally
                If (previousConnectionState = Global.System.Data.ConnectionState.Closed) Then
                    Me.Adapter.InsertCommand.Connection.Close
                End If
            End Try
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Update, true)>  _
        Public Overloads Overridable Function Update(ByVal idxProfile As Double, ByVal ptrPerson As Double, ByVal UserID As Global.System.Nullable(Of Integer), ByVal NameDisplay As String, ByVal NameLong As String, ByVal iButton As String, ByVal iButtonFamily As String, ByVal iButtonCS As String, ByVal iButtonColor As String, ByVal Active As Boolean, ByVal ProfileType As Global.System.Nullable(Of Short), ByVal IDEnable As Boolean, ByVal PIN As Global.System.Nullable(Of Integer), ByVal PINEnable As Boolean, ByVal AutoLunch As Boolean, ByVal AutoLunchTime As Global.System.Nullable(Of Integer), ByVal ForcedInOut As Boolean, ByVal SnapToEnable As Boolean, ByVal OnTimeEnable As Boolean, ByVal AltID As String, ByVal Title As String, ByVal DateStart As Global.System.Nullable(Of Date), ByVal DateEnd As Global.System.Nullable(Of Date), ByVal PayRate As Global.System.Nullable(Of Decimal), ByVal QuickbooksID As String, ByVal ptrCompany As Global.System.Nullable(Of Double), ByVal ptrShift As Global.System.Nullable(Of Double), ByVal ptrDepartment As Global.System.Nullable(Of Double), ByVal ptrPayType As Global.System.Nullable(Of Double), ByVal ptrHoliday As Global.System.Nullable(Of Double), ByVal ptrLocation As Global.System.Nullable(Of Double), ByVal Prompt1Enable As Boolean, ByVal ptrJob1 As Global.System.Nullable(Of Double), ByVal DeptChangeEnable As Boolean, ByVal ShiftChangeEnable As Boolean, ByVal KeyCodeEnable As Boolean, ByVal KeyCode As String, ByVal Deleted As Boolean, ByVal Exception As Boolean, ByVal Original_idxProfile As Double, ByVal Original_ptrPerson As Double, ByVal Original_UserID As Global.System.Nullable(Of Integer), ByVal Original_NameDisplay As String, ByVal Original_NameLong As String, ByVal Original_iButton As String, ByVal Original_iButtonFamily As String, ByVal Original_iButtonCS As String, ByVal Original_iButtonColor As String, ByVal Original_Active As Boolean, ByVal Original_ProfileType As Global.System.Nullable(Of Short), ByVal Original_IDEnable As Boolean, ByVal Original_PIN As Global.System.Nullable(Of Integer), ByVal Original_PINEnable As Boolean, ByVal Original_AutoLunch As Boolean, ByVal Original_AutoLunchTime As Global.System.Nullable(Of Integer), ByVal Original_ForcedInOut As Boolean, ByVal Original_SnapToEnable As Boolean, ByVal Original_OnTimeEnable As Boolean, ByVal Original_AltID As String, ByVal Original_Title As String, ByVal Original_DateStart As Global.System.Nullable(Of Date), ByVal Original_DateEnd As Global.System.Nullable(Of Date), ByVal Original_PayRate As Global.System.Nullable(Of Decimal), ByVal Original_QuickbooksID As String, ByVal Original_ptrCompany As Global.System.Nullable(Of Double), ByVal Original_ptrShift As Global.System.Nullable(Of Double), ByVal Original_ptrDepartment As Global.System.Nullable(Of Double), ByVal Original_ptrPayType As Global.System.Nullable(Of Double), ByVal Original_ptrHoliday As Global.System.Nullable(Of Double), ByVal Original_ptrLocation As Global.System.Nullable(Of Double), ByVal Original_Prompt1Enable As Boolean, ByVal Original_ptrJob1 As Global.System.Nullable(Of Double), ByVal Original_DeptChangeEnable As Boolean, ByVal Original_ShiftChangeEnable As Boolean, ByVal Original_KeyCodeEnable As Boolean, ByVal Original_KeyCode As String, ByVal Original_Deleted As Boolean, ByVal Original_Exception As Boolean) As Integer
            Me.Adapter.UpdateCommand.Parameters(0).Value = CType(idxProfile,Double)
            Me.Adapter.UpdateCommand.Parameters(1).Value = CType(ptrPerson,Double)
            If (UserID.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(2).Value = CType(UserID.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(2).Value = Global.System.DBNull.Value
            End If
            If (NameDisplay Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(3).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(3).Value = CType(NameDisplay,String)
            End If
            If (NameLong Is Nothing) Then
                Throw New Global.System.ArgumentNullException("NameLong")
            Else
                Me.Adapter.UpdateCommand.Parameters(4).Value = CType(NameLong,String)
            End If
            If (iButton Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(5).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(5).Value = CType(iButton,String)
            End If
            If (iButtonFamily Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(6).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(6).Value = CType(iButtonFamily,String)
            End If
            If (iButtonCS Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(7).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(7).Value = CType(iButtonCS,String)
            End If
            If (iButtonColor Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(8).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(8).Value = CType(iButtonColor,String)
            End If
            Me.Adapter.UpdateCommand.Parameters(9).Value = CType(Active,Boolean)
            If (ProfileType.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(10).Value = CType(ProfileType.Value,Short)
            Else
                Me.Adapter.UpdateCommand.Parameters(10).Value = Global.System.DBNull.Value
            End If
            Me.Adapter.UpdateCommand.Parameters(11).Value = CType(IDEnable,Boolean)
            If (PIN.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(12).Value = CType(PIN.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(12).Value = Global.System.DBNull.Value
            End If
            Me.Adapter.UpdateCommand.Parameters(13).Value = CType(PINEnable,Boolean)
            Me.Adapter.UpdateCommand.Parameters(14).Value = CType(AutoLunch,Boolean)
            If (AutoLunchTime.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(15).Value = CType(AutoLunchTime.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(15).Value = Global.System.DBNull.Value
            End If
            Me.Adapter.UpdateCommand.Parameters(16).Value = CType(ForcedInOut,Boolean)
            Me.Adapter.UpdateCommand.Parameters(17).Value = CType(SnapToEnable,Boolean)
            Me.Adapter.UpdateCommand.Parameters(18).Value = CType(OnTimeEnable,Boolean)
            If (AltID Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(19).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(19).Value = CType(AltID,String)
            End If
            If (Title Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(20).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(20).Value = CType(Title,String)
            End If
            If (DateStart.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(21).Value = CType(DateStart.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(21).Value = Global.System.DBNull.Value
            End If
            If (DateEnd.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(22).Value = CType(DateEnd.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(22).Value = Global.System.DBNull.Value
            End If
            If (PayRate.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(23).Value = CType(PayRate.Value,Decimal)
            Else
                Me.Adapter.UpdateCommand.Parameters(23).Value = Global.System.DBNull.Value
            End If
            If (QuickbooksID Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(24).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(24).Value = CType(QuickbooksID,String)
            End If
            If (ptrCompany.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(25).Value = CType(ptrCompany.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(25).Value = Global.System.DBNull.Value
            End If
            If (ptrShift.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(26).Value = CType(ptrShift.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(26).Value = Global.System.DBNull.Value
            End If
            If (ptrDepartment.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(27).Value = CType(ptrDepartment.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(27).Value = Global.System.DBNull.Value
            End If
            If (ptrPayType.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(28).Value = CType(ptrPayType.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(28).Value = Global.System.DBNull.Value
            End If
            If (ptrHoliday.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(29).Value = CType(ptrHoliday.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(29).Value = Global.System.DBNull.Value
            End If
            If (ptrLocation.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(30).Value = CType(ptrLocation.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(30).Value = Global.System.DBNull.Value
            End If
            Me.Adapter.UpdateCommand.Parameters(31).Value = CType(Prompt1Enable,Boolean)
            If (ptrJob1.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(32).Value = CType(ptrJob1.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(32).Value = Global.System.DBNull.Value
            End If
            Me.Adapter.UpdateCommand.Parameters(33).Value = CType(DeptChangeEnable,Boolean)
            Me.Adapter.UpdateCommand.Parameters(34).Value = CType(ShiftChangeEnable,Boolean)
            Me.Adapter.UpdateCommand.Parameters(35).Value = CType(KeyCodeEnable,Boolean)
            If (KeyCode Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(36).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(36).Value = CType(KeyCode,String)
            End If
            Me.Adapter.UpdateCommand.Parameters(37).Value = CType(Deleted,Boolean)
            Me.Adapter.UpdateCommand.Parameters(38).Value = CType(Exception,Boolean)
            Me.Adapter.UpdateCommand.Parameters(39).Value = CType(Original_idxProfile,Double)
            Me.Adapter.UpdateCommand.Parameters(40).Value = CType(0,Object)
            Me.Adapter.UpdateCommand.Parameters(41).Value = CType(Original_ptrPerson,Double)
            If (Original_UserID.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(42).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(43).Value = CType(Original_UserID.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(42).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(43).Value = Global.System.DBNull.Value
            End If
            If (Original_NameDisplay Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(44).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(45).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(44).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(45).Value = CType(Original_NameDisplay,String)
            End If
            If (Original_NameLong Is Nothing) Then
                Throw New Global.System.ArgumentNullException("Original_NameLong")
            Else
                Me.Adapter.UpdateCommand.Parameters(46).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(47).Value = CType(Original_NameLong,String)
            End If
            If (Original_iButton Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(48).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(49).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(48).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(49).Value = CType(Original_iButton,String)
            End If
            If (Original_iButtonFamily Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(50).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(51).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(50).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(51).Value = CType(Original_iButtonFamily,String)
            End If
            If (Original_iButtonCS Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(52).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(53).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(52).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(53).Value = CType(Original_iButtonCS,String)
            End If
            If (Original_iButtonColor Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(54).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(55).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(54).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(55).Value = CType(Original_iButtonColor,String)
            End If
            Me.Adapter.UpdateCommand.Parameters(56).Value = CType(0,Object)
            Me.Adapter.UpdateCommand.Parameters(57).Value = CType(Original_Active,Boolean)
            If (Original_ProfileType.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(58).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(59).Value = CType(Original_ProfileType.Value,Short)
            Else
                Me.Adapter.UpdateCommand.Parameters(58).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(59).Value = Global.System.DBNull.Value
            End If
            Me.Adapter.UpdateCommand.Parameters(60).Value = CType(0,Object)
            Me.Adapter.UpdateCommand.Parameters(61).Value = CType(Original_IDEnable,Boolean)
            If (Original_PIN.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(62).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(63).Value = CType(Original_PIN.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(62).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(63).Value = Global.System.DBNull.Value
            End If
            Me.Adapter.UpdateCommand.Parameters(64).Value = CType(0,Object)
            Me.Adapter.UpdateCommand.Parameters(65).Value = CType(Original_PINEnable,Boolean)
            Me.Adapter.UpdateCommand.Parameters(66).Value = CType(0,Object)
            Me.Adapter.UpdateCommand.Parameters(67).Value = CType(Original_AutoLunch,Boolean)
            If (Original_AutoLunchTime.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(68).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(69).Value = CType(Original_AutoLunchTime.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(68).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(69).Value = Global.System.DBNull.Value
            End If
            Me.Adapter.UpdateCommand.Parameters(70).Value = CType(0,Object)
            Me.Adapter.UpdateCommand.Parameters(71).Value = CType(Original_ForcedInOut,Boolean)
            Me.Adapter.UpdateCommand.Parameters(72).Value = CType(0,Object)
            Me.Adapter.UpdateCommand.Parameters(73).Value = CType(Original_SnapToEnable,Boolean)
            Me.Adapter.UpdateCommand.Parameters(74).Value = CType(0,Object)
            Me.Adapter.UpdateCommand.Parameters(75).Value = CType(Original_OnTimeEnable,Boolean)
            If (Original_AltID Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(76).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(77).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(76).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(77).Value = CType(Original_AltID,String)
            End If
            If (Original_Title Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(78).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(79).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(78).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(79).Value = CType(Original_Title,String)
            End If
            If (Original_DateStart.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(80).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(81).Value = CType(Original_DateStart.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(80).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(81).Value = Global.System.DBNull.Value
            End If
            If (Original_DateEnd.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(82).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(83).Value = CType(Original_DateEnd.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(82).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(83).Value = Global.System.DBNull.Value
            End If
            If (Original_PayRate.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(84).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(85).Value = CType(Original_PayRate.Value,Decimal)
            Else
                Me.Adapter.UpdateCommand.Parameters(84).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(85).Value = Global.System.DBNull.Value
            End If
            If (Original_QuickbooksID Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(86).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(87).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(86).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(87).Value = CType(Original_QuickbooksID,String)
            End If
            If (Original_ptrCompany.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(88).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(89).Value = CType(Original_ptrCompany.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(88).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(89).Value = Global.System.DBNull.Value
            End If
            If (Original_ptrShift.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(90).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(91).Value = CType(Original_ptrShift.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(90).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(91).Value = Global.System.DBNull.Value
            End If
            If (Original_ptrDepartment.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(92).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(93).Value = CType(Original_ptrDepartment.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(92).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(93).Value = Global.System.DBNull.Value
            End If
            If (Original_ptrPayType.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(94).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(95).Value = CType(Original_ptrPayType.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(94).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(95).Value = Global.System.DBNull.Value
            End If
            If (Original_ptrHoliday.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(96).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(97).Value = CType(Original_ptrHoliday.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(96).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(97).Value = Global.System.DBNull.Value
            End If
            If (Original_ptrLocation.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(98).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(99).Value = CType(Original_ptrLocation.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(98).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(99).Value = Global.System.DBNull.Value
            End If
            Me.Adapter.UpdateCommand.Parameters(100).Value = CType(0,Object)
            Me.Adapter.UpdateCommand.Parameters(101).Value = CType(Original_Prompt1Enable,Boolean)
            If (Original_ptrJob1.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(102).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(103).Value = CType(Original_ptrJob1.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(102).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(103).Value = Global.System.DBNull.Value
            End If
            Me.Adapter.UpdateCommand.Parameters(104).Value = CType(0,Object)
            Me.Adapter.UpdateCommand.Parameters(105).Value = CType(Original_DeptChangeEnable,Boolean)
            Me.Adapter.UpdateCommand.Parameters(106).Value = CType(0,Object)
            Me.Adapter.UpdateCommand.Parameters(107).Value = CType(Original_ShiftChangeEnable,Boolean)
            Me.Adapter.UpdateCommand.Parameters(108).Value = CType(0,Object)
            Me.Adapter.UpdateCommand.Parameters(109).Value = CType(Original_KeyCodeEnable,Boolean)
            If (Original_KeyCode Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(110).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(111).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(110).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(111).Value = CType(Original_KeyCode,String)
            End If
            Me.Adapter.UpdateCommand.Parameters(112).Value = CType(0,Object)
            Me.Adapter.UpdateCommand.Parameters(113).Value = CType(Original_Deleted,Boolean)
            Me.Adapter.UpdateCommand.Parameters(114).Value = CType(0,Object)
            Me.Adapter.UpdateCommand.Parameters(115).Value = CType(Original_Exception,Boolean)
            Dim previousConnectionState As Global.System.Data.ConnectionState = Me.Adapter.UpdateCommand.Connection.State
            If ((Me.Adapter.UpdateCommand.Connection.State And Global.System.Data.ConnectionState.Open)  _
                        <> Global.System.Data.ConnectionState.Open) Then
                Me.Adapter.UpdateCommand.Connection.Open
            End If
            Try 
                Dim returnValue As Integer = Me.Adapter.UpdateCommand.ExecuteNonQuery
                Return returnValue
            Finally
                If (previousConnectionState = Global.System.Data.ConnectionState.Closed) Then
                    Me.Adapter.UpdateCommand.Connection.Close
                End If
            End Try
        End Function
    End Class
End Namespace
