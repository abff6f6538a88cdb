Option Strict Off
Option Explicit On

Namespace SelreBex2DataSet1TableAdapters
    
    Partial Public Class PlacementsTableAdapter
        Inherits Global.System.ComponentModel.Component
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Insert, true)>  _
        Public Overloads Overridable Function Insert(ByVal PlacementId As String, ByVal CandFirstName As String, ByVal CandLastName As String, ByVal DisplayName As String, ByVal ContactId As String, ByVal ClientName As String, ByVal ClientId As String, ByVal Username As String, ByVal VacancyId As String, ByVal Position As String, ByVal Company As String, ByVal WorkAddress1 As String, ByVal WorkAddress2 As String, ByVal WorkAddress3 As String, ByVal City As String, ByVal Postcode As String, ByVal WorkTel As String, ByVal StartDate As Global.System.Nullable(Of Date), ByVal Fee As String, ByVal Salary As String, ByVal Benefits As String, ByVal PurchaseOrder As String, ByVal InvoiceDate As Global.System.Nullable(Of Date), ByVal InvoiceAmount As String, ByVal RebatePeriod As String, ByVal JobType As String, ByVal Notes As String, ByVal DatePlaced As Global.System.Nullable(Of Date), ByVal PaymentTerms As Global.System.Nullable(Of Integer), ByVal Currency1 As String, ByVal Currency2 As String, ByVal Lastupdate As Global.System.Nullable(Of Date), ByVal Invoiced As Global.System.Nullable(Of Boolean), ByVal RegDate As Global.System.Nullable(Of Date), ByVal Sector As String, ByVal OfferAgreedDate As Global.System.Nullable(Of Date), ByVal ContractSignedDate As Global.System.Nullable(Of Date), ByVal ResignationDate As Global.System.Nullable(Of Date), ByVal LeavingDate As Global.System.Nullable(Of Date), ByVal GuaranteeEndDate As Global.System.Nullable(Of Date), ByVal SurveySendDate As Global.System.Nullable(Of Date), ByVal ReviewDate As Global.System.Nullable(Of Date), ByVal Location As String, ByVal Discipline As String, ByVal CandidateProvider As String, ByVal PercentFeeShare1 As Global.System.Nullable(Of Integer), ByVal PercentFeeShare2 As Global.System.Nullable(Of Integer), ByVal MeetCandidateDate As Global.System.Nullable(Of Date), ByVal FormerCompany As String, ByVal PaymentTermsNotes As String, ByVal EmploymentTerminated As Global.System.Nullable(Of Boolean), ByVal BillableSalary As Global.System.Nullable(Of Decimal), ByVal InvoiceTotal As Global.System.Nullable(Of Decimal), ByVal CandidateSource As String, ByVal NotesId As String, ByVal BillingContact As String, ByVal Restricted As Global.System.Nullable(Of Boolean)) As Integer
            If (PlacementId Is Nothing) Then
                Throw New Global.System.ArgumentNullException("PlacementId")
            Else
                Me.Adapter.InsertCommand.Parameters(0).Value = CType(PlacementId,String)
            End If
            If (CandFirstName Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(1).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(1).Value = CType(CandFirstName,String)
            End If
            If (CandLastName Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(2).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(2).Value = CType(CandLastName,String)
            End If
            If (DisplayName Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(3).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(3).Value = CType(DisplayName,String)
            End If
            If (ContactId Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(4).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(4).Value = CType(ContactId,String)
            End If
            If (ClientName Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(5).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(5).Value = CType(ClientName,String)
            End If
            If (ClientId Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(6).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(6).Value = CType(ClientId,String)
            End If
            If (Username Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(7).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(7).Value = CType(Username,String)
            End If
            If (VacancyId Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(8).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(8).Value = CType(VacancyId,String)
            End If
            If (Position Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(9).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(9).Value = CType(Position,String)
            End If
            If (Company Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(10).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(10).Value = CType(Company,String)
            End If
            If (WorkAddress1 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(11).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(11).Value = CType(WorkAddress1,String)
            End If
            If (WorkAddress2 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(12).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(12).Value = CType(WorkAddress2,String)
            End If
            If (WorkAddress3 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(13).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(13).Value = CType(WorkAddress3,String)
            End If
            If (City Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(14).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(14).Value = CType(City,String)
            End If
            If (Postcode Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(15).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(15).Value = CType(Postcode,String)
            End If
            If (WorkTel Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(16).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(16).Value = CType(WorkTel,String)
            End If
            If (StartDate.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(17).Value = CType(StartDate.Value,Date)
            Else
                Me.Adapter.InsertCommand.Parameters(17).Value = Global.System.DBNull.Value
            End If
            If (Fee Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(18).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(18).Value = CType(Fee,String)
            End If
            If (Salary Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(19).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(19).Value = CType(Salary,String)
            End If
            If (Benefits Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(20).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(20).Value = CType(Benefits,String)
            End If
            If (PurchaseOrder Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(21).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(21).Value = CType(PurchaseOrder,String)
            End If
            If (InvoiceDate.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(22).Value = CType(InvoiceDate.Value,Date)
            Else
                Me.Adapter.InsertCommand.Parameters(22).Value = Global.System.DBNull.Value
            End If
            If (InvoiceAmount Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(23).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(23).Value = CType(InvoiceAmount,String)
            End If
            If (RebatePeriod Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(24).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(24).Value = CType(RebatePeriod,String)
            End If
            If (JobType Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(25).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(25).Value = CType(JobType,String)
            End If
            If (Notes Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(26).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(26).Value = CType(Notes,String)
            End If
            If (DatePlaced.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(27).Value = CType(DatePlaced.Value,Date)
            Else
                Me.Adapter.InsertCommand.Parameters(27).Value = Global.System.DBNull.Value
            End If
            If (PaymentTerms.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(28).Value = CType(PaymentTerms.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(28).Value = Global.System.DBNull.Value
            End If
            If (Currency1 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(29).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(29).Value = CType(Currency1,String)
            End If
            If (Currency2 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(30).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(30).Value = CType(Currency2,String)
            End If
            If (Lastupdate.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(31).Value = CType(Lastupdate.Value,Date)
            Else
                Me.Adapter.InsertCommand.Parameters(31).Value = Global.System.DBNull.Value
            End If
            If (Invoiced.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(32).Value = CType(Invoiced.Value,Boolean)
            Else
                Me.Adapter.InsertCommand.Parameters(32).Value = Global.System.DBNull.Value
            End If
            If (RegDate.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(33).Value = CType(RegDate.Value,Date)
            Else
                Me.Adapter.InsertCommand.Parameters(33).Value = Global.System.DBNull.Value
            End If
            If (Sector Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(34).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(34).Value = CType(Sector,String)
            End If
            If (OfferAgreedDate.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(35).Value = CType(OfferAgreedDate.Value,Date)
            Else
                Me.Adapter.InsertCommand.Parameters(35).Value = Global.System.DBNull.Value
            End If
            If (ContractSignedDate.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(36).Value = CType(ContractSignedDate.Value,Date)
            Else
                Me.Adapter.InsertCommand.Parameters(36).Value = Global.System.DBNull.Value
            End If
            If (ResignationDate.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(37).Value = CType(ResignationDate.Value,Date)
            Else
                Me.Adapter.InsertCommand.Parameters(37).Value = Global.System.DBNull.Value
            End If
            If (LeavingDate.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(38).Value = CType(LeavingDate.Value,Date)
            Else
                Me.Adapter.InsertCommand.Parameters(38).Value = Global.System.DBNull.Value
            End If
            If (GuaranteeEndDate.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(39).Value = CType(GuaranteeEndDate.Value,Date)
            Else
                Me.Adapter.InsertCommand.Parameters(39).Value = Global.System.DBNull.Value
            End If
            If (SurveySendDate.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(40).Value = CType(SurveySendDate.Value,Date)
            Else
                Me.Adapter.InsertCommand.Parameters(40).Value = Global.System.DBNull.Value
            End If
            If (ReviewDate.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(41).Value = CType(ReviewDate.Value,Date)
            Else
                Me.Adapter.InsertCommand.Parameters(41).Value = Global.System.DBNull.Value
            End If
            If (Location Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(42).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(42).Value = CType(Location,String)
            End If
            If (Discipline Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(43).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(43).Value = CType(Discipline,String)
            End If
            If (CandidateProvider Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(44).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(44).Value = CType(CandidateProvider,String)
            End If
            If (PercentFeeShare1.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(45).Value = CType(PercentFeeShare1.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(45).Value = Global.System.DBNull.Value
            End If
            If (PercentFeeShare2.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(46).Value = CType(PercentFeeShare2.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(46).Value = Global.System.DBNull.Value
            End If
            If (MeetCandidateDate.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(47).Value = CType(MeetCandidateDate.Value,Date)
            Else
                Me.Adapter.InsertCommand.Parameters(47).Value = Global.System.DBNull.Value
            End If
            If (FormerCompany Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(48).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(48).Value = CType(FormerCompany,String)
            End If
            If (PaymentTermsNotes Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(49).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(49).Value = CType(PaymentTermsNotes,String)
            End If
            If (EmploymentTerminated.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(50).Value = CType(EmploymentTerminated.Value,Boolean)
            Else
                Me.Adapter.InsertCommand.Parameters(50).Value = Global.System.DBNull.Value
            End If
            If (BillableSalary.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(51).Value = CType(BillableSalary.Value,Decimal)
            Else
                Me.Adapter.InsertCommand.Parameters(51).Value = Global.System.DBNull.Value
            End If
            If (InvoiceTotal.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(52).Value = CType(InvoiceTotal.Value,Decimal)
            Else
                Me.Adapter.InsertCommand.Parameters(52).Value = Global.System.DBNull.Value
            End If
            If (CandidateSource Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(53).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(53).Value = CType(CandidateSource,String)
            End If
            If (NotesId Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(54).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(54).Value = CType(NotesId,String)
            End If
            If (BillingContact Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(55).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(55).Value = CType(BillingContact,String)
            End If
            If (Restricted.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(56).Value = CType(Restricted.Value,Boolean)
            Else
                Me.Adapter.InsertCommand.Parameters(56).Value = Global.System.DBNull.Value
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
