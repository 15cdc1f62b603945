Option Strict Off
Option Explicit On

Namespace vellaLix.UI
Partial Public Class AppointmentDayList
    Inherits Global.System.Data.DataSet
    
    Partial Public Class PostcodeRow
        Inherits Global.System.Data.DataRow
        
        Private tablePostcode As PostcodeDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Suburb() As String
            Get
                Return CType(Me(Me.tablePostcode.SuburbColumn),String)
            End Get
            Set
                Me(Me.tablePostcode.SuburbColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property StateID() As Integer
            Get
                Return CType(Me(Me.tablePostcode.StateIDColumn),Integer)
            End Get
            Set
                Me(Me.tablePostcode.StateIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Postcode() As String
            Get
                Return CType(Me(Me.tablePostcode.PostcodeColumn),String)
            End Get
            Set
                Me(Me.tablePostcode.PostcodeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PostcodeGUID() As System.Guid
            Get
                Return CType(Me(Me.tablePostcode.PostcodeGUIDColumn),System.Guid)
            End Get
            Set
                Me(Me.tablePostcode.PostcodeGUIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property AddressRow() As AddressRow
            Get
                Return CType(Me.GetParentRow(Me.Table.ParentRelations("Address_Postcode")),AddressRow)
            End Get
            Set
                Me.SetParentRow(value, Me.Table.ParentRelations("Address_Postcode"))
            End Set
        End Property
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class ReferrersRow
        Inherits Global.System.Data.DataRow
        
        Private tableReferrers As ReferrersDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableReferrers = CType(Me.Table,ReferrersDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ReferrerFirstName() As String
            Get
                Try 
                    Return CType(Me(Me.tableReferrers.ReferrerFirstNameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ReferrerFirstName' in table 'Referrers' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableReferrers.ReferrerFirstNameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ReferrerLastName() As String
            Get
                Try 
                    Return CType(Me(Me.tableReferrers.ReferrerLastNameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ReferrerLastName' in table 'Referrers' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableReferrers.ReferrerLastNameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ReferrerOrganisation() As String
            Get
                Try 
                    Return CType(Me(Me.tableReferrers.ReferrerOrganisationColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ReferrerOrganisation' in table 'Referrers' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableReferrers.ReferrerOrganisationColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ReferrerCreated() As Date
            Get
                Return CType(Me(Me.tableReferrers.ReferrerCreatedColumn),Date)
            End Get
            Set
                Me(Me.tableReferrers.ReferrerCreatedColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ReferrerPhone1() As String
            Get
                Try 
                    Return CType(Me(Me.tableReferrers.ReferrerPhone1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ReferrerPhone1' in table 'Referrers' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableReferrers.ReferrerPhone1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ReferrerPhone2() As String
            Get
                Try 
                    Return CType(Me(Me.tableReferrers.ReferrerPhone2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ReferrerPhone2' in table 'Referrers' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableReferrers.ReferrerPhone2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ReferrerFax() As String
            Get
                Try 
                    Return CType(Me(Me.tableReferrers.ReferrerFaxColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ReferrerFax' in table 'Referrers' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableReferrers.ReferrerFaxColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ReferrerAddressLine1() As String
            Get
                Try 
                    Return CType(Me(Me.tableReferrers.ReferrerAddressLine1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ReferrerAddressLine1' in table 'Referrers' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableReferrers.ReferrerAddressLine1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ReferrerAddressLine2() As String
            Get
                Try 
                    Return CType(Me(Me.tableReferrers.ReferrerAddressLine2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ReferrerAddressLine2' in table 'Referrers' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableReferrers.ReferrerAddressLine2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ReferrerProviderID() As String
            Get
                Try 
                    Return CType(Me(Me.tableReferrers.ReferrerProviderIDColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ReferrerProviderID' in table 'Referrers' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableReferrers.ReferrerProviderIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ReferrerEmail() As String
            Get
                Try 
                    Return CType(Me(Me.tableReferrers.ReferrerEmailColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ReferrerEmail' in table 'Referrers' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableReferrers.ReferrerEmailColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ReferrerGUID() As System.Guid
            Get
                Return CType(Me(Me.tableReferrers.ReferrerGUIDColumn),System.Guid)
            End Get
            Set
                Me(Me.tableReferrers.ReferrerGUIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ReferralSourceGUID() As System.Guid
            Get
                Try 
                    Return CType(Me(Me.tableReferrers.ReferralSourceGUIDColumn),System.Guid)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ReferralSourceGUID' in table 'Referrers' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableReferrers.ReferralSourceGUIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ReferrerTitleGUID() As System.Guid
            Get
                Try 
                    Return CType(Me(Me.tableReferrers.ReferrerTitleGUIDColumn),System.Guid)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ReferrerTitleGUID' in table 'Referrers' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableReferrers.ReferrerTitleGUIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ReferrerPostcodeGUID() As System.Guid
            Get
                Try 
                    Return CType(Me(Me.tableReferrers.ReferrerPostcodeGUIDColumn),System.Guid)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ReferrerPostcodeGUID' in table 'Referrers' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableReferrers.ReferrerPostcodeGUIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ArgusEmailAddress() As String
            Get
                Try 
                    Return CType(Me(Me.tableReferrers.ArgusEmailAddressColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ArgusEmailAddress' in table 'Referrers' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableReferrers.ArgusEmailAddressColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ReferrerSecureMessagingProvider() As String
            Get
                Try 
                    Return CType(Me(Me.tableReferrers.ReferrerSecureMessagingProviderColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ReferrerSecureMessagingProvider' in table 'Referrers' is DB"& _ 
                            "Null.", e)
                End Try
            End Get
            Set
                Me(Me.tableReferrers.ReferrerSecureMessagingProviderColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ReferralNetUserID() As String
            Get
                Try 
                    Return CType(Me(Me.tableReferrers.ReferralNetUserIDColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ReferralNetUserID' in table 'Referrers' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableReferrers.ReferralNetUserIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property VelviTiaUserID() As String
            Get
                Try 
                    Return CType(Me(Me.tableReferrers.VelviTiaUserIDColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VelviTiaUserID' in table 'Referrers' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableReferrers.VelviTiaUserIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ReferrerInactive() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableReferrers.ReferrerInactiveColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ReferrerInactive' in table 'Referrers' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableReferrers.ReferrerInactiveColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ReferrerATAPSCode() As String
            Get
                Try 
                    Return CType(Me(Me.tableReferrers.ReferrerATAPSCodeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ReferrerATAPSCode' in table 'Referrers' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableReferrers.ReferrerATAPSCodeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ReferrerATAPSType() As String
            Get
                Try 
                    Return CType(Me(Me.tableReferrers.ReferrerATAPSTypeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ReferrerATAPSType' in table 'Referrers' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableReferrers.ReferrerATAPSTypeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ReferralRow() As ReferralRow
            Get
                Return CType(Me.GetParentRow(Me.Table.ParentRelations("Referral_Referrers")),ReferralRow)
            End Get
            Set
                Me.SetParentRow(value, Me.Table.ParentRelations("Referral_Referrers"))
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsReferrerFirstNameNull() As Boolean
            Return Me.IsNull(Me.tableReferrers.ReferrerFirstNameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetReferrerFirstNameNull()
            Me(Me.tableReferrers.ReferrerFirstNameColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsReferrerLastNameNull() As Boolean
            Return Me.IsNull(Me.tableReferrers.ReferrerLastNameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetReferrerLastNameNull()
            Me(Me.tableReferrers.ReferrerLastNameColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsReferrerOrganisationNull() As Boolean
            Return Me.IsNull(Me.tableReferrers.ReferrerOrganisationColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetReferrerOrganisationNull()
            Me(Me.tableReferrers.ReferrerOrganisationColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsReferrerPhone1Null() As Boolean
            Return Me.IsNull(Me.tableReferrers.ReferrerPhone1Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetReferrerPhone1Null()
            Me(Me.tableReferrers.ReferrerPhone1Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsReferrerPhone2Null() As Boolean
            Return Me.IsNull(Me.tableReferrers.ReferrerPhone2Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetReferrerPhone2Null()
            Me(Me.tableReferrers.ReferrerPhone2Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsReferrerFaxNull() As Boolean
            Return Me.IsNull(Me.tableReferrers.ReferrerFaxColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetReferrerFaxNull()
            Me(Me.tableReferrers.ReferrerFaxColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsReferrerAddressLine1Null() As Boolean
            Return Me.IsNull(Me.tableReferrers.ReferrerAddressLine1Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetReferrerAddressLine1Null()
            Me(Me.tableReferrers.ReferrerAddressLine1Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsReferrerAddressLine2Null() As Boolean
            Return Me.IsNull(Me.tableReferrers.ReferrerAddressLine2Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetReferrerAddressLine2Null()
            Me(Me.tableReferrers.ReferrerAddressLine2Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsReferrerProviderIDNull() As Boolean
            Return Me.IsNull(Me.tableReferrers.ReferrerProviderIDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetReferrerProviderIDNull()
            Me(Me.tableReferrers.ReferrerProviderIDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsReferrerEmailNull() As Boolean
            Return Me.IsNull(Me.tableReferrers.ReferrerEmailColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetReferrerEmailNull()
            Me(Me.tableReferrers.ReferrerEmailColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsReferralSourceGUIDNull() As Boolean
            Return Me.IsNull(Me.tableReferrers.ReferralSourceGUIDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetReferralSourceGUIDNull()
            Me(Me.tableReferrers.ReferralSourceGUIDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsReferrerTitleGUIDNull() As Boolean
            Return Me.IsNull(Me.tableReferrers.ReferrerTitleGUIDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetReferrerTitleGUIDNull()
            Me(Me.tableReferrers.ReferrerTitleGUIDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsReferrerPostcodeGUIDNull() As Boolean
            Return Me.IsNull(Me.tableReferrers.ReferrerPostcodeGUIDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetReferrerPostcodeGUIDNull()
            Me(Me.tableReferrers.ReferrerPostcodeGUIDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsArgusEmailAddressNull() As Boolean
            Return Me.IsNull(Me.tableReferrers.ArgusEmailAddressColumn)
        End Function
        
    End Class
    
End Class
End Namespace
