Option Strict Off
Option Explicit On

Namespace SelreBex2DataSet1TableAdapters
    
    Partial Public Class InvoicesTableAdapter
        Inherits Global.System.ComponentModel.Component
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Insert, true)>  _
        Public Overloads Overridable Function Insert(ByVal InvoiceId As String, ByVal InvoiceType As String, ByVal InvoiceNumber As String, ByVal InvoiceDate As Global.System.Nullable(Of Date), ByVal OriginalNo As String, ByVal OriginalId As String, ByVal OriginatingCountry As String, ByVal OriginatingOffice As String, ByVal RegDate As Global.System.Nullable(Of Date), ByVal Lastupdate As Global.System.Nullable(Of Date), ByVal _ReadOnly As Global.System.Nullable(Of Boolean), ByVal Username As String, ByVal UserId As String, ByVal CompanyName As String, ByVal CompanyId As String, ByVal ClientName As String, ByVal ClientId As String, ByVal VacancyId As String, ByVal Position As String, ByVal Sector As String, ByVal Discipline As String, ByVal JobLocation As String, ByVal PlacementId As String, ByVal CandidateName As String, ByVal CandidateId As String, ByVal StartDate As Global.System.Nullable(Of Date), ByVal CandidateSource As String, ByVal WIPStatus As String, ByVal InvoiceNotes As String, ByVal Currency As String, ByVal CurrencyId As String, ByVal CurrencyRate As Global.System.Nullable(Of Decimal), ByVal VATRate As Global.System.Nullable(Of Decimal), ByVal InvoiceNetTotal As Global.System.Nullable(Of Decimal), ByVal VATAmount As Global.System.Nullable(Of Decimal), ByVal InvoiceGrossTotal As Global.System.Nullable(Of Decimal), ByVal GBPTotalNet As Global.System.Nullable(Of Decimal), ByVal GBPTotalGross As Global.System.Nullable(Of Decimal), ByVal ForecastPaymentDate As Global.System.Nullable(Of Date), ByVal PaymentDate As Global.System.Nullable(Of Date), ByVal PaymentAmount As Global.System.Nullable(Of Decimal), ByVal PaymentNotes As String, ByVal MovementDate As Global.System.Nullable(Of Date), ByVal PaymentMade As Global.System.Nullable(Of Boolean), ByVal ContactTel As String, ByVal ContactEmail As String, ByVal BillingAddress1 As String, ByVal BillingAddress2 As String, ByVal BillingAddress3 As String, ByVal BillingCity As String, ByVal BillingPostcode As String, ByVal CostOfSale As Global.System.Nullable(Of Decimal), ByVal BusinessTaxRate As Global.System.Nullable(Of Decimal), ByVal Origination As String, ByVal DebtorOffice As String, ByVal InvoiceStatus As String) As Integer
            If (InvoiceId Is Nothing) Then
                Throw New Global.System.ArgumentNullException("InvoiceId")
            Else
                Me.Adapter.InsertCommand.Parameters(0).Value = CType(InvoiceId,String)
            End If
            If (InvoiceType Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(1).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(1).Value = CType(InvoiceType,String)
            End If
            If (InvoiceNumber Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(2).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(2).Value = CType(InvoiceNumber,String)
            End If
            If (InvoiceDate.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(3).Value = CType(InvoiceDate.Value,Date)
            Else
                Me.Adapter.InsertCommand.Parameters(3).Value = Global.System.DBNull.Value
            End If
            If (OriginalNo Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(4).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(4).Value = CType(OriginalNo,String)
            End If
            If (OriginalId Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(5).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(5).Value = CType(OriginalId,String)
            End If
            If (OriginatingCountry Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(6).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(6).Value = CType(OriginatingCountry,String)
            End If
            If (OriginatingOffice Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(7).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(7).Value = CType(OriginatingOffice,String)
            End If
            If (RegDate.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(8).Value = CType(RegDate.Value,Date)
            Else
                Me.Adapter.InsertCommand.Parameters(8).Value = Global.System.DBNull.Value
            End If
            If (Lastupdate.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(9).Value = CType(Lastupdate.Value,Date)
            Else
                Me.Adapter.InsertCommand.Parameters(9).Value = Global.System.DBNull.Value
            End If
            If (_ReadOnly.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(10).Value = CType(_ReadOnly.Value,Boolean)
            Else
                Me.Adapter.InsertCommand.Parameters(10).Value = Global.System.DBNull.Value
            End If
            If (Username Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(11).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(11).Value = CType(Username,String)
            End If
            If (UserId Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(12).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(12).Value = CType(UserId,String)
            End If
            If (CompanyName Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(13).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(13).Value = CType(CompanyName,String)
            End If
            If (CompanyId Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(14).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(14).Value = CType(CompanyId,String)
            End If
            If (ClientName Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(15).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(15).Value = CType(ClientName,String)
            End If
            If (ClientId Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(16).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(16).Value = CType(ClientId,String)
            End If
            If (VacancyId Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(17).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(17).Value = CType(VacancyId,String)
            End If
            If (Position Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(18).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(18).Value = CType(Position,String)
            End If
            If (Sector Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(19).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(19).Value = CType(Sector,String)
            End If
            If (Discipline Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(20).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(20).Value = CType(Discipline,String)
            End If
            If (JobLocation Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(21).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(21).Value = CType(JobLocation,String)
            End If
            If (PlacementId Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(22).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(22).Value = CType(PlacementId,String)
            End If
            If (CandidateName Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(23).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(23).Value = CType(CandidateName,String)
            End If
            If (CandidateId Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(24).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(24).Value = CType(CandidateId,String)
            End If
            If (StartDate.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(25).Value = CType(StartDate.Value,Date)
            Else
                Me.Adapter.InsertCommand.Parameters(25).Value = Global.System.DBNull.Value
            End If
            If (CandidateSource Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(26).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(26).Value = CType(CandidateSource,String)
            End If
            If (WIPStatus Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(27).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(27).Value = CType(WIPStatus,String)
            End If
            If (InvoiceNotes Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(28).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(28).Value = CType(InvoiceNotes,String)
            End If
            If (Currency Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(29).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(29).Value = CType(Currency,String)
            End If
            If (CurrencyId Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(30).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(30).Value = CType(CurrencyId,String)
            End If
            If (CurrencyRate.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(31).Value = CType(CurrencyRate.Value,Decimal)
            Else
                Me.Adapter.InsertCommand.Parameters(31).Value = Global.System.DBNull.Value
            End If
            If (VATRate.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(32).Value = CType(VATRate.Value,Decimal)
            Else
                Me.Adapter.InsertCommand.Parameters(32).Value = Global.System.DBNull.Value
            End If
            If (InvoiceNetTotal.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(33).Value = CType(InvoiceNetTotal.Value,Decimal)
            Else
                Me.Adapter.InsertCommand.Parameters(33).Value = Global.System.DBNull.Value
            End If
            If (VATAmount.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(34).Value = CType(VATAmount.Value,Decimal)
            Else
                Me.Adapter.InsertCommand.Parameters(34).Value = Global.System.DBNull.Value
            End If
            If (InvoiceGrossTotal.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(35).Value = CType(InvoiceGrossTotal.Value,Decimal)
            Else
                Me.Adapter.InsertCommand.Parameters(35).Value = Global.System.DBNull.Value
            End If
            If (GBPTotalNet.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(36).Value = CType(GBPTotalNet.Value,Decimal)
            Else
                Me.Adapter.InsertCommand.Parameters(36).Value = Global.System.DBNull.Value
            End If
            If (GBPTotalGross.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(37).Value = CType(GBPTotalGross.Value,Decimal)
            Else
                Me.Adapter.InsertCommand.Parameters(37).Value = Global.System.DBNull.Value
            End If
            If (ForecastPaymentDate.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(38).Value = CType(ForecastPaymentDate.Value,Date)
            Else
                Me.Adapter.InsertCommand.Parameters(38).Value = Global.System.DBNull.Value
            End If
            If (PaymentDate.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(39).Value = CType(PaymentDate.Value,Date)
            Else
                Me.Adapter.InsertCommand.Parameters(39).Value = Global.System.DBNull.Value
            End If
            If (PaymentAmount.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(40).Value = CType(PaymentAmount.Value,Decimal)
            Else
                Me.Adapter.InsertCommand.Parameters(40).Value = Global.System.DBNull.Value
            End If
            If (PaymentNotes Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(41).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(41).Value = CType(PaymentNotes,String)
            End If
            If (MovementDate.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(42).Value = CType(MovementDate.Value,Date)
            Else
                Me.Adapter.InsertCommand.Parameters(42).Value = Global.System.DBNull.Value
            End If
            If (PaymentMade.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(43).Value = CType(PaymentMade.Value,Boolean)
            Else
                Me.Adapter.InsertCommand.Parameters(43).Value = Global.System.DBNull.Value
            End If
            If (ContactTel Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(44).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(44).Value = CType(ContactTel,String)
            End If
            If (ContactEmail Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(45).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(45).Value = CType(ContactEmail,String)
            End If
            If (BillingAddress1 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(46).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(46).Value = CType(BillingAddress1,String)
            End If
            If (BillingAddress2 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(47).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(47).Value = CType(BillingAddress2,String)
            End If
            If (BillingAddress3 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(48).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(48).Value = CType(BillingAddress3,String)
            End If
            If (BillingCity Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(49).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(49).Value = CType(BillingCity,String)
            End If
            If (BillingPostcode Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(50).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(50).Value = CType(BillingPostcode,String)
            End If
            If (CostOfSale.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(51).Value = CType(CostOfSale.Value,Decimal)
            Else
                Me.Adapter.InsertCommand.Parameters(51).Value = Global.System.DBNull.Value
            End If
            If (BusinessTaxRate.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(52).Value = CType(BusinessTaxRate.Value,Decimal)
            Else
                Me.Adapter.InsertCommand.Parameters(52).Value = Global.System.DBNull.Value
            End If
            If (Origination Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(53).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(53).Value = CType(Origination,String)
            End If
            If (DebtorOffice Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(54).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(54).Value = CType(DebtorOffice,String)
            End If
            If (InvoiceStatus Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(55).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(55).Value = CType(InvoiceStatus,String)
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
