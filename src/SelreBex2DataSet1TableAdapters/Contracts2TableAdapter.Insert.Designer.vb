Option Strict Off
Option Explicit On

Namespace SelreBex2DataSet1TableAdapters
    
    Partial Public Class Contracts2TableAdapter
        Inherits Global.System.ComponentModel.Component
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Insert, true)>  _
        Public Overloads Overridable Function Insert(ByVal ContractId As String, ByVal CompanyName As String, ByVal CompanyId As String, ByVal ClientId As String, ByVal DisplayName As String, ByVal StartDate As Global.System.Nullable(Of Date), ByVal EndDate As Global.System.Nullable(Of Date), ByVal PurchaseRef As String, ByVal Location As String, ByVal Username As String, ByVal UserId As String, ByVal Payplan As Global.System.Nullable(Of Integer), ByVal StandardHours As Global.System.Nullable(Of Decimal), ByVal Status As String, ByVal Notes As String, ByVal Description As String, ByVal Lastupdate As Global.System.Nullable(Of Date), ByVal ReportTo As String, ByVal InvoicesTo As String, ByVal Sector As String, ByVal Segment As String, ByVal SiteName As String, ByVal ClientAccount As String, ByVal SiteReference As String, ByVal CurrentWeekEnd As Global.System.Nullable(Of Date), ByVal OperativeId As String, ByVal PayRollNo As String, ByVal WorkMon As Global.System.Nullable(Of Boolean), ByVal WorkTue As Global.System.Nullable(Of Boolean), ByVal WorkWed As Global.System.Nullable(Of Boolean), ByVal WorkThu As Global.System.Nullable(Of Boolean), ByVal WorkFri As Global.System.Nullable(Of Boolean), ByVal WorkSat As Global.System.Nullable(Of Boolean), ByVal WorkSun As Global.System.Nullable(Of Boolean), ByVal PAYE As String, ByVal ShiftId As String, ByVal ContractType As String, ByVal StarRating As Global.System.Nullable(Of Integer), ByVal RegDate As Global.System.Nullable(Of Date), ByVal NominalCode As String, ByVal WorkHours As String, ByVal ChargeRate As Global.System.Nullable(Of Decimal), ByVal PayRate As Global.System.Nullable(Of Decimal), ByVal Currency As String, ByVal VacancyId As String, ByVal ShiftTimes As String, ByVal Comments As String, ByVal KeySkill1 As String, ByVal KeySkill2 As String, ByVal IsExtension As Global.System.Nullable(Of Boolean), ByVal EstimatedValue As Global.System.Nullable(Of Decimal), ByVal Export As Global.System.Nullable(Of Boolean), ByVal Shift As String, ByVal CandidateProvider As String, ByVal PercentFeeShare As Global.System.Nullable(Of Integer), ByVal ParentContract As String, ByVal VATNo As String, ByVal VATExempt As Global.System.Nullable(Of Boolean), ByVal SentToDashboard As Global.System.Nullable(Of Boolean)) As Integer
            If (ContractId Is Nothing) Then
                Throw New Global.System.ArgumentNullException("ContractId")
            Else
                Me.Adapter.InsertCommand.Parameters(0).Value = CType(ContractId,String)
            End If
            If (CompanyName Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(1).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(1).Value = CType(CompanyName,String)
            End If
            If (CompanyId Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(2).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(2).Value = CType(CompanyId,String)
            End If
            If (ClientId Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(3).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(3).Value = CType(ClientId,String)
            End If
            If (DisplayName Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(4).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(4).Value = CType(DisplayName,String)
            End If
            If (StartDate.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(5).Value = CType(StartDate.Value,Date)
            Else
                Me.Adapter.InsertCommand.Parameters(5).Value = Global.System.DBNull.Value
            End If
            If (EndDate.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(6).Value = CType(EndDate.Value,Date)
            Else
                Me.Adapter.InsertCommand.Parameters(6).Value = Global.System.DBNull.Value
            End If
            If (PurchaseRef Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(7).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(7).Value = CType(PurchaseRef,String)
            End If
            If (Location Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(8).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(8).Value = CType(Location,String)
            End If
            If (Username Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(9).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(9).Value = CType(Username,String)
            End If
            If (UserId Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(10).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(10).Value = CType(UserId,String)
            End If
            If (Payplan.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(11).Value = CType(Payplan.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(11).Value = Global.System.DBNull.Value
            End If
            If (StandardHours.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(12).Value = CType(StandardHours.Value,Decimal)
            Else
                Me.Adapter.InsertCommand.Parameters(12).Value = Global.System.DBNull.Value
            End If
            If (Status Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(13).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(13).Value = CType(Status,String)
            End If
            If (Notes Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(14).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(14).Value = CType(Notes,String)
            End If
            If (Description Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(15).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(15).Value = CType(Description,String)
            End If
            If (Lastupdate.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(16).Value = CType(Lastupdate.Value,Date)
            Else
                Me.Adapter.InsertCommand.Parameters(16).Value = Global.System.DBNull.Value
            End If
            If (ReportTo Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(17).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(17).Value = CType(ReportTo,String)
            End If
            If (InvoicesTo Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(18).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(18).Value = CType(InvoicesTo,String)
            End If
            If (Sector Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(19).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(19).Value = CType(Sector,String)
            End If
            If (Segment Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(20).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(20).Value = CType(Segment,String)
            End If
            If (SiteName Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(21).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(21).Value = CType(SiteName,String)
            End If
            If (ClientAccount Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(22).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(22).Value = CType(ClientAccount,String)
            End If
            If (SiteReference Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(23).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(23).Value = CType(SiteReference,String)
            End If
            If (CurrentWeekEnd.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(24).Value = CType(CurrentWeekEnd.Value,Date)
            Else
                Me.Adapter.InsertCommand.Parameters(24).Value = Global.System.DBNull.Value
            End If
            If (OperativeId Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(25).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(25).Value = CType(OperativeId,String)
            End If
            If (PayRollNo Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(26).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(26).Value = CType(PayRollNo,String)
            End If
            If (WorkMon.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(27).Value = CType(WorkMon.Value,Boolean)
            Else
                Me.Adapter.InsertCommand.Parameters(27).Value = Global.System.DBNull.Value
            End If
            If (WorkTue.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(28).Value = CType(WorkTue.Value,Boolean)
            Else
                Me.Adapter.InsertCommand.Parameters(28).Value = Global.System.DBNull.Value
            End If
            If (WorkWed.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(29).Value = CType(WorkWed.Value,Boolean)
            Else
                Me.Adapter.InsertCommand.Parameters(29).Value = Global.System.DBNull.Value
            End If
            If (WorkThu.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(30).Value = CType(WorkThu.Value,Boolean)
            Else
                Me.Adapter.InsertCommand.Parameters(30).Value = Global.System.DBNull.Value
            End If
            If (WorkFri.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(31).Value = CType(WorkFri.Value,Boolean)
            Else
                Me.Adapter.InsertCommand.Parameters(31).Value = Global.System.DBNull.Value
            End If
            If (WorkSat.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(32).Value = CType(WorkSat.Value,Boolean)
            Else
                Me.Adapter.InsertCommand.Parameters(32).Value = Global.System.DBNull.Value
            End If
            If (WorkSun.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(33).Value = CType(WorkSun.Value,Boolean)
            Else
                Me.Adapter.InsertCommand.Parameters(33).Value = Global.System.DBNull.Value
            End If
            If (PAYE Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(34).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(34).Value = CType(PAYE,String)
            End If
            If (ShiftId Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(35).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(35).Value = CType(ShiftId,String)
            End If
            If (ContractType Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(36).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(36).Value = CType(ContractType,String)
            End If
            If (StarRating.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(37).Value = CType(StarRating.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(37).Value = Global.System.DBNull.Value
            End If
            If (RegDate.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(38).Value = CType(RegDate.Value,Date)
            Else
                Me.Adapter.InsertCommand.Parameters(38).Value = Global.System.DBNull.Value
            End If
            If (NominalCode Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(39).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(39).Value = CType(NominalCode,String)
            End If
            If (WorkHours Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(40).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(40).Value = CType(WorkHours,String)
            End If
            If (ChargeRate.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(41).Value = CType(ChargeRate.Value,Decimal)
            Else
                Me.Adapter.InsertCommand.Parameters(41).Value = Global.System.DBNull.Value
            End If
            If (PayRate.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(42).Value = CType(PayRate.Value,Decimal)
            Else
                Me.Adapter.InsertCommand.Parameters(42).Value = Global.System.DBNull.Value
            End If
            If (Currency Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(43).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(43).Value = CType(Currency,String)
            End If
            If (VacancyId Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(44).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(44).Value = CType(VacancyId,String)
            End If
            If (ShiftTimes Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(45).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(45).Value = CType(ShiftTimes,String)
            End If
            If (Comments Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(46).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(46).Value = CType(Comments,String)
            End If
            If (KeySkill1 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(47).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(47).Value = CType(KeySkill1,String)
            End If
            If (KeySkill2 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(48).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(48).Value = CType(KeySkill2,String)
            End If
            If (IsExtension.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(49).Value = CType(IsExtension.Value,Boolean)
            Else
                Me.Adapter.InsertCommand.Parameters(49).Value = Global.System.DBNull.Value
            End If
            If (EstimatedValue.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(50).Value = CType(EstimatedValue.Value,Decimal)
            Else
                Me.Adapter.InsertCommand.Parameters(50).Value = Global.System.DBNull.Value
            End If
            If (Export.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(51).Value = CType(Export.Value,Boolean)
            Else
                Me.Adapter.InsertCommand.Parameters(51).Value = Global.System.DBNull.Value
            End If
            If (Shift Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(52).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(52).Value = CType(Shift,String)
            End If
            If (CandidateProvider Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(53).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(53).Value = CType(CandidateProvider,String)
            End If
            If (PercentFeeShare.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(54).Value = CType(PercentFeeShare.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(54).Value = Global.System.DBNull.Value
            End If
            If (ParentContract Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(55).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(55).Value = CType(ParentContract,String)
            End If
            If (VATNo Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(56).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(56).Value = CType(VATNo,String)
            End If
            If (VATExempt.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(57).Value = CType(VATExempt.Value,Boolean)
            Else
                Me.Adapter.InsertCommand.Parameters(57).Value = Global.System.DBNull.Value
            End If
            If (SentToDashboard.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(58).Value = CType(SentToDashboard.Value,Boolean)
            Else
                Me.Adapter.InsertCommand.Parameters(58).Value = Global.System.DBNull.Value
            End If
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
    End Class
    
End Namespace
