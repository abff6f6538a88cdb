Namespace SelreBex2DataSet1TableAdapters
    
    Partial Public Class CandidatesTableAdapter
        Inherits Global.System.ComponentModel.Component
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Insert, true)>  _
        Public Overloads Overridable Function Insert(ByVal ContactId As String, ByVal Descriptor As Global.System.Nullable(Of Integer), ByVal DoB As Global.System.Nullable(Of Date), ByVal NINumber As String, ByVal Nationality As String, ByVal WorkPermitRequired As Global.System.Nullable(Of Boolean), ByVal Availability As Global.System.Nullable(Of Date), ByVal DriveLicence As Global.System.Nullable(Of Boolean), ByVal CanRelocate As Global.System.Nullable(Of Boolean), ByVal RefsChecked As Global.System.Nullable(Of Boolean), ByVal Placed As Global.System.Nullable(Of Boolean), ByVal PermanentJob As String, ByVal FullTimeJob As String, ByVal SubLocation As String, ByVal PositionWanted As String, ByVal SectorWanted As String, ByVal SalaryWanted As Global.System.Nullable(Of Integer), ByVal JobType As String, ByVal CurrentSalary As Global.System.Nullable(Of Integer), ByVal ReasonDeclined As String, ByVal StartDate As Global.System.Nullable(Of Date), ByVal StartingSalary As String, ByVal SegmentWanted As String, ByVal HasCSCS As Global.System.Nullable(Of Boolean), ByVal CSCSNo As String, ByVal HasWorkPermit As Global.System.Nullable(Of Boolean), ByVal PayRollNo As String, ByVal RejectedKQ As Global.System.Nullable(Of Boolean), ByVal RejectedComp As Global.System.Nullable(Of Boolean), ByVal InvitedToAC As Global.System.Nullable(Of Boolean), ByVal Benefits As String, ByVal IsContractor As Global.System.Nullable(Of Boolean), ByVal LocationWanted As String, ByVal Currency1 As String, ByVal Currency2 As String, ByVal Currency3 As String, ByVal Nationality2 As String, ByVal NoticePeriod As String, ByVal Lastupdate As Global.System.Nullable(Of Date), ByVal Bonus As String, ByVal CanWorkAbroad As Global.System.Nullable(Of Boolean), ByVal DateSalaryEntered As Global.System.Nullable(Of Date), ByVal AvailabilityStatus As String, ByVal JobNotes As String, ByVal DateCVAdded As Global.System.Nullable(Of Date), ByVal UmbrellaCompany As String, ByVal SalaryWanted2 As Global.System.Nullable(Of Integer), ByVal Negotiable As Global.System.Nullable(Of Boolean)) As Integer
            If (ContactId Is Nothing) Then
                Throw New Global.System.ArgumentNullException("ContactId")
            Else
                Me.Adapter.InsertCommand.Parameters(0).Value = CType(ContactId,String)
            End If
            If (Descriptor.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(1).Value = CType(Descriptor.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(1).Value = Global.System.DBNull.Value
            End If
            If (DoB.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(2).Value = CType(DoB.Value,Date)
            Else
                Me.Adapter.InsertCommand.Parameters(2).Value = Global.System.DBNull.Value
            End If
            If (NINumber Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(3).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(3).Value = CType(NINumber,String)
            End If
            If (Nationality Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(4).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(4).Value = CType(Nationality,String)
            End If
            If (WorkPermitRequired.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(5).Value = CType(WorkPermitRequired.Value,Boolean)
            Else
                Me.Adapter.InsertCommand.Parameters(5).Value = Global.System.DBNull.Value
            End If
            If (Availability.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(6).Value = CType(Availability.Value,Date)
            Else
                Me.Adapter.InsertCommand.Parameters(6).Value = Global.System.DBNull.Value
            End If
            If (DriveLicence.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(7).Value = CType(DriveLicence.Value,Boolean)
            Else
                Me.Adapter.InsertCommand.Parameters(7).Value = Global.System.DBNull.Value
            End If
            If (CanRelocate.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(8).Value = CType(CanRelocate.Value,Boolean)
            Else
                Me.Adapter.InsertCommand.Parameters(8).Value = Global.System.DBNull.Value
            End If
            If (RefsChecked.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(9).Value = CType(RefsChecked.Value,Boolean)
            Else
                Me.Adapter.InsertCommand.Parameters(9).Value = Global.System.DBNull.Value
            End If
            If (Placed.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(10).Value = CType(Placed.Value,Boolean)
            Else
                Me.Adapter.InsertCommand.Parameters(10).Value = Global.System.DBNull.Value
            End If
            If (PermanentJob Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(11).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(11).Value = CType(PermanentJob,String)
            End If
            If (FullTimeJob Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(12).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(12).Value = CType(FullTimeJob,String)
            End If
            If (SubLocation Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(13).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(13).Value = CType(SubLocation,String)
            End If
            If (PositionWanted Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(14).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(14).Value = CType(PositionWanted,String)
            End If
            If (SectorWanted Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(15).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(15).Value = CType(SectorWanted,String)
            End If
            If (SalaryWanted.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(16).Value = CType(SalaryWanted.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(16).Value = Global.System.DBNull.Value
            End If
            If (JobType Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(17).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(17).Value = CType(JobType,String)
            End If
            If (CurrentSalary.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(18).Value = CType(CurrentSalary.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(18).Value = Global.System.DBNull.Value
            End If
            If (ReasonDeclined Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(19).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(19).Value = CType(ReasonDeclined,String)
            End If
            If (StartDate.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(20).Value = CType(StartDate.Value,Date)
            Else
                Me.Adapter.InsertCommand.Parameters(20).Value = Global.System.DBNull.Value
            End If
            If (StartingSalary Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(21).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(21).Value = CType(StartingSalary,String)
            End If
            If (SegmentWanted Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(22).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(22).Value = CType(SegmentWanted,String)
            End If
            If (HasCSCS.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(23).Value = CType(HasCSCS.Value,Boolean)
            Else
                Me.Adapter.InsertCommand.Parameters(23).Value = Global.System.DBNull.Value
            End If
            If (CSCSNo Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(24).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(24).Value = CType(CSCSNo,String)
            End If
            If (HasWorkPermit.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(25).Value = CType(HasWorkPermit.Value,Boolean)
            Else
                Me.Adapter.InsertCommand.Parameters(25).Value = Global.System.DBNull.Value
            End If
            If (PayRollNo Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(26).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(26).Value = CType(PayRollNo,String)
            End If
            If (RejectedKQ.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(27).Value = CType(RejectedKQ.Value,Boolean)
            Else
                Me.Adapter.InsertCommand.Parameters(27).Value = Global.System.DBNull.Value
            End If
            If (RejectedComp.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(28).Value = CType(RejectedComp.Value,Boolean)
            Else
                Me.Adapter.InsertCommand.Parameters(28).Value = Global.System.DBNull.Value
            End If
            If (InvitedToAC.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(29).Value = CType(InvitedToAC.Value,Boolean)
            Else
                Me.Adapter.InsertCommand.Parameters(29).Value = Global.System.DBNull.Value
            End If
            If (Benefits Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(30).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(30).Value = CType(Benefits,String)
            End If
            If (IsContractor.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(31).Value = CType(IsContractor.Value,Boolean)
            Else
                Me.Adapter.InsertCommand.Parameters(31).Value = Global.System.DBNull.Value
            End If
            If (LocationWanted Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(32).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(32).Value = CType(LocationWanted,String)
            End If
            If (Currency1 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(33).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(33).Value = CType(Currency1,String)
            End If
            If (Currency2 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(34).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(34).Value = CType(Currency2,String)
            End If
            If (Currency3 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(35).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(35).Value = CType(Currency3,String)
            End If
            If (Nationality2 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(36).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(36).Value = CType(Nationality2,String)
            End If
            If (NoticePeriod Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(37).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(37).Value = CType(NoticePeriod,String)
            End If
            If (Lastupdate.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(38).Value = CType(Lastupdate.Value,Date)
            Else
                Me.Adapter.InsertCommand.Parameters(38).Value = Global.System.DBNull.Value
            End If
            If (Bonus Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(39).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(39).Value = CType(Bonus,String)
            End If
            If (CanWorkAbroad.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(40).Value = CType(CanWorkAbroad.Value,Boolean)
            Else
                Me.Adapter.InsertCommand.Parameters(40).Value = Global.System.DBNull.Value
            End If
            If (DateSalaryEntered.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(41).Value = CType(DateSalaryEntered.Value,Date)
            Else
                Me.Adapter.InsertCommand.Parameters(41).Value = Global.System.DBNull.Value
            End If
            If (AvailabilityStatus Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(42).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(42).Value = CType(AvailabilityStatus,String)
            End If
            If (JobNotes Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(43).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(43).Value = CType(JobNotes,String)
            End If
            If (DateCVAdded.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(44).Value = CType(DateCVAdded.Value,Date)
            Else
                Me.Adapter.InsertCommand.Parameters(44).Value = Global.System.DBNull.Value
            End If
            If (UmbrellaCompany Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(45).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(45).Value = CType(UmbrellaCompany,String)
            End If
            If (SalaryWanted2.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(46).Value = CType(SalaryWanted2.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(46).Value = Global.System.DBNull.Value
            End If
            If (Negotiable.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(47).Value = CType(Negotiable.Value,Boolean)
            Else
                Me.Adapter.InsertCommand.Parameters(47).Value = Global.System.DBNull.Value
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
