Option Strict Off
Option Explicit On

Partial Public Class SelreBex2DataSet1
    Inherits Global.System.Data.DataSet
    
    Partial Public Class Contracts2Row
        Inherits Global.System.Data.DataRow
        
        Private tableContracts2 As Contracts2DataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property InvoicesTo() As String
            Get
                Try 
                    Return CType(Me(Me.tableContracts2.InvoicesToColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'InvoicesTo' in table 'Contracts2' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableContracts2.InvoicesToColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property Sector() As String
            Get
                Try 
                    Return CType(Me(Me.tableContracts2.SectorColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Sector' in table 'Contracts2' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableContracts2.SectorColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property Segment() As String
            Get
                Try 
                    Return CType(Me(Me.tableContracts2.SegmentColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Segment' in table 'Contracts2' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableContracts2.SegmentColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property SiteName() As String
            Get
                Try 
                    Return CType(Me(Me.tableContracts2.SiteNameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SiteName' in table 'Contracts2' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableContracts2.SiteNameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property ClientAccount() As String
            Get
                Try 
                    Return CType(Me(Me.tableContracts2.ClientAccountColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ClientAccount' in table 'Contracts2' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableContracts2.ClientAccountColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property SiteReference() As String
            Get
                Try 
                    Return CType(Me(Me.tableContracts2.SiteReferenceColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SiteReference' in table 'Contracts2' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableContracts2.SiteReferenceColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property CurrentWeekEnd() As Date
            Get
                Try 
                    Return CType(Me(Me.tableContracts2.CurrentWeekEndColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CurrentWeekEnd' in table 'Contracts2' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableContracts2.CurrentWeekEndColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property OperativeId() As String
            Get
                Try 
                    Return CType(Me(Me.tableContracts2.OperativeIdColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'OperativeId' in table 'Contracts2' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableContracts2.OperativeIdColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property PayRollNo() As String
            Get
                Try 
                    Return CType(Me(Me.tableContracts2.PayRollNoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PayRollNo' in table 'Contracts2' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableContracts2.PayRollNoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property WorkMon() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableContracts2.WorkMonColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'WorkMon' in table 'Contracts2' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableContracts2.WorkMonColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property WorkTue() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableContracts2.WorkTueColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'WorkTue' in table 'Contracts2' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableContracts2.WorkTueColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property WorkWed() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableContracts2.WorkWedColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'WorkWed' in table 'Contracts2' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableContracts2.WorkWedColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property WorkThu() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableContracts2.WorkThuColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'WorkThu' in table 'Contracts2' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableContracts2.WorkThuColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property WorkFri() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableContracts2.WorkFriColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'WorkFri' in table 'Contracts2' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableContracts2.WorkFriColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property WorkSat() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableContracts2.WorkSatColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'WorkSat' in table 'Contracts2' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableContracts2.WorkSatColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property WorkSun() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableContracts2.WorkSunColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'WorkSun' in table 'Contracts2' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableContracts2.WorkSunColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property PAYE() As String
            Get
                Try 
                    Return CType(Me(Me.tableContracts2.PAYEColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PAYE' in table 'Contracts2' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableContracts2.PAYEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property ShiftId() As String
            Get
                Try 
                    Return CType(Me(Me.tableContracts2.ShiftIdColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ShiftId' in table 'Contracts2' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableContracts2.ShiftIdColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property ContractType() As String
            Get
                Try 
                    Return CType(Me(Me.tableContracts2.ContractTypeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ContractType' in table 'Contracts2' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableContracts2.ContractTypeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property StarRating() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableContracts2.StarRatingColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'StarRating' in table 'Contracts2' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableContracts2.StarRatingColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property RegDate() As Date
            Get
                Try 
                    Return CType(Me(Me.tableContracts2.RegDateColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'RegDate' in table 'Contracts2' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableContracts2.RegDateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property NominalCode() As String
            Get
                Try 
                    Return CType(Me(Me.tableContracts2.NominalCodeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'NominalCode' in table 'Contracts2' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableContracts2.NominalCodeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property WorkHours() As String
            Get
                Try 
                    Return CType(Me(Me.tableContracts2.WorkHoursColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'WorkHours' in table 'Contracts2' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableContracts2.WorkHoursColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property ChargeRate() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableContracts2.ChargeRateColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ChargeRate' in table 'Contracts2' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableContracts2.ChargeRateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property PayRate() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableContracts2.PayRateColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PayRate' in table 'Contracts2' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableContracts2.PayRateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property Currency() As String
            Get
                Try 
                    Return CType(Me(Me.tableContracts2.CurrencyColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Currency' in table 'Contracts2' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableContracts2.CurrencyColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property VacancyId() As String
            Get
                Try 
                    Return CType(Me(Me.tableContracts2.VacancyIdColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VacancyId' in table 'Contracts2' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableContracts2.VacancyIdColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property ShiftTimes() As String
            Get
                Try 
                    Return CType(Me(Me.tableContracts2.ShiftTimesColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ShiftTimes' in table 'Contracts2' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableContracts2.ShiftTimesColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property Comments() As String
            Get
                Try 
                    Return CType(Me(Me.tableContracts2.CommentsColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Comments' in table 'Contracts2' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableContracts2.CommentsColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property KeySkill1() As String
            Get
                Try 
                    Return CType(Me(Me.tableContracts2.KeySkill1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'KeySkill1' in table 'Contracts2' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableContracts2.KeySkill1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property KeySkill2() As String
            Get
                Try 
                    Return CType(Me(Me.tableContracts2.KeySkill2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'KeySkill2' in table 'Contracts2' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableContracts2.KeySkill2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property IsExtension() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableContracts2.IsExtensionColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'IsExtension' in table 'Contracts2' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableContracts2.IsExtensionColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property EstimatedValue() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableContracts2.EstimatedValueColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'EstimatedValue' in table 'Contracts2' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableContracts2.EstimatedValueColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property Export() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableContracts2.ExportColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Export' in table 'Contracts2' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableContracts2.ExportColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property Shift() As String
            Get
                Try 
                    Return CType(Me(Me.tableContracts2.ShiftColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Shift' in table 'Contracts2' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableContracts2.ShiftColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property CandidateProvider() As String
            Get
                Try 
                    Return CType(Me(Me.tableContracts2.CandidateProviderColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CandidateProvider' in table 'Contracts2' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableContracts2.CandidateProviderColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property PercentFeeShare() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableContracts2.PercentFeeShareColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PercentFeeShare' in table 'Contracts2' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableContracts2.PercentFeeShareColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property ParentContract() As String
            Get
                Try 
                    Return CType(Me(Me.tableContracts2.ParentContractColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ParentContract' in table 'Contracts2' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableContracts2.ParentContractColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property VATNo() As String
            Get
                Try 
                    Return CType(Me(Me.tableContracts2.VATNoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VATNo' in table 'Contracts2' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableContracts2.VATNoColumn) = value
            End Set
        End Property
        
    End Class
    
End Class
