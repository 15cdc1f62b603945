Option Strict Off
Option Explicit On

Namespace vellaLix.UI
Partial Public Class AppointmentDayList
    Inherits Global.System.Data.DataSet
    
    Partial Public Class PhoneRow
        Inherits Global.System.Data.DataRow
        
        Private tablePhone As PhoneDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetPhoneNotesNull()
            Me(Me.tablePhone.PhoneNotesColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function GetPhoneTypeRows() As PhoneTypeRow()
            If (Me.Table.ChildRelations("Phone_PhoneType") Is Nothing) Then
                Return New PhoneTypeRow(-1) {}
            Else
                Return CType(MyBase.GetChildRows(Me.Table.ChildRelations("Phone_PhoneType")),PhoneTypeRow())
            End If
        End Function
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class PhoneTypeRow
        Inherits Global.System.Data.DataRow
        
        Private tablePhoneType As PhoneTypeDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tablePhoneType = CType(Me.Table,PhoneTypeDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PhoneType() As String
            Get
                Return CType(Me(Me.tablePhoneType.PhoneTypeColumn),String)
            End Get
            Set
                Me(Me.tablePhoneType.PhoneTypeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property IsMobilePhoneType() As Boolean
            Get
                Return CType(Me(Me.tablePhoneType.IsMobilePhoneTypeColumn),Boolean)
            End Get
            Set
                Me(Me.tablePhoneType.IsMobilePhoneTypeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PhoneTypeGUID() As System.Guid
            Get
                Dim value = Me(Me.tablePhoneType.PhoneTypeGUIDColumn)
                        If (value Is Nothing) Then
                            Return New System.Guid()
                        Else
                            Return CType(value,System.Guid)
                        End If
                    
            End Get
            Set
                Me(Me.tablePhoneType.PhoneTypeGUIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PhoneRow() As PhoneRow
            Get
                Return CType(Me.GetParentRow(Me.Table.ParentRelations("Phone_PhoneType")),PhoneRow)
            End Get
            Set
                Me.SetParentRow(value, Me.Table.ParentRelations("Phone_PhoneType"))
            End Set
        End Property
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class ClientRow
        Inherits Global.System.Data.DataRow
        
        Private tableClient As ClientDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableClient = CType(Me.Table,ClientDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property FirstName() As String
            Get
                Return CType(Me(Me.tableClient.FirstNameColumn),String)
            End Get
            Set
                Me(Me.tableClient.FirstNameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property LastName() As String
            Get
                Return CType(Me(Me.tableClient.LastNameColumn),String)
            End Get
            Set
                Me(Me.tableClient.LastNameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property DateOfBirth() As Date
            Get
                Try 
                    Return CType(Me(Me.tableClient.DateOfBirthColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DateOfBirth' in table 'Client' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableClient.DateOfBirthColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Notes() As String
            Get
                Try 
                    Return CType(Me(Me.tableClient.NotesColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Notes' in table 'Client' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableClient.NotesColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property HealthFundMemberID() As String
            Get
                Try 
                    Return CType(Me(Me.tableClient.HealthFundMemberIDColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'HealthFundMemberID' in table 'Client' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableClient.HealthFundMemberIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property MedicareNo() As String
            Get
                Try 
                    Return CType(Me(Me.tableClient.MedicareNoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'MedicareNo' in table 'Client' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableClient.MedicareNoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property SMS_Reminder() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableClient.SMS_ReminderColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SMS_Reminder' in table 'Client' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableClient.SMS_ReminderColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Email_Reminder() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableClient.Email_ReminderColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Email_Reminder' in table 'Client' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableClient.Email_ReminderColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Phone_Reminder() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableClient.Phone_ReminderColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Phone_Reminder' in table 'Client' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableClient.Phone_ReminderColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ClientLastUpdated() As Date
            Get
                Try 
                    Return CType(Me(Me.tableClient.ClientLastUpdatedColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ClientLastUpdated' in table 'Client' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableClient.ClientLastUpdatedColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ClientLastUpdatedBy() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableClient.ClientLastUpdatedByColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ClientLastUpdatedBy' in table 'Client' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableClient.ClientLastUpdatedByColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ClientCreated() As Date
            Get
                Try 
                    Return CType(Me(Me.tableClient.ClientCreatedColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ClientCreated' in table 'Client' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableClient.ClientCreatedColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ClientCreatedBy() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableClient.ClientCreatedByColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ClientCreatedBy' in table 'Client' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableClient.ClientCreatedByColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Deceased() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableClient.DeceasedColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Deceased' in table 'Client' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableClient.DeceasedColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PrivacyFormSigned() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableClient.PrivacyFormSignedColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PrivacyFormSigned' in table 'Client' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableClient.PrivacyFormSignedColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ClientPractitionerID() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableClient.ClientPractitionerIDColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ClientPractitionerID' in table 'Client' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableClient.ClientPractitionerIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property OccupationDetails() As String
            Get
                Try 
                    Return CType(Me(Me.tableClient.OccupationDetailsColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'OccupationDetails' in table 'Client' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableClient.OccupationDetailsColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property AppointmentQtyOnLoad() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableClient.AppointmentQtyOnLoadColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'AppointmentQtyOnLoad' in table 'Client' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableClient.AppointmentQtyOnLoadColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ClientGUID() As System.Guid
            Get
                Dim value = Me(Me.tableClient.ClientGUIDColumn)
                        If (value Is Nothing) Then
                            Return New System.Guid()
                        Else
                            Return CType(value,System.Guid)
                        End If
                    
            End Get
            Set
                Me(Me.tableClient.ClientGUIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Gender() As String
            Get
                Try 
                    Return CType(Me(Me.tableClient.GenderColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Gender' in table 'Client' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableClient.GenderColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property MailingList() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableClient.MailingListColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'MailingList' in table 'Client' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableClient.MailingListColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ClientEntryTypeID() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableClient.ClientEntryTypeIDColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ClientEntryTypeID' in table 'Client' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableClient.ClientEntryTypeIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ThirdPartyBillableGUID() As System.Guid
            Get
                Try 
                    Dim value = Me(Me.tableClient.ThirdPartyBillableGUIDColumn)
                            If (value Is Nothing) Then
                                Return New System.Guid()
                            Else
                                Return CType(value,System.Guid)
                            End If
                        
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ThirdPartyBillableGUID' in table 'Client' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableClient.ThirdPartyBillableGUIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property BenefitTypeGUID() As System.Guid
            Get
                Try 
                    Dim value = Me(Me.tableClient.BenefitTypeGUIDColumn)
                            If (value Is Nothing) Then
                                Return New System.Guid()
                            Else
                                Return CType(value,System.Guid)
                            End If
                        
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'BenefitTypeGUID' in table 'Client' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableClient.BenefitTypeGUIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property EthnicityGUID() As System.Guid
            Get
                Try 
                    Dim value = Me(Me.tableClient.EthnicityGUIDColumn)
                            If (value Is Nothing) Then
                                Return New System.Guid()
                            Else
                                Return CType(value,System.Guid)
                            End If
                        
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'EthnicityGUID' in table 'Client' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableClient.EthnicityGUIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property HealthFundGUID() As System.Guid
            Get
                Try 
                    Dim value = Me(Me.tableClient.HealthFundGUIDColumn)
                            If (value Is Nothing) Then
                                Return New System.Guid()
                            Else
                                Return CType(value,System.Guid)
                            End If
                        
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'HealthFundGUID' in table 'Client' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableClient.HealthFundGUIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property OccupationGUID() As System.Guid
            Get
                Try 
                    Dim value = Me(Me.tableClient.OccupationGUIDColumn)
                            If (value Is Nothing) Then
                                Return New System.Guid()
                            Else
                                Return CType(value,System.Guid)
                            End If
                        
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'OccupationGUID' in table 'Client' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableClient.OccupationGUIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PreferredPaymentTypeGUID() As System.Guid
            Get
                Try 
                    Dim value = Me(Me.tableClient.PreferredPaymentTypeGUIDColumn)
                            If (value Is Nothing) Then
                                Return New System.Guid()
                            Else
                                Return CType(value,System.Guid)
                            End If
                        
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PreferredPaymentTypeGUID' in table 'Client' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableClient.PreferredPaymentTypeGUIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ClientTitleGUID() As System.Guid
            Get
                Try 
                    Dim value = Me(Me.tableClient.ClientTitleGUIDColumn)
                            If (value Is Nothing) Then
                                Return New System.Guid()
                            Else
                                Return CType(value,System.Guid)
                            End If
                        
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ClientTitleGUID' in table 'Client' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableClient.ClientTitleGUIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property MaritalStatusGUID() As System.Guid
            Get
                Try 
                    Dim value = Me(Me.tableClient.MaritalStatusGUIDColumn)
                            If (value Is Nothing) Then
                                Return New System.Guid()
                            Else
                                Return CType(value,System.Guid)
                            End If
                        
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'MaritalStatusGUID' in table 'Client' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableClient.MaritalStatusGUIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property MedicareExpiry() As String
            Get
                Try 
                    Return CType(Me(Me.tableClient.MedicareExpiryColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'MedicareExpiry' in table 'Client' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableClient.MedicareExpiryColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Locked() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableClient.LockedColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Locked' in table 'Client' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableClient.LockedColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property LockedByUserID() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableClient.LockedByUserIDColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'LockedByUserID' in table 'Client' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableClient.LockedByUserIDColumn) = value
            End Set
        End Property
        
    End Class
    
    
End Class
End Namespace
