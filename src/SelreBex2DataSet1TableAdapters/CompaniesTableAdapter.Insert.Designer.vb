Option Strict Off
Option Explicit On

Namespace SelreBex2DataSet1TableAdapters
    
    Partial Public Class CompaniesTableAdapter
        Inherits Global.System.ComponentModel.Component
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Insert, true)>  _
        Public Overloads Overridable Function Insert(ByVal CompanyId As String, ByVal CompanyName As String, ByVal Description As String, ByVal WebSite As String, ByVal TelNo As String, ByVal Sector As String, ByVal CompanySkills As String, ByVal CompanyLog As String, ByVal UserId As String, ByVal Owner As String, ByVal RegDate As Global.System.Nullable(Of Date), ByVal Lastupdate As Global.System.Nullable(Of Date), ByVal Postcode As String, ByVal HotList As String, ByVal MoreOnFile As Global.System.Nullable(Of Boolean), ByVal CompanyRegNo As String, ByVal VATNo As String, ByVal AccountsContact As String, ByVal AccountsId As String, ByVal GridEast As Global.System.Nullable(Of Integer), ByVal GridNorth As Global.System.Nullable(Of Integer), ByVal Longitude As Global.System.Nullable(Of Double), ByVal Latitude As Global.System.Nullable(Of Double), ByVal Location As String, ByVal Segment As String, ByVal HasSkills As Global.System.Nullable(Of Boolean), ByVal DateNextCall As Global.System.Nullable(Of Date), ByVal Distance As Global.System.Nullable(Of Integer), ByVal HeadCount As Global.System.Nullable(Of Integer), ByVal ParentCompany As String, ByVal TermsAgreed As Global.System.Nullable(Of Boolean), ByVal ParentCompanyId As String, ByVal LastUser As String, ByVal CompanyStatus As String, ByVal Email As String, ByVal Restricted As Global.System.Nullable(Of Boolean), ByVal StarRating As Global.System.Nullable(Of Integer), ByVal RedFlag As Global.System.Nullable(Of Boolean), ByVal CreditLimit As Global.System.Nullable(Of Decimal), ByVal CurrentInvoiceTotal As Global.System.Nullable(Of Decimal), ByVal SubLocation As String, ByVal Country As String, ByVal SkillsHitCount As Global.System.Nullable(Of Integer), ByVal PrePaidDays As Global.System.Nullable(Of Decimal), ByVal AccessList As String, ByVal IsClient As Global.System.Nullable(Of Boolean), ByVal CompanySource As String, ByVal TimeZoneName As String, ByVal TelTemplate As String, ByVal CareersPageURL As String, ByVal Embargoed As Global.System.Nullable(Of Boolean), ByVal EmbargoExpiry As Global.System.Nullable(Of Date)) As Integer
            If (CompanyId Is Nothing) Then
                Throw New Global.System.ArgumentNullException("CompanyId")
            Else
                Me.Adapter.InsertCommand.Parameters(0).Value = CType(CompanyId,String)
            End If
            If (CompanyName Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(1).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(1).Value = CType(CompanyName,String)
            End If
            If (Description Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(2).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(2).Value = CType(Description,String)
            End If
            If (WebSite Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(3).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(3).Value = CType(WebSite,String)
            End If
            If (TelNo Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(4).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(4).Value = CType(TelNo,String)
            End If
            If (Sector Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(5).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(5).Value = CType(Sector,String)
            End If
            If (CompanySkills Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(6).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(6).Value = CType(CompanySkills,String)
            End If
            If (CompanyLog Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(7).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(7).Value = CType(CompanyLog,String)
            End If
            If (UserId Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(8).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(8).Value = CType(UserId,String)
            End If
            If (Owner Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(9).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(9).Value = CType(Owner,String)
            End If
            If (RegDate.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(10).Value = CType(RegDate.Value,Date)
            Else
                Me.Adapter.InsertCommand.Parameters(10).Value = Global.System.DBNull.Value
            End If
            If (Lastupdate.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(11).Value = CType(Lastupdate.Value,Date)
            Else
                Me.Adapter.InsertCommand.Parameters(11).Value = Global.System.DBNull.Value
            End If
            If (Postcode Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(12).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(12).Value = CType(Postcode,String)
            End If
            If (HotList Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(13).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(13).Value = CType(HotList,String)
            End If
            If (MoreOnFile.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(14).Value = CType(MoreOnFile.Value,Boolean)
            Else
                Me.Adapter.InsertCommand.Parameters(14).Value = Global.System.DBNull.Value
            End If
            If (CompanyRegNo Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(15).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(15).Value = CType(CompanyRegNo,String)
            End If
            If (VATNo Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(16).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(16).Value = CType(VATNo,String)
            End If
            If (AccountsContact Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(17).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(17).Value = CType(AccountsContact,String)
            End If
            If (AccountsId Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(18).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(18).Value = CType(AccountsId,String)
            End If
            If (GridEast.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(19).Value = CType(GridEast.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(19).Value = Global.System.DBNull.Value
            End If
            If (GridNorth.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(20).Value = CType(GridNorth.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(20).Value = Global.System.DBNull.Value
            End If
            If (Longitude.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(21).Value = CType(Longitude.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(21).Value = Global.System.DBNull.Value
            End If
            If (Latitude.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(22).Value = CType(Latitude.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(22).Value = Global.System.DBNull.Value
            End If
            If (Location Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(23).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(23).Value = CType(Location,String)
            End If
            If (Segment Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(24).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(24).Value = CType(Segment,String)
            End If
            If (HasSkills.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(25).Value = CType(HasSkills.Value,Boolean)
            Else
                Me.Adapter.InsertCommand.Parameters(25).Value = Global.System.DBNull.Value
            End If
            If (DateNextCall.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(26).Value = CType(DateNextCall.Value,Date)
            Else
                Me.Adapter.InsertCommand.Parameters(26).Value = Global.System.DBNull.Value
            End If
            If (Distance.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(27).Value = CType(Distance.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(27).Value = Global.System.DBNull.Value
            End If
            If (HeadCount.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(28).Value = CType(HeadCount.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(28).Value = Global.System.DBNull.Value
            End If
            If (ParentCompany Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(29).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(29).Value = CType(ParentCompany,String)
            End If
            If (TermsAgreed.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(30).Value = CType(TermsAgreed.Value,Boolean)
            Else
                Me.Adapter.InsertCommand.Parameters(30).Value = Global.System.DBNull.Value
            End If
            If (ParentCompanyId Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(31).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(31).Value = CType(ParentCompanyId,String)
            End If
            If (LastUser Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(32).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(32).Value = CType(LastUser,String)
            End If
            If (CompanyStatus Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(33).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(33).Value = CType(CompanyStatus,String)
            End If
            If (Email Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(34).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(34).Value = CType(Email,String)
            End If
            If (Restricted.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(35).Value = CType(Restricted.Value,Boolean)
            Else
                Me.Adapter.InsertCommand.Parameters(35).Value = Global.System.DBNull.Value
            End If
            If (StarRating.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(36).Value = CType(StarRating.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(36).Value = Global.System.DBNull.Value
            End If
            If (RedFlag.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(37).Value = CType(RedFlag.Value,Boolean)
            Else
                Me.Adapter.InsertCommand.Parameters(37).Value = Global.System.DBNull.Value
            End If
            If (CreditLimit.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(38).Value = CType(CreditLimit.Value,Decimal)
            Else
                Me.Adapter.InsertCommand.Parameters(38).Value = Global.System.DBNull.Value
            End If
            If (CurrentInvoiceTotal.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(39).Value = CType(CurrentInvoiceTotal.Value,Decimal)
            Else
                Me.Adapter.InsertCommand.Parameters(39).Value = Global.System.DBNull.Value
            End If
            If (SubLocation Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(40).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(40).Value = CType(SubLocation,String)
            End If
            If (Country Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(41).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(41).Value = CType(Country,String)
            End If
            If (SkillsHitCount.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(42).Value = CType(SkillsHitCount.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(42).Value = Global.System.DBNull.Value
            End If
            If (PrePaidDays.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(43).Value = CType(PrePaidDays.Value,Decimal)
            Else
                Me.Adapter.InsertCommand.Parameters(43).Value = Global.System.DBNull.Value
            End If
            If (AccessList Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(44).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(44).Value = CType(AccessList,String)
            End If
            If (IsClient.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(45).Value = CType(IsClient.Value,Boolean)
            Else
                Me.Adapter.InsertCommand.Parameters(45).Value = Global.System.DBNull.Value
            End If
            If (CompanySource Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(46).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(46).Value = CType(CompanySource,String)
            End If
            If (TimeZoneName Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(47).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(47).Value = CType(TimeZoneName,String)
            End If
            If (TelTemplate Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(48).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(48).Value = CType(TelTemplate,String)
            End If
            If (CareersPageURL Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(49).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(49).Value = CType(CareersPageURL,String)
            End If
            If (Embargoed.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(50).Value = CType(Embargoed.Value,Boolean)
            Else
                Me.Adapter.InsertCommand.Parameters(50).Value = Global.System.DBNull.Value
            End If
            If (EmbargoExpiry.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(51).Value = CType(EmbargoExpiry.Value,Date)
            Else
                Me.Adapter.InsertCommand.Parameters(51).Value = Global.System.DBNull.Value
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
