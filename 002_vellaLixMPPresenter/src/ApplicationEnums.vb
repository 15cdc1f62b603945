Imports CalteBex

''' <summary>
''' The program's shared enums (imported as vellaLix.MPPresenter.ApplicationEnums by the views), and the
''' check that the client ID options exist before a screen reads them.
''' </summary>
Public Module ApplicationEnums

    ''' <summary>
    ''' The lookup tables the maintenance screens edit (BaseMaintenance, MaintenanceReferentialIntegrity).
    ''' </summary>
    Public Enum MaintenanceTables
        Accounts
        AppointmentStatus
        AuthGroups
        BenefitTypes
        CancellationReason
        CategoryExpenses
        ClientEntry
        ClientSegment
        CustomList
        CustomListField
        CustomListItem
        Ethnicity
        GSTCode
        HealthFund
        Holiday
        Items
        MaritalStatus
        MedicalConditions
        MedicareAuthGroup
        Medications
        MeetingType
        Occupations
        PhoneType
        Postcodes
        ReferralReason
        ReferralSource
        Referrer
        Referrers
        ReportDefinitions
        Segment
        SegmentClient
        Snippet
        SnippetCategory
        SnippetsTbl
        State
        Supplement
        TaskTemplate
        ThirdPartyBillers
        Titles
        TxPaymentTypes
        ltblAccountDetail
        ltblActivity
        ltblAdministration
        ltblAppointment
        ltblAppointmentBlock_xref_Category
        ltblAppointmentCategory
        ltblAppointmentType
        ltblBoard
        ltblBoardMember
        ltblContactList
        ltblImportDateSetup
        ltblInvoiceServices_xref_Items
        ltblListItems
        ltblReferrer
        ltblSnippet
        ltblTaxRate
        ltblVariation
    End Enum

    ''' <summary>
    ''' Who an invoice or invoice item is for: the client, or a third party that pays for the client.
    ''' </summary>
    Public Enum ClientType
        Client = 1
        [Private] = Client
        ThirdParty = 2
        THIRD_PARTY = ThirdParty
        ThirdPartyPayment = 3
        ThirdPartyAgency = 4
        InvoiceTo = 5
        WorkCover = 6
    End Enum

    ''' <summary>
    ''' The kind of message a template is for (Templates.ContactTypeID holds the value).
    ''' </summary>
    Public Enum ReminderType
        All = 0
        AppointmentReminder = 1
        SMS = AppointmentReminder
        ConfirmationMessage = 2
        SMSConfirmation = ConfirmationMessage
        RecallSMS = 3
        ReceiptSMS = 4
        Email = 5
    End Enum

    Public Enum ContactType
        Document = 0
        Documents = Document
        Invoice = 1
    End Enum

    Public Enum ClientDetailsSection
        ClientDetail = 0
        Consultation = 1
        Consultations = Consultation
        History = 2
    End Enum

    ''' <summary>
    ''' Whether a custom list belongs to the client record or to a consultation.
    ''' </summary>
    Public Enum ClientOrConsult
        Client = 0
        Consultation = 1
    End Enum

    ' The numbers are those the invoice status dialog (InvoiceStatusView) and the statement's
    ' SQL use: 1 draft, 3 awaiting payment, 4 paid, 5 void, 6 deleted.
    Public Enum InvoiceStatus
        Draft = 1
        Issued = 2
        Sent = Issued
        Outstanding = 3
        Paid = 4
        Fully_Paid = Paid
        Void = 5
        Voided = Void
        PartPaid = 7
        Partial_Paid = PartPaid
        OverPaid = 8
        Write_off = 9
        Quoted = 10
    End Enum

    ' The numbers are those of vellaLix.Data.TransactionType, which GeneralLedger stores.
    Public Enum GLTransactionType
        None = 0
        Payment = 1
        Invoice = 2
        Quote = 5
    End Enum

    Public Enum DocumentType
        None = 0
        NotSet = None
        enmNone = None
        Unknown = None
        DOC = 1
        enmDOC = DOC
        Word = DOC
        Word97_2003 = DOC
        MicrosoftWordDoc = DOC
        DOCX = 2
        enmDOCX = DOCX
        WordX = DOCX
        WordOpenXML = DOCX
        MicrosoftWordDocx = DOCX
        PDF = 3
        enmPDF = PDF
        TXT = 4
        enmTXT = TXT
        Text = TXT
        PlainText = TXT
        RTF = 5
        HTML = 6
    End Enum

    Public Enum ClientDocumentSaveOptions
        None = 0
        EnmSave = 1
        File_To_Disk = 2
        EnmDesktop = 3
        Temporary_File = 4
        LettersOnly = 5
        AttachmentsAndLetters = 6
    End Enum

    ''' <summary>
    ''' The appointment book's view; the values are those of the scheduler's SchedulerViewType, so the
    ''' default kept in MPSettings.CalendarTimespanDefault is the view type as a number.
    ''' </summary>
    Public Enum CalendarTimespan
        Day = 0
        Week = 1
        Month = 2
        Timeline = 3
        WorkWeek = 4
    End Enum

    Public Enum OptionsTab
        General = 0
    End Enum

    Public Enum SecureMessagingProvider
        None = 0
        Argus = 1
        ArgusAch = 2
        ReferralNet = 3
        VelviTia = 4
        HealthLink = 5
    End Enum

    Public Enum SMSProvider
        SMSCentral = 0
        SMSGlobal = 1
        MessageMedia = 2
        Intergage = 3
        Mosms = 4
        SMSAsia = 5
        SMSPortal = 6
        ShadowSMS = 7
        ThaiBulkSMS = 8
        Transmit = 9
        VoipMS = 10
    End Enum

    Public Enum FormAndControlPermissions
        Show_Appointment_Events_on_Client_Merge_Screen = 0
    End Enum

    Public Enum DataToExport
        None = 0
        ReportHeader = 1
        Invoices = 2
        ViewInvoices = Invoices
        Payments = 3
        ViewPayments = Payments
    End Enum

    ''' <summary>
    ''' Makes sure the options_ rows that client ID generation reads exist, so the screens that show and
    ''' use them (Options_ClientDetails, ClientNew) find a format, a length and a last number.
    ''' </summary>
    Public Sub CheckDefaultIDGenerationOptions()
        If String.IsNullOrEmpty(Config.getDBOptionValue("ClientIDFormat", "")) Then
            Config.setDBOptionValue("ClientIDFormat", "{0}")
        End If
        If String.IsNullOrEmpty(Config.getDBOptionValue("ClientIDNumberLength", "")) Then
            Config.setDBOptionValue("ClientIDNumberLength", "6")
        End If
        If String.IsNullOrEmpty(Config.getDBOptionValue("LastGeneratedClientID", "")) Then
            Config.setDBOptionValue("LastGeneratedClientID", "0")
        End If
    End Sub

End Module
