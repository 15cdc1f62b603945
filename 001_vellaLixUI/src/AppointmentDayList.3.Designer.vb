Namespace vellaLix.UI
Partial Public Class AppointmentDayList
    Inherits Global.System.Data.DataSet
    
    Partial Public Class ClientDataTable
        Inherits Global.System.Data.TypedTableBase(Of ClientRow)
        
        Private columnFirstName As Global.System.Data.DataColumn
        
        Private columnLastName As Global.System.Data.DataColumn
        
        Private columnDateOfBirth As Global.System.Data.DataColumn
        
        Private columnNotes As Global.System.Data.DataColumn
        
        Private columnHealthFundMemberID As Global.System.Data.DataColumn
        
        Private columnMedicareNo As Global.System.Data.DataColumn
        
        Private columnSMS_Reminder As Global.System.Data.DataColumn
        
        Private columnEmail_Reminder As Global.System.Data.DataColumn
        
        Private columnPhone_Reminder As Global.System.Data.DataColumn
        
        Private columnClientLastUpdated As Global.System.Data.DataColumn
        
        Private columnClientLastUpdatedBy As Global.System.Data.DataColumn
        
        Private columnClientCreated As Global.System.Data.DataColumn
        
        Private columnClientCreatedBy As Global.System.Data.DataColumn
        
        Private columnDeceased As Global.System.Data.DataColumn
        
        Private columnPrivacyFormSigned As Global.System.Data.DataColumn
        
        Private columnClientPractitionerID As Global.System.Data.DataColumn
        
        Private columnOccupationDetails As Global.System.Data.DataColumn
        
        Private columnAppointmentQtyOnLoad As Global.System.Data.DataColumn
        
        Private columnClientGUID As Global.System.Data.DataColumn
        
        Private columnGender As Global.System.Data.DataColumn
        
        Private columnMailingList As Global.System.Data.DataColumn
        
        Private columnClientEntryTypeID As Global.System.Data.DataColumn
        
        Private columnThirdPartyBillableGUID As Global.System.Data.DataColumn
        
        Private columnBenefitTypeGUID As Global.System.Data.DataColumn
        
        Private columnEthnicityGUID As Global.System.Data.DataColumn
        
        Private columnHealthFundGUID As Global.System.Data.DataColumn
        
        Private columnOccupationGUID As Global.System.Data.DataColumn
        
        Private columnPreferredPaymentTypeGUID As Global.System.Data.DataColumn
        
        Private columnClientTitleGUID As Global.System.Data.DataColumn
        
        Private columnMaritalStatusGUID As Global.System.Data.DataColumn
        
        Private columnMedicareExpiry As Global.System.Data.DataColumn
        
        Private columnLocked As Global.System.Data.DataColumn
        
        Private columnLockedByUserID As Global.System.Data.DataColumn
        
        Private columnLockedDateTime As Global.System.Data.DataColumn
        
        Private columnClientCustomText1 As Global.System.Data.DataColumn
        
        Private columnClientCustomText2 As Global.System.Data.DataColumn
        
        Private columnClientCustomCheck1 As Global.System.Data.DataColumn
        
        Private columnClientCustomCheck2 As Global.System.Data.DataColumn
        
        Private columnClientCustomCheck3 As Global.System.Data.DataColumn
        
        Private columnClientCustomCheck4 As Global.System.Data.DataColumn
        
        Private columnClientCustomCheck5 As Global.System.Data.DataColumn
        
        Private columnClientCustomDate1 As Global.System.Data.DataColumn
        
        Private columnClientCustomDate2 As Global.System.Data.DataColumn
        
        Private columnMedicareReferenceNumber As Global.System.Data.DataColumn
        
        Private columnMedicareDetailsLastVerifiedDate As Global.System.Data.DataColumn
        
        Private columnFriendlyClientID As Global.System.Data.DataColumn
        
        Private columnPreferredName As Global.System.Data.DataColumn
        
        Private columnRedFlag As Global.System.Data.DataColumn
        
        Private columnRedFlagNote As Global.System.Data.DataColumn
        
        Private columnlang_at_home As Global.System.Data.DataColumn
        
        Private columnlang_other As Global.System.Data.DataColumn
        
        Private columneng_level As Global.System.Data.DataColumn
        
        Private columnaboriginal As Global.System.Data.DataColumn
        
        Private columntorres_si As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property MaritalStatusGUIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMaritalStatusGUID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property MedicareExpiryColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMedicareExpiry
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property LockedColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLocked
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property LockedByUserIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLockedByUserID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property LockedDateTimeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLockedDateTime
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ClientCustomText1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnClientCustomText1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ClientCustomText2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnClientCustomText2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ClientCustomCheck1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnClientCustomCheck1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ClientCustomCheck2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnClientCustomCheck2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ClientCustomCheck3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnClientCustomCheck3
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ClientCustomCheck4Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnClientCustomCheck4
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ClientCustomCheck5Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnClientCustomCheck5
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ClientCustomDate1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnClientCustomDate1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ClientCustomDate2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnClientCustomDate2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property MedicareReferenceNumberColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMedicareReferenceNumber
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property MedicareDetailsLastVerifiedDateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMedicareDetailsLastVerifiedDate
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property FriendlyClientIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFriendlyClientID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property PreferredNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPreferredName
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property RedFlagColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRedFlag
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property RedFlagNoteColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRedFlagNote
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property lang_at_homeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnlang_at_home
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property lang_otherColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnlang_other
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property eng_levelColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columneng_level
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property aboriginalColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnaboriginal
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property torres_siColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columntorres_si
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As ClientRow
            Get
                Return CType(Me.Rows(index),ClientRow)
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event ClientRowChanging As ClientRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event ClientRowChanged As ClientRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event ClientRowDeleting As ClientRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event ClientRowDeleted As ClientRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Sub AddClientRow(ByVal row As ClientRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Function AddClientRow( _
                    ByVal FirstName As String,  _
                    ByVal LastName As String,  _
                    ByVal DateOfBirth As Date,  _
                    ByVal Notes As String,  _
                    ByVal HealthFundMemberID As String,  _
                    ByVal MedicareNo As String,  _
                    ByVal SMS_Reminder As Boolean,  _
                    ByVal Email_Reminder As Boolean,  _
                    ByVal Phone_Reminder As Boolean,  _
                    ByVal ClientLastUpdated As Date,  _
                    ByVal ClientLastUpdatedBy As Integer,  _
                    ByVal ClientCreated As Date,  _
                    ByVal ClientCreatedBy As Integer,  _
                    ByVal Deceased As Boolean,  _
                    ByVal PrivacyFormSigned As Boolean,  _
                    ByVal ClientPractitionerID As Integer,  _
                    ByVal OccupationDetails As String,  _
                    ByVal AppointmentQtyOnLoad As Integer,  _
                    ByVal parentAppointmentsRowByAppointments_Client As AppointmentsRow,  _
                    ByVal Gender As String,  _
                    ByVal MailingList As Boolean,  _
                    ByVal ClientEntryTypeID As Integer,  _
                    ByVal ThirdPartyBillableGUID As Global.System.Guid,  _
                    ByVal BenefitTypeGUID As Global.System.Guid,  _
                    ByVal EthnicityGUID As Global.System.Guid,  _
                    ByVal HealthFundGUID As Global.System.Guid,  _
                    ByVal OccupationGUID As Global.System.Guid,  _
                    ByVal PreferredPaymentTypeGUID As Global.System.Guid,  _
                    ByVal ClientTitleGUID As Global.System.Guid,  _
                    ByVal MaritalStatusGUID As Global.System.Guid,  _
                    ByVal MedicareExpiry As String,  _
                    ByVal Locked As Boolean,  _
                    ByVal LockedByUserID As Integer,  _
                    ByVal LockedDateTime As Date,  _
                    ByVal ClientCustomText1 As String,  _
                    ByVal ClientCustomText2 As String,  _
                    ByVal ClientCustomCheck1 As Boolean,  _
                    ByVal ClientCustomCheck2 As Boolean,  _
                    ByVal ClientCustomCheck3 As Boolean,  _
                    ByVal ClientCustomCheck4 As Boolean,  _
                    ByVal ClientCustomCheck5 As Boolean,  _
                    ByVal ClientCustomDate1 As Date,  _
                    ByVal ClientCustomDate2 As Date,  _
                    ByVal MedicareReferenceNumber As Integer,  _
                    ByVal MedicareDetailsLastVerifiedDate As Date,  _
                    ByVal FriendlyClientID As String,  _
                    ByVal PreferredName As String,  _
                    ByVal RedFlag As Boolean,  _
                    ByVal RedFlagNote As String,  _
                    ByVal lang_at_home As String,  _
                    ByVal lang_other As String,  _
                    ByVal eng_level As String,  _
                    ByVal aboriginal As String,  _
                    ByVal torres_si As String) As ClientRow
            Dim rowClientRow As ClientRow = CType(Me.NewRow,ClientRow)
            Dim columnValuesArray() As Object = New Object() {FirstName, LastName, DateOfBirth, Notes, HealthFundMemberID, MedicareNo, SMS_Reminder, Email_Reminder, Phone_Reminder, ClientLastUpdated, ClientLastUpdatedBy, ClientCreated, ClientCreatedBy, Deceased, PrivacyFormSigned, ClientPractitionerID, OccupationDetails, AppointmentQtyOnLoad, Nothing, Gender, MailingList, ClientEntryTypeID, ThirdPartyBillableGUID, BenefitTypeGUID, EthnicityGUID, HealthFundGUID, OccupationGUID, PreferredPaymentTypeGUID, ClientTitleGUID, MaritalStatusGUID, MedicareExpiry, Locked, LockedByUserID, LockedDateTime, ClientCustomText1, ClientCustomText2, ClientCustomCheck1, ClientCustomCheck2, ClientCustomCheck3, ClientCustomCheck4, ClientCustomCheck5, ClientCustomDate1, ClientCustomDate2, MedicareReferenceNumber, MedicareDetailsLastVerifiedDate, FriendlyClientID, PreferredName, RedFlag, RedFlagNote, lang_at_home, lang_other, eng_level, aboriginal, torres_si}
            If (Not (parentAppointmentsRowByAppointments_Client) Is Nothing) Then
                columnValuesArray(18) = parentAppointmentsRowByAppointments_Client(27)
            End If
            rowClientRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowClientRow)
            Return rowClientRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function FindByClientGUID(ByVal ClientGUID As Global.System.Guid) As ClientRow
            Return CType(Me.Rows.Find(New Object() {ClientGUID}),ClientRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As ClientDataTable = CType(MyBase.Clone,ClientDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New ClientDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnFirstName = MyBase.Columns("FirstName")
            Me.columnLastName = MyBase.Columns("LastName")
            Me.columnDateOfBirth = MyBase.Columns("DateOfBirth")
            Me.columnNotes = MyBase.Columns("Notes")
            Me.columnHealthFundMemberID = MyBase.Columns("HealthFundMemberID")
            Me.columnMedicareNo = MyBase.Columns("MedicareNo")
            Me.columnSMS_Reminder = MyBase.Columns("SMS_Reminder")
            Me.columnEmail_Reminder = MyBase.Columns("Email_Reminder")
            Me.columnPhone_Reminder = MyBase.Columns("Phone_Reminder")
            Me.columnClientLastUpdated = MyBase.Columns("ClientLastUpdated")
            Me.columnClientLastUpdatedBy = MyBase.Columns("ClientLastUpdatedBy")
            Me.columnClientCreated = MyBase.Columns("ClientCreated")
            Me.columnClientCreatedBy = MyBase.Columns("ClientCreatedBy")
            Me.columnDeceased = MyBase.Columns("Deceased")
            Me.columnPrivacyFormSigned = MyBase.Columns("PrivacyFormSigned")
            Me.columnClientPractitionerID = MyBase.Columns("ClientPractitionerID")
            Me.columnOccupationDetails = MyBase.Columns("OccupationDetails")
            Me.columnAppointmentQtyOnLoad = MyBase.Columns("AppointmentQtyOnLoad")
            Me.columnClientGUID = MyBase.Columns("ClientGUID")
            Me.columnGender = MyBase.Columns("Gender")
            Me.columnMailingList = MyBase.Columns("MailingList")
            Me.columnClientEntryTypeID = MyBase.Columns("ClientEntryTypeID")
            Me.columnThirdPartyBillableGUID = MyBase.Columns("ThirdPartyBillableGUID")
            Me.columnBenefitTypeGUID = MyBase.Columns("BenefitTypeGUID")
            Me.columnEthnicityGUID = MyBase.Columns("EthnicityGUID")
            Me.columnHealthFundGUID = MyBase.Columns("HealthFundGUID")
            Me.columnOccupationGUID = MyBase.Columns("OccupationGUID")
            Me.columnPreferredPaymentTypeGUID = MyBase.Columns("PreferredPaymentTypeGUID")
            Me.columnClientTitleGUID = MyBase.Columns("ClientTitleGUID")
            Me.columnMaritalStatusGUID = MyBase.Columns("MaritalStatusGUID")
            Me.columnMedicareExpiry = MyBase.Columns("MedicareExpiry")
            Me.columnLocked = MyBase.Columns("Locked")
            Me.columnLockedByUserID = MyBase.Columns("LockedByUserID")
            Me.columnLockedDateTime = MyBase.Columns("LockedDateTime")
            Me.columnClientCustomText1 = MyBase.Columns("ClientCustomText1")
            Me.columnClientCustomText2 = MyBase.Columns("ClientCustomText2")
            Me.columnClientCustomCheck1 = MyBase.Columns("ClientCustomCheck1")
            Me.columnClientCustomCheck2 = MyBase.Columns("ClientCustomCheck2")
            Me.columnClientCustomCheck3 = MyBase.Columns("ClientCustomCheck3")
            Me.columnClientCustomCheck4 = MyBase.Columns("ClientCustomCheck4")
            Me.columnClientCustomCheck5 = MyBase.Columns("ClientCustomCheck5")
            Me.columnClientCustomDate1 = MyBase.Columns("ClientCustomDate1")
            Me.columnClientCustomDate2 = MyBase.Columns("ClientCustomDate2")
            Me.columnMedicareReferenceNumber = MyBase.Columns("MedicareReferenceNumber")
            Me.columnMedicareDetailsLastVerifiedDate = MyBase.Columns("MedicareDetailsLastVerifiedDate")
            Me.columnFriendlyClientID = MyBase.Columns("FriendlyClientID")
            Me.columnPreferredName = MyBase.Columns("PreferredName")
            Me.columnRedFlag = MyBase.Columns("RedFlag")
            Me.columnRedFlagNote = MyBase.Columns("RedFlagNote")
            Me.columnlang_at_home = MyBase.Columns("lang_at_home")
            Me.columnlang_other = MyBase.Columns("lang_other")
            Me.columneng_level = MyBase.Columns("eng_level")
            Me.columnaboriginal = MyBase.Columns("aboriginal")
            Me.columntorres_si = MyBase.Columns("torres_si")
        End Sub
        
    End Class
    
End Class
End Namespace
