Option Strict Off
Option Explicit On

Namespace vellaLix.UI
Partial Public Class AppointmentDayList
    Inherits Global.System.Data.DataSet
    
    Partial Public Class ClientDataTable
        Inherits Global.System.Data.TypedTableBase(Of ClientRow)
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitClass()
            Me.columnFirstName = New Global.System.Data.DataColumn("FirstName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFirstName)
            Me.columnLastName = New Global.System.Data.DataColumn("LastName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLastName)
            Me.columnDateOfBirth = New Global.System.Data.DataColumn("DateOfBirth", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDateOfBirth)
            Me.columnNotes = New Global.System.Data.DataColumn("Notes", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNotes)
            Me.columnHealthFundMemberID = New Global.System.Data.DataColumn("HealthFundMemberID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHealthFundMemberID)
            Me.columnMedicareNo = New Global.System.Data.DataColumn("MedicareNo", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMedicareNo)
            Me.columnSMS_Reminder = New Global.System.Data.DataColumn("SMS_Reminder", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSMS_Reminder)
            Me.columnEmail_Reminder = New Global.System.Data.DataColumn("Email_Reminder", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEmail_Reminder)
            Me.columnPhone_Reminder = New Global.System.Data.DataColumn("Phone_Reminder", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPhone_Reminder)
            Me.columnClientLastUpdated = New Global.System.Data.DataColumn("ClientLastUpdated", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnClientLastUpdated)
            Me.columnClientLastUpdatedBy = New Global.System.Data.DataColumn("ClientLastUpdatedBy", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnClientLastUpdatedBy)
            Me.columnClientCreated = New Global.System.Data.DataColumn("ClientCreated", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnClientCreated)
            Me.columnClientCreatedBy = New Global.System.Data.DataColumn("ClientCreatedBy", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnClientCreatedBy)
            Me.columnDeceased = New Global.System.Data.DataColumn("Deceased", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDeceased)
            Me.columnPrivacyFormSigned = New Global.System.Data.DataColumn("PrivacyFormSigned", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPrivacyFormSigned)
            Me.columnClientPractitionerID = New Global.System.Data.DataColumn("ClientPractitionerID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnClientPractitionerID)
            Me.columnOccupationDetails = New Global.System.Data.DataColumn("OccupationDetails", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOccupationDetails)
            Me.columnAppointmentQtyOnLoad = New Global.System.Data.DataColumn("AppointmentQtyOnLoad", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAppointmentQtyOnLoad)
            Me.columnClientGUID = New Global.System.Data.DataColumn("ClientGUID", GetType(Global.System.Guid), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnClientGUID)
            Me.columnGender = New Global.System.Data.DataColumn("Gender", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGender)
            Me.columnMailingList = New Global.System.Data.DataColumn("MailingList", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMailingList)
            Me.columnClientEntryTypeID = New Global.System.Data.DataColumn("ClientEntryTypeID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnClientEntryTypeID)
            Me.columnThirdPartyBillableGUID = New Global.System.Data.DataColumn("ThirdPartyBillableGUID", GetType(Global.System.Guid), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnThirdPartyBillableGUID)
            Me.columnBenefitTypeGUID = New Global.System.Data.DataColumn("BenefitTypeGUID", GetType(Global.System.Guid), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBenefitTypeGUID)
            Me.columnEthnicityGUID = New Global.System.Data.DataColumn("EthnicityGUID", GetType(Global.System.Guid), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEthnicityGUID)
            Me.columnHealthFundGUID = New Global.System.Data.DataColumn("HealthFundGUID", GetType(Global.System.Guid), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHealthFundGUID)
            Me.columnOccupationGUID = New Global.System.Data.DataColumn("OccupationGUID", GetType(Global.System.Guid), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOccupationGUID)
            Me.columnPreferredPaymentTypeGUID = New Global.System.Data.DataColumn("PreferredPaymentTypeGUID", GetType(Global.System.Guid), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPreferredPaymentTypeGUID)
            Me.columnClientTitleGUID = New Global.System.Data.DataColumn("ClientTitleGUID", GetType(Global.System.Guid), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnClientTitleGUID)
            Me.columnMaritalStatusGUID = New Global.System.Data.DataColumn("MaritalStatusGUID", GetType(Global.System.Guid), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMaritalStatusGUID)
            Me.columnMedicareExpiry = New Global.System.Data.DataColumn("MedicareExpiry", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMedicareExpiry)
            Me.columnLocked = New Global.System.Data.DataColumn("Locked", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLocked)
            Me.columnLockedByUserID = New Global.System.Data.DataColumn("LockedByUserID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLockedByUserID)
            Me.columnLockedDateTime = New Global.System.Data.DataColumn("LockedDateTime", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLockedDateTime)
            Me.columnClientCustomText1 = New Global.System.Data.DataColumn("ClientCustomText1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnClientCustomText1)
            Me.columnClientCustomText2 = New Global.System.Data.DataColumn("ClientCustomText2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnClientCustomText2)
            Me.columnClientCustomCheck1 = New Global.System.Data.DataColumn("ClientCustomCheck1", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnClientCustomCheck1)
            Me.columnClientCustomCheck2 = New Global.System.Data.DataColumn("ClientCustomCheck2", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnClientCustomCheck2)
            Me.columnClientCustomCheck3 = New Global.System.Data.DataColumn("ClientCustomCheck3", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnClientCustomCheck3)
            Me.columnClientCustomCheck4 = New Global.System.Data.DataColumn("ClientCustomCheck4", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnClientCustomCheck4)
            Me.columnClientCustomCheck5 = New Global.System.Data.DataColumn("ClientCustomCheck5", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnClientCustomCheck5)
            Me.columnClientCustomDate1 = New Global.System.Data.DataColumn("ClientCustomDate1", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnClientCustomDate1)
            Me.columnClientCustomDate2 = New Global.System.Data.DataColumn("ClientCustomDate2", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnClientCustomDate2)
            Me.columnMedicareReferenceNumber = New Global.System.Data.DataColumn("MedicareReferenceNumber", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMedicareReferenceNumber)
            Me.columnMedicareDetailsLastVerifiedDate = New Global.System.Data.DataColumn("MedicareDetailsLastVerifiedDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMedicareDetailsLastVerifiedDate)
            Me.columnFriendlyClientID = New Global.System.Data.DataColumn("FriendlyClientID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFriendlyClientID)
            Me.columnPreferredName = New Global.System.Data.DataColumn("PreferredName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPreferredName)
            Me.columnRedFlag = New Global.System.Data.DataColumn("RedFlag", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRedFlag)
            Me.columnRedFlagNote = New Global.System.Data.DataColumn("RedFlagNote", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRedFlagNote)
            Me.columnlang_at_home = New Global.System.Data.DataColumn("lang_at_home", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnlang_at_home)
            Me.columnlang_other = New Global.System.Data.DataColumn("lang_other", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnlang_other)
            Me.columneng_level = New Global.System.Data.DataColumn("eng_level", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columneng_level)
            Me.columnaboriginal = New Global.System.Data.DataColumn("aboriginal", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnaboriginal)
            Me.columntorres_si = New Global.System.Data.DataColumn("torres_si", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntorres_si)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnClientGUID}, true))
            Me.columnFirstName.AllowDBNull = true
            Me.columnFirstName.MaxLength = 50
            Me.columnLastName.AllowDBNull = true
            Me.columnLastName.MaxLength = 50
            Me.columnNotes.MaxLength = 2147483647
            Me.columnHealthFundMemberID.MaxLength = 20
            Me.columnMedicareNo.MaxLength = 20
            Me.columnOccupationDetails.MaxLength = 2147483647
            Me.columnClientGUID.AllowDBNull = true
            Me.columnClientGUID.Unique = true
            Me.columnGender.MaxLength = 1
            Me.columnMedicareExpiry.MaxLength = 20
            Me.columnClientCustomText1.MaxLength = 200
            Me.columnClientCustomText2.MaxLength = 200
            Me.columnFriendlyClientID.MaxLength = 20
            Me.columnPreferredName.MaxLength = 50
            Me.columnRedFlagNote.MaxLength = 600
            Me.columnlang_at_home.MaxLength = 20
            Me.columnlang_other.MaxLength = 100
            Me.columneng_level.MaxLength = 20
            Me.columnaboriginal.MaxLength = 10
            Me.columntorres_si.MaxLength = 10
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function NewClientRow() As ClientRow
            Return CType(Me.NewRow,ClientRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New ClientRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(ClientRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.ClientRowChangedEvent) Is Nothing) Then
                RaiseEvent ClientRowChanged(Me, New ClientRowChangeEvent(CType(e.Row,ClientRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.ClientRowChangingEvent) Is Nothing) Then
                RaiseEvent ClientRowChanging(Me, New ClientRowChangeEvent(CType(e.Row,ClientRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.ClientRowDeletedEvent) Is Nothing) Then
                RaiseEvent ClientRowDeleted(Me, New ClientRowChangeEvent(CType(e.Row,ClientRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.ClientRowDeletingEvent) Is Nothing) Then
                RaiseEvent ClientRowDeleting(Me, New ClientRowChangeEvent(CType(e.Row,ClientRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub RemoveClientRow(ByVal row As ClientRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As AppointmentDayList = New AppointmentDayList()
            Dim any1 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any1.Namespace = "http://www.w3.org/2001/XMLSchema"
            any1.MinOccurs = New Decimal(0)
            any1.MaxOccurs = Decimal.MaxValue
            any1.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any1)
            Dim any2 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any2.Namespace = "urn:schemas-microsoft-com:xml-diffgram-v1"
            any2.MinOccurs = New Decimal(1)
            any2.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any2)
            Dim attribute1 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute1.Name = "namespace"
            attribute1.FixedValue = ds.Namespace
            type.Attributes.Add(attribute1)
            Dim attribute2 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute2.Name = "tableTypeName"
            attribute2.FixedValue = "ClientDataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
            If xs.Contains(dsSchema.TargetNamespace) Then
                Dim s1 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
                Dim s2 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
                Try 
                    Dim schema As Global.System.Xml.Schema.XmlSchema = Nothing
                    dsSchema.Write(s1)
                    Dim schemas As Global.System.Collections.IEnumerator = xs.Schemas(dsSchema.TargetNamespace).GetEnumerator
                    Do While schemas.MoveNext
                        schema = CType(schemas.Current,Global.System.Xml.Schema.XmlSchema)
                        s2.SetLength(0)
                        schema.Write(s2)
                        If (s1.Length = s2.Length) Then
                            s1.Position = 0
                            s2.Position = 0
                            
                            Do While ((s1.Position <> s1.Length)  _
                                        AndAlso (s1.ReadByte = s2.ReadByte))
                                
                                
                            Loop
                            If (s1.Position = s1.Length) Then
                                Return type
                            End If
                        End If
                        
                    Loop
                Finally
                    If (Not (s1) Is Nothing) Then
                        s1.Close
                    End If
                    If (Not (s2) Is Nothing) Then
                        s2.Close
                    End If
                End Try
            End If
            xs.Add(dsSchema)
            Return type
        End Function
    End Class
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class ReferralDataTable
        Inherits Global.System.Data.TypedTableBase(Of ReferralRow)
        
        Private columnReferralDetails As Global.System.Data.DataColumn
        
        Private columnReferralDate As Global.System.Data.DataColumn
        
        Private columnReferralDurationMonths As Global.System.Data.DataColumn
        
        Private columnReferralDurationNoOfVisits As Global.System.Data.DataColumn
        
        Private columnInsuranceTypeID As Global.System.Data.DataColumn
        
        Private columnIsCurrentReferral As Global.System.Data.DataColumn
        
        Private columnReferralGUID As Global.System.Data.DataColumn
        
        Private columnClientGUID As Global.System.Data.DataColumn
        
        Private columnEAPReferralNumber As Global.System.Data.DataColumn
        
        Private columnEAPReferralQtyUsed As Global.System.Data.DataColumn
        
        Private columnReferralOrderNo As Global.System.Data.DataColumn
        
        Private columnReferralATAPSNo As Global.System.Data.DataColumn
        
        Private columnReferralReasonGUID As Global.System.Data.DataColumn
        
        Private columnReferrerGUID As Global.System.Data.DataColumn
        
        Private columnlives_alone As Global.System.Data.DataColumn
        
        Private columnlow_income As Global.System.Data.DataColumn
        
        Private columneducation As Global.System.Data.DataColumn
        
        Private columnadditional_sessions As Global.System.Data.DataColumn
        
        Private columnconclusion As Global.System.Data.DataColumn
        
        Private columnicd_other As Global.System.Data.DataColumn
        
        Private columnicd_unknown As Global.System.Data.DataColumn
        
        Private columnicd_f1 As Global.System.Data.DataColumn
        
        Private columnicd_f2 As Global.System.Data.DataColumn
        
        Private columnicd_f3 As Global.System.Data.DataColumn
        
        Private columnicd_f4 As Global.System.Data.DataColumn
        
        Private columnicd_f5 As Global.System.Data.DataColumn
        
        Private columnst_diagnosis As Global.System.Data.DataColumn
        
        Private columnst_psycho_ed As Global.System.Data.DataColumn
        
        Private columnst_cbt_behaviour As Global.System.Data.DataColumn
        
        Private columnst_cbt_cognitive As Global.System.Data.DataColumn
        
        Private columnst_cbt_relaxation As Global.System.Data.DataColumn
        
        Private columnst_cbt_skills As Global.System.Data.DataColumn
        
        Private columnst_cbt_other As Global.System.Data.DataColumn
        
        Private columnst_interpersonal As Global.System.Data.DataColumn
        
        Private columnst_other As Global.System.Data.DataColumn
        
        Private columnst_narrative As Global.System.Data.DataColumn
        
        Private columnmed_benzo As Global.System.Data.DataColumn
        
        Private columnmed_antidep As Global.System.Data.DataColumn
        
        Private columnmed_mood As Global.System.Data.DataColumn
        
        Private columnprevious_care As Global.System.Data.DataColumn
        
        Private columnmed_pheno As Global.System.Data.DataColumn
        
        Private columnreferral_type As Global.System.Data.DataColumn
        
        Private columnicd_no_formal_diagnosis As Global.System.Data.DataColumn
        
        Private columnbirth_date As Global.System.Data.DataColumn
        
        Private columndue_birth_date As Global.System.Data.DataColumn
        
        Private columnst_family_therapy As Global.System.Data.DataColumn
        
        Private columnst_parent_behaviour As Global.System.Data.DataColumn
        
        Private columnst_play_therapy As Global.System.Data.DataColumn
        
        Private columnreferrer_type As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            Me.TableName = "Referral"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ReferralDetailsColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnReferralDetails
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ReferralDateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnReferralDate
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ReferralDurationMonthsColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnReferralDurationMonths
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ReferralDurationNoOfVisitsColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnReferralDurationNoOfVisits
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property InsuranceTypeIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnInsuranceTypeID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property IsCurrentReferralColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIsCurrentReferral
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ReferralGUIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnReferralGUID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ClientGUIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnClientGUID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property EAPReferralNumberColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnEAPReferralNumber
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property EAPReferralQtyUsedColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnEAPReferralQtyUsed
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ReferralOrderNoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnReferralOrderNo
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ReferralATAPSNoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnReferralATAPSNo
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ReferralReasonGUIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnReferralReasonGUID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ReferrerGUIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnReferrerGUID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property lives_aloneColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnlives_alone
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property low_incomeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnlow_income
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property educationColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columneducation
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property additional_sessionsColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnadditional_sessions
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property conclusionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnconclusion
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property icd_otherColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnicd_other
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property icd_unknownColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnicd_unknown
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property icd_f1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnicd_f1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property icd_f2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnicd_f2
            End Get
        End Property
        
    End Class
    
End Class
End Namespace
