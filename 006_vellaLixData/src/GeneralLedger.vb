' Maps one row of the GeneralLedger table through XPO, together with the client, health fund and
' four collections it links to. Scalar properties keep a private field and write through
' SetPropertyValue. Several links are kept as bare Guid or Integer columns rather than object
' references, so XPO neither loads nor checks them. The other parts of this partial class read
' InvoicesItems, Payments and HealthFundClaims to compute totals, and GLPractitionerID with
' GLLocationID to look up provider details. FieldsClass names every property for criteria.
Imports DevExpress.Xpo
Imports System
Imports DevExpress.Xpo.DB
Imports DevExpress.Data.Filtering

Namespace vellaLix.Data
    ''' <summary>
    ''' One ledger entry: an invoice, payment, refund, credit or quote (GLTransactionTypeID, see TransactionType) for a client; an invoice holds its InvoicesItems.
    ''' </summary>
    <Persistent("GeneralLedger")>
    Partial Public Class GeneralLedger
        Inherits MPBaseObject
        Private fGLGUID As Guid
        ''' <summary>
        ''' Key(False) leaves key creation to AfterConstruction; GLID below is a separate plain
        ''' integer that nothing in this class fills in or keeps unique.
        ''' </summary>
        <Key(False)>
        Public Property GLGUID() As Guid
            Get
                Return fGLGUID
            End Get
            Set(ByVal value As Guid)
                SetPropertyValue("GLGUID", fGLGUID, value)
            End Set
        End Property
        Private fGLID As Integer
        Public Property GLID() As Integer
            Get
                Return fGLID
            End Get
            Set(ByVal value As Integer)
                SetPropertyValue("GLID", fGLID, value)
            End Set
        End Property
        Private fGLTransactionTypeID As Integer
        ''' <summary>
        ''' A bare integer with no enum type; nothing in this class checks it, so any number saves.
        ''' </summary>
        Public Property GLTransactionTypeID() As Integer
            Get
                Return fGLTransactionTypeID
            End Get
            Set(ByVal value As Integer)
                SetPropertyValue("GLTransactionTypeID", fGLTransactionTypeID, value)
            End Set
        End Property
        Private fClient As Client
        ''' <summary>
        ''' Saved in the ClientGUID column. Unlike Email.Client it has no Association, so no
        ''' collection on Client is paired with it and setting it updates nothing on the client's
        ''' side.
        ''' </summary>
        <Persistent("ClientGUID")>
        Public Property Client() As Client
            Get
                Return fClient
            End Get
            Set(ByVal value As Client)
                SetPropertyValue("Client", fClient, value)
            End Set
        End Property
        Private fGLPaidByClientEntryTypeID As Integer
        Public Property GLPaidByClientEntryTypeID() As Integer
            Get
                Return fGLPaidByClientEntryTypeID
            End Get
            Set(ByVal value As Integer)
                SetPropertyValue("GLPaidByClientEntryTypeID", fGLPaidByClientEntryTypeID, value)
            End Set
        End Property
        Private fGLReferenceToClientGUID As Guid
        ''' <summary>
        ''' A bare Guid, not a reference: XPO won't load the client it names or check that one
        ''' exists, and an unset value is Guid.Empty.
        ''' </summary>
        Public Property GLReferenceToClientGUID() As Guid
            Get
                Return fGLReferenceToClientGUID
            End Get
            Set(ByVal value As Guid)
                SetPropertyValue("GLReferenceToClientGUID", fGLReferenceToClientGUID, value)
            End Set
        End Property
        Private fGLTransactionDateTime As DateTime
        ''' <summary>
        ''' Left unset, it holds DateTime.MinValue, so anything that sorts or filters by date treats
        ''' such entries as the earliest.
        ''' </summary>
        Public Property GLTransactionDateTime() As DateTime
            Get
                Return fGLTransactionDateTime
            End Get
            Set(ByVal value As DateTime)
                SetPropertyValue("GLTransactionDateTime", fGLTransactionDateTime, value)
            End Set
        End Property
        Private fGLAmount As Decimal
        ''' <summary>
        ''' Stored apart from the items: InvoiceGrandTotal in the other part of this class sums the
        ''' items' ItemTotal and never reads GLAmount. The two agree only if the code that saves an
        ''' entry keeps them equal.
        ''' </summary>
        Public Property GLAmount() As Decimal
            Get
                Return fGLAmount
            End Get
            Set(ByVal value As Decimal)
                SetPropertyValue("GLAmount", fGLAmount, value)
            End Set
        End Property
        Private fGLPractitionerID As Integer
        ''' <summary>
        ''' GetProvider matches this against [User.UserID] and GLLocationID against
        ''' [Location.LocationID] of ProviderDetails. For example, practitioner 4 at location 2
        ''' selects rows with User.UserID 4 and Location.LocationID 2. Changing either value changes
        ''' which provider details the invoice finds.
        ''' </summary>
        Public Property GLPractitionerID() As Integer
            Get
                Return fGLPractitionerID
            End Get
            Set(ByVal value As Integer)
                SetPropertyValue("GLPractitionerID", fGLPractitionerID, value)
            End Set
        End Property
        Private fGLLocationID As Integer
        Public Property GLLocationID() As Integer
            Get
                Return fGLLocationID
            End Get
            Set(ByVal value As Integer)
                SetPropertyValue("GLLocationID", fGLLocationID, value)
            End Set
        End Property
        Private fGLPaymentTypeGUID As Guid
        ''' <summary>
        ''' A bare Guid like GLReferenceToClientGUID: no reference is loaded and Guid.Empty means
        ''' unset.
        ''' </summary>
        Public Property GLPaymentTypeGUID() As Guid
            Get
                Return fGLPaymentTypeGUID
            End Get
            Set(ByVal value As Guid)
                SetPropertyValue("GLPaymentTypeGUID", fGLPaymentTypeGUID, value)
            End Set
        End Property
        Private fGLLinkToInvoice As Guid
        ''' <summary>
        ''' Independent of the Invoices and Payments collections: setting it creates no
        ''' GeneralLedgerPayment row, so totals built from Payments don't count it.
        ''' </summary>
        Public Property GLLinkToInvoice() As Guid
            Get
                Return fGLLinkToInvoice
            End Get
            Set(ByVal value As Guid)
                SetPropertyValue("GLLinkToInvoice", fGLLinkToInvoice, value)
            End Set
        End Property
        Private fGLTransactionNotes As String
        ''' <summary>
        ''' Unlimited size maps to the database's unbounded text type, so saving applies no length
        ''' limit; the private notes below are stored the same way.
        ''' </summary>
        <Size(SizeAttribute.Unlimited)>
        Public Property GLTransactionNotes() As String
            Get
                Return fGLTransactionNotes
            End Get
            Set(ByVal value As String)
                SetPropertyValue("GLTransactionNotes", fGLTransactionNotes, value)
            End Set
        End Property
        Private fGLTransactionNotes_Private As String
        <Size(SizeAttribute.Unlimited)>
        Public Property GLTransactionNotes_Private() As String
            Get
                Return fGLTransactionNotes_Private
            End Get
            Set(ByVal value As String)
                SetPropertyValue("GLTransactionNotes_Private", fGLTransactionNotes_Private, value)
            End Set
        End Property
        Private fGLEntryCreatedBy As Integer
        Public Property GLEntryCreatedBy() As Integer
            Get
                Return fGLEntryCreatedBy
            End Get
            Set(ByVal value As Integer)
                SetPropertyValue("GLEntryCreatedBy", fGLEntryCreatedBy, value)
            End Set
        End Property
        Private fGLAutoGeneratePayment As Boolean
        ''' <summary>
        ''' This flag, the amount and GLAutoGeneratedPaymentGUID are only stored here; nothing in
        ''' this class creates the payment or links it back.
        ''' </summary>
        Public Property GLAutoGeneratePayment() As Boolean
            Get
                Return fGLAutoGeneratePayment
            End Get
            Set(ByVal value As Boolean)
                SetPropertyValue("GLAutoGeneratePayment", fGLAutoGeneratePayment, value)
            End Set
        End Property
        Private fGLAutoGeneratePaymentAmount As Decimal
        Public Property GLAutoGeneratePaymentAmount() As Decimal
            Get
                Return fGLAutoGeneratePaymentAmount
            End Get
            Set(ByVal value As Decimal)
                SetPropertyValue("GLAutoGeneratePaymentAmount", fGLAutoGeneratePaymentAmount, value)
            End Set
        End Property
        Private fGLAutoGeneratedPaymentGUID As Guid
        Public Property GLAutoGeneratedPaymentGUID() As Guid
            Get
                Return fGLAutoGeneratedPaymentGUID
            End Get
            Set(ByVal value As Guid)
                SetPropertyValue("GLAutoGeneratedPaymentGUID", fGLAutoGeneratedPaymentGUID, value)
            End Set
        End Property
        Private fInvoiceStatus As Integer
        ''' <summary>
        ''' A plain integer with no enum; values are neither checked nor interpreted in this class.
        ''' </summary>
        Public Property InvoiceStatus() As Integer
            Get
                Return fInvoiceStatus
            End Get
            Set(ByVal value As Integer)
                SetPropertyValue("InvoiceStatus", fInvoiceStatus, value)
            End Set
        End Property
        Private fInvoicePrinted As Boolean
        Public Property InvoicePrinted() As Boolean
            Get
                Return fInvoicePrinted
            End Get
            Set(ByVal value As Boolean)
                SetPropertyValue("InvoicePrinted", fInvoicePrinted, value)
            End Set
        End Property
        Private fReconciled As Boolean
        Public Property Reconciled() As Boolean
            Get
                Return fReconciled
            End Get
            Set(ByVal value As Boolean)
                SetPropertyValue("Reconciled", fReconciled, value)
            End Set
        End Property
        Private fGLHistory As String
        ''' <summary>
        ''' Unbounded text that this class only stores; it appends nothing to it when other fields
        ''' change.
        ''' </summary>
        <Size(SizeAttribute.Unlimited)>
        Public Property GLHistory() As String
            Get
                Return fGLHistory
            End Get
            Set(ByVal value As String)
                SetPropertyValue("GLHistory", fGLHistory, value)
            End Set
        End Property
        Private fGLTyroTransactionID As String
        ''' <summary>
        ''' Size(100) fixes the column width at 100 characters.
        ''' </summary>
        <Size(100)>
        Public Property GLTyroTransactionID() As String
            Get
                Return fGLTyroTransactionID
            End Get
            Set(ByVal value As String)
                SetPropertyValue("GLTyroTransactionID", fGLTyroTransactionID, value)
            End Set
        End Property
        Private fChequeNumber As String
        <Size(50)>
        Public Property ChequeNumber() As String
            Get
                Return fChequeNumber
            End Get
            Set(ByVal value As String)
                SetPropertyValue("ChequeNumber", fChequeNumber, value)
            End Set
        End Property
        Private fHealthFund As HealthFund
        ''' <summary>
        ''' Saved in the HealthFundGUID column as a plain reference without an Association, so
        ''' HealthFund has no paired collection of ledger entries.
        ''' </summary>
        <Persistent("HealthFundGUID")>
        Public Property HealthFund() As HealthFund
            Get
                Return fHealthFund
            End Get
            Set(ByVal value As HealthFund)
                SetPropertyValue("HealthFund", fHealthFund, value)
            End Set
        End Property
        ''' <summary>
        ''' Loaded on first access through the association named here. Each computed total in the
        ''' other part of this class walks the whole collection every time it is read.
        ''' </summary>
        <Association("GeneralLedger-InvoicesItems")>
        Public ReadOnly Property InvoicesItems() As XPCollection(Of InvoicesItems)
            Get
                Return GetCollection(Of InvoicesItems)("InvoicesItems")
            End Get
        End Property
        ''' <summary>
        ''' Invoices and Payments both hold GeneralLedgerPayment rows but under different
        ''' association names. So GeneralLedgerPayment needs one reference back to GeneralLedger for
        ''' each name, and XPO fills each collection from the reference with the matching name.
        ''' </summary>
        <Association("GeneralLedgerInvoices-GeneralLedgerPayment")>
        Public ReadOnly Property Invoices() As XPCollection(Of GeneralLedgerPayment)
            Get
                Return GetCollection(Of GeneralLedgerPayment)("Invoices")
            End Get
        End Property
        ''' <summary>
        ''' InvoiceAmountPaid sums AmountPaid over these rows, so InvoiceBalanceOwing and
        ''' InvoiceGapTotal move as rows are added or removed here. Example: items totalling 150
        ''' with link rows paying 50 and 30 leave a balance owing of 70.
        ''' </summary>
        <Association("GeneralLedgerPayments-GeneralLedgerPayment")>
        Public ReadOnly Property Payments() As XPCollection(Of GeneralLedgerPayment)
            Get
                Return GetCollection(Of GeneralLedgerPayment)("Payments")
            End Get
        End Property
        ''' <summary>
        ''' GetTyroClaimStatus picks the row with the latest ClaimDateTime, while the rebate and
        ''' loyalty totals sum every row. Example: a balance owing of 70 with rebates of 40 and
        ''' loyalty of 5 gives InvoiceGapTotal 70 - 40 - 5 = 25.
        ''' </summary>
        <Association("GeneralLedger-HealthFundClaims")>
        Public ReadOnly Property HealthFundClaims() As XPCollection(Of HealthFundClaims)
            Get
                Return GetCollection(Of HealthFundClaims)("HealthFundClaims")
            End Get
        End Property
        ''' <summary>
        ''' Binds the entry to the given session; the client, health fund and collection members it
        ''' links to need to come from the same session.
        ''' </summary>
        Public Sub New(ByVal session As Session)
            MyBase.New(session)
        End Sub
        ''' <summary>
        ''' Uses XPO's default session, so an entry built this way can't be linked to objects loaded
        ''' through another session.
        ''' </summary>
        Public Sub New()
            MyBase.New(DevExpress.Xpo.Session.DefaultSession)
        End Sub
        Public Overrides Sub AfterConstruction()
            MyBase.AfterConstruction()
            ' AfterConstruction runs only for new objects, so a loaded row keeps its stored key.
            GLGUID = Guid.NewGuid()
        End Sub
        Private Shared _Fields As FieldsClass
        ''' <summary>
        ''' Built on first access and then shared, so every caller gets the same unprefixed
        ''' instance.
        ''' </summary>
        Public Shared Shadows ReadOnly Property Fields() As FieldsClass
            Get
                If ReferenceEquals(_Fields, Nothing) Then _Fields = New FieldsClass()
                Return _Fields
            End Get
        End Property
        ''' <summary>
        ''' Each constant is a property name, not a column name. For example, HealthFundFieldName is
        ''' "HealthFund" though the column is HealthFundGUID, so renaming a property means changing
        ''' its constant too.
        ''' </summary>
        Public Shadows Class FieldsClass
            Inherits MPBaseObject.FieldsClass
            Public Const GLGUIDFieldName As String = "GLGUID"
            Public Const GLIDFieldName As String = "GLID"
            Public Const GLTransactionTypeIDFieldName As String = "GLTransactionTypeID"
            Public Const ClientFieldName As String = "Client"
            Public Const GLPaidByClientEntryTypeIDFieldName As String = "GLPaidByClientEntryTypeID"
            Public Const GLReferenceToClientGUIDFieldName As String = "GLReferenceToClientGUID"
            Public Const GLTransactionDateTimeFieldName As String = "GLTransactionDateTime"
            Public Const GLAmountFieldName As String = "GLAmount"
            Public Const GLPractitionerIDFieldName As String = "GLPractitionerID"
            Public Const GLLocationIDFieldName As String = "GLLocationID"
            Public Const GLPaymentTypeGUIDFieldName As String = "GLPaymentTypeGUID"
            Public Const GLLinkToInvoiceFieldName As String = "GLLinkToInvoice"
            Public Const GLTransactionNotesFieldName As String = "GLTransactionNotes"
            Public Const GLTransactionNotes_PrivateFieldName As String = "GLTransactionNotes_Private"
            Public Const GLEntryCreatedByFieldName As String = "GLEntryCreatedBy"
            Public Const GLAutoGeneratePaymentFieldName As String = "GLAutoGeneratePayment"
            Public Const GLAutoGeneratePaymentAmountFieldName As String = "GLAutoGeneratePaymentAmount"
            Public Const GLAutoGeneratedPaymentGUIDFieldName As String = "GLAutoGeneratedPaymentGUID"
            Public Const InvoiceStatusFieldName As String = "InvoiceStatus"
            Public Const InvoicePrintedFieldName As String = "InvoicePrinted"
            Public Const ReconciledFieldName As String = "Reconciled"
            Public Const GLHistoryFieldName As String = "GLHistory"
            Public Const GLTyroTransactionIDFieldName As String = "GLTyroTransactionID"
            Public Const ChequeNumberFieldName As String = "ChequeNumber"
            Public Const HealthFundFieldName As String = "HealthFund"
            Public Const InvoicesItemsFieldName As String = "InvoicesItems"
            Public Const InvoicesFieldName As String = "Invoices"
            Public Const PaymentsFieldName As String = "Payments"
            Public Const HealthFundClaimsFieldName As String = "HealthFundClaims"
            Public Sub New()
                MyBase.New()
            End Sub
            ''' <summary>
            ''' Takes the path prefix that GetNestedName puts before each field name when this class
            ''' is reached through another class's reference.
            ''' </summary>
            Public Sub New(ByVal propertyName As String)
                MyBase.New(propertyName)
            End Sub
            Public ReadOnly Property GLGUID() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(GLGUIDFieldName))
                End Get
            End Property
            Public ReadOnly Property GLID() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(GLIDFieldName))
                End Get
            End Property
            Public ReadOnly Property GLTransactionTypeID() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(GLTransactionTypeIDFieldName))
                End Get
            End Property
            ''' <summary>
            ''' Returns Client's own FieldsClass built with this path as its prefix, so criteria can
            ''' reach the client's properties through the ledger entry.
            ''' </summary>
            Public ReadOnly Property Client() As Global.vellaLix.Data.Client.FieldsClass
                Get
                    Return New Global.vellaLix.Data.Client.FieldsClass(GetNestedName(ClientFieldName))
                End Get
            End Property
            Public ReadOnly Property GLPaidByClientEntryTypeID() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(GLPaidByClientEntryTypeIDFieldName))
                End Get
            End Property
            Public ReadOnly Property GLReferenceToClientGUID() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(GLReferenceToClientGUIDFieldName))
                End Get
            End Property
            Public ReadOnly Property GLTransactionDateTime() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(GLTransactionDateTimeFieldName))
                End Get
            End Property
            Public ReadOnly Property GLAmount() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(GLAmountFieldName))
                End Get
            End Property
            Public ReadOnly Property GLPractitionerID() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(GLPractitionerIDFieldName))
                End Get
            End Property
            Public ReadOnly Property GLLocationID() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(GLLocationIDFieldName))
                End Get
            End Property
            Public ReadOnly Property GLPaymentTypeGUID() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(GLPaymentTypeGUIDFieldName))
                End Get
            End Property
            Public ReadOnly Property GLLinkToInvoice() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(GLLinkToInvoiceFieldName))
                End Get
            End Property
            Public ReadOnly Property GLTransactionNotes() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(GLTransactionNotesFieldName))
                End Get
            End Property
            Public ReadOnly Property GLTransactionNotes_Private() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(GLTransactionNotes_PrivateFieldName))
                End Get
            End Property
            Public ReadOnly Property GLEntryCreatedBy() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(GLEntryCreatedByFieldName))
                End Get
            End Property
            Public ReadOnly Property GLAutoGeneratePayment() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(GLAutoGeneratePaymentFieldName))
                End Get
            End Property
            Public ReadOnly Property GLAutoGeneratePaymentAmount() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(GLAutoGeneratePaymentAmountFieldName))
                End Get
            End Property
            Public ReadOnly Property GLAutoGeneratedPaymentGUID() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(GLAutoGeneratedPaymentGUIDFieldName))
                End Get
            End Property
            Public ReadOnly Property InvoiceStatus() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(InvoiceStatusFieldName))
                End Get
            End Property
            Public ReadOnly Property InvoicePrinted() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(InvoicePrintedFieldName))
                End Get
            End Property
            Public ReadOnly Property Reconciled() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(ReconciledFieldName))
                End Get
            End Property
            Public ReadOnly Property GLHistory() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(GLHistoryFieldName))
                End Get
            End Property
            Public ReadOnly Property GLTyroTransactionID() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(GLTyroTransactionIDFieldName))
                End Get
            End Property
            Public ReadOnly Property ChequeNumber() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(ChequeNumberFieldName))
                End Get
            End Property
            ''' <summary>
            ''' Returns HealthFund's FieldsClass with this path as its prefix, the same way Client
            ''' does above.
            ''' </summary>
            Public ReadOnly Property HealthFund() As Global.vellaLix.Data.HealthFund.FieldsClass
                Get
                    Return New Global.vellaLix.Data.HealthFund.FieldsClass(GetNestedName(HealthFundFieldName))
                End Get
            End Property
            ''' <summary>
            ''' Collections yield a plain OperandProperty rather than a nested FieldsClass, so this
            ''' class gives no typed path into the items' fields; the same holds for Invoices,
            ''' Payments and HealthFundClaims below.
            ''' </summary>
            Public ReadOnly Property InvoicesItems() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(InvoicesItemsFieldName))
                End Get
            End Property
            Public ReadOnly Property Invoices() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(InvoicesFieldName))
                End Get
            End Property
            Public ReadOnly Property Payments() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(PaymentsFieldName))
                End Get
            End Property
            Public ReadOnly Property HealthFundClaims() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(HealthFundClaimsFieldName))
                End Get
            End Property
        End Class
    End Class
End Namespace
