' Maps each row of the vwEFTPOSReconciliation view onto a persistent object that pairs one
' terminal transaction's card details and amounts with the ledger-side fields GLGUID, GLAmount,
' GLLocationID and GLPractitionerID. Every setter stores into its backing field through
' SetPropertyValue, so each change raises XPO's property-change notification. GetData is the query
' entry point. It asks ViewData for a data view over one merchant and a half-open time window,
' sorted by transaction time. The nested FieldsClass, reached through the shared Fields instance,
' gives the same column names as constants and as OperandProperty values, so criteria can be built
' without string literals.
Imports DevExpress.Xpo
Imports System
Imports DevExpress.Xpo.DB
Imports DevExpress.Data.Filtering

Namespace vellaLix.Data
    ''' <summary>
    ''' EFTPOS transactions with the ledger entry they paid, for reconciling a terminal's day.
    ''' </summary>
    <Persistent("vwEFTPOSReconciliation")>
    Partial Public Class vwEFTPOSReconciliation
        Inherits MPBaseObject
        ''' <summary>
        ''' Backing field for ID. Like every field here, it holds the type's default (0, Nothing,
        ''' Guid.Empty, False) until a row is loaded or a setter runs.
        ''' </summary>
        Private fID As Integer
        ''' <summary>
        ''' Key(False) makes ID the object's identity without XPO generating values for it, so the
        ''' value must come from the view row itself.
        ''' </summary>
        <Key(False)>
        Public Property ID() As Integer
            Get
                Return fID
            End Get
            Set(ByVal value As Integer)
                ' SetPropertyValue takes the property name, the field by reference and the new
                ' value. It writes the field and raises the change notification under that name,
                ' so the string must match the property or listeners hear about the wrong member.
                SetPropertyValue("ID", fID, value)
            End Set
        End Property
        ''' <summary>
        ''' Transaction time as the view reports it. GetData both filters and sorts on this column,
        ''' so it alone defines the date window.
        ''' </summary>
        Private fTransactionDateTime As DateTime
        Public Property TransactionDateTime() As DateTime
            Get
                Return fTransactionDateTime
            End Get
            Set(ByVal value As DateTime)
                SetPropertyValue("TransactionDateTime", fTransactionDateTime, value)
            End Set
        End Property
        Private fMerchantID As String
        ''' <summary>
        ''' Size(50) declares a width of 50 characters for the mapped column, as for the other short
        ''' text fields in this class.
        ''' </summary>
        <Size(50)>
        Public Property MerchantID() As String
            Get
                Return fMerchantID
            End Get
            Set(ByVal value As String)
                SetPropertyValue("MerchantID", fMerchantID, value)
            End Set
        End Property
        ''' <summary>
        ''' Terminal identifier. GetData does not filter on it, so a caller that wants one
        ''' terminal's day must narrow the returned rows itself.
        ''' </summary>
        Private fTerminalID As String
        <Size(50)>
        Public Property TerminalID() As String
            Get
                Return fTerminalID
            End Get
            Set(ByVal value As String)
                SetPropertyValue("TerminalID", fTerminalID, value)
            End Set
        End Property
        Private fTransactionType As String
        <Size(50)>
        Public Property TransactionType() As String
            Get
                Return fTransactionType
            End Get
            Set(ByVal value As String)
                SetPropertyValue("TransactionType", fTransactionType, value)
            End Set
        End Property
        Private fStatus As String
        <Size(50)>
        Public Property Status() As String
            Get
                Return fStatus
            End Get
            Set(ByVal value As String)
                SetPropertyValue("Status", fStatus, value)
            End Set
        End Property
        Private fResult As String
        <Size(50)>
        Public Property Result() As String
            Get
                Return fResult
            End Get
            Set(ByVal value As String)
                SetPropertyValue("Result", fResult, value)
            End Set
        End Property
        Private fCardType As String
        <Size(50)>
        Public Property CardType() As String
            Get
                Return fCardType
            End Get
            Set(ByVal value As String)
                SetPropertyValue("CardType", fCardType, value)
            End Set
        End Property
        ''' <summary>
        ''' Transaction amount as the terminal side records it. The ledger side's figure is held
        ''' separately in GLAmount.
        ''' </summary>
        Private fAmount As Decimal
        Public Property Amount() As Decimal
            Get
                Return fAmount
            End Get
            Set(ByVal value As Decimal)
                SetPropertyValue("Amount", fAmount, value)
            End Set
        End Property
        ''' <summary>
        ''' Cash-out portion, kept in its own field apart from Amount.
        ''' </summary>
        Private fCashOut As Decimal
        Public Property CashOut() As Decimal
            Get
                Return fCashOut
            End Get
            Set(ByVal value As Decimal)
                SetPropertyValue("CashOut", fCashOut, value)
            End Set
        End Property
        Private fAuthorisationCode As String
        <Size(50)>
        Public Property AuthorisationCode() As String
            Get
                Return fAuthorisationCode
            End Get
            Set(ByVal value As String)
                SetPropertyValue("AuthorisationCode", fAuthorisationCode, value)
            End Set
        End Property
        Private fReferenceNumber As String
        <Size(50)>
        Public Property ReferenceNumber() As String
            Get
                Return fReferenceNumber
            End Get
            Set(ByVal value As String)
                SetPropertyValue("ReferenceNumber", fReferenceNumber, value)
            End Set
        End Property
        ''' <summary>
        ''' Guid fields default to Guid.Empty, so an unset client or ledger reference reads as the
        ''' empty Guid, not as Nothing.
        ''' </summary>
        Private fClientGUID As Guid
        Public Property ClientGUID() As Guid
            Get
                Return fClientGUID
            End Get
            Set(ByVal value As Guid)
                SetPropertyValue("ClientGUID", fClientGUID, value)
            End Set
        End Property
        Private fGLGUID As Guid
        Public Property GLGUID() As Guid
            Get
                Return fGLGUID
            End Get
            Set(ByVal value As Guid)
                SetPropertyValue("GLGUID", fGLGUID, value)
            End Set
        End Property
        ''' <summary>
        ''' Ledger-side amount paired with this transaction. It and the other GL fields arrive in
        ''' the same view row as the terminal data.
        ''' </summary>
        Private fGLAmount As Decimal
        Public Property GLAmount() As Decimal
            Get
                Return fGLAmount
            End Get
            Set(ByVal value As Decimal)
                SetPropertyValue("GLAmount", fGLAmount, value)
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
        Private fGLPractitionerID As Integer
        Public Property GLPractitionerID() As Integer
            Get
                Return fGLPractitionerID
            End Get
            Set(ByVal value As Integer)
                SetPropertyValue("GLPractitionerID", fGLPractitionerID, value)
            End Set
        End Property
        ''' <summary>
        ''' Reconciled flag as the view reports it. GetData does not filter on it, so matched and
        ''' unmatched rows come back together.
        ''' </summary>
        Private fReconciled As Boolean
        Public Property Reconciled() As Boolean
            Get
                Return fReconciled
            End Get
            Set(ByVal value As Boolean)
                SetPropertyValue("Reconciled", fReconciled, value)
            End Set
        End Property
        ''' <summary>
        ''' Binds the object to the caller's session. XPO uses this constructor when it loads rows
        ''' in that session.
        ''' </summary>
        Public Sub New(ByVal session As Session)
            MyBase.New(session)
        End Sub
        ''' <summary>
        ''' Uses XPO's shared Session.DefaultSession, so an object built this way belongs to that
        ''' session and not to any caller's unit of work.
        ''' </summary>
        Public Sub New()
            MyBase.New(DevExpress.Xpo.Session.DefaultSession)
        End Sub
        ''' <summary>
        ''' XPO calls AfterConstruction only for newly created objects, not for loaded ones. This
        ''' override just defers to the base and sets no defaults of its own.
        ''' </summary>
        Public Overrides Sub AfterConstruction()
            MyBase.AfterConstruction()
        End Sub
        ''' <summary>
        ''' The merchant's transactions from fromDate up to (not including) toDate.
        ''' </summary>
        Public Shared Function GetData(ByVal fromDate As Date, ByVal toDate As Date, ByVal merchantID As String) As XPDataView
            ' fromDate is inclusive and toDate is exclusive. With fromDate at the midnight that
            ' starts a day and toDate at the next midnight, a sale at 23:59:59 is returned and one
            ' at the next midnight is not, so back-to-back windows never count a row twice. Rows
            ' come back oldest first. The arguments follow the order of @p0, @p1 and @p2 and must
            ' stay aligned with them.
            Return ViewData.DataView(GetType(vwEFTPOSReconciliation), "WHERE TransactionDateTime >= @p0 AND TransactionDateTime < @p1 AND MerchantID = @p2 ORDER BY TransactionDateTime", fromDate, toDate, merchantID)
        End Function
        ''' <summary>
        ''' Cached instance behind Fields. Shadows on Fields hides the base class's member of the
        ''' same name, so callers get this class's column set.
        ''' </summary>
        Private Shared _Fields As FieldsClass
        Public Shared Shadows ReadOnly Property Fields() As FieldsClass
            Get
                ' Created on first read and reused afterwards, so every caller shares one
                ' FieldsClass instance.
                If ReferenceEquals(_Fields, Nothing) Then _Fields = New FieldsClass()
                Return _Fields
            End Get
        End Property
        ''' <summary>
        ''' Column catalogue. Each constant repeats a property name above, and each property wraps
        ''' that constant in an OperandProperty for criteria building. Renaming a property means
        ''' changing its constant too, or criteria will name a member that no longer exists.
        ''' </summary>
        Public Shadows Class FieldsClass
            Inherits MPBaseObject.FieldsClass
            Public Const IDFieldName As String = "ID"
            Public Const TransactionDateTimeFieldName As String = "TransactionDateTime"
            Public Const MerchantIDFieldName As String = "MerchantID"
            Public Const TerminalIDFieldName As String = "TerminalID"
            Public Const TransactionTypeFieldName As String = "TransactionType"
            Public Const StatusFieldName As String = "Status"
            Public Const ResultFieldName As String = "Result"
            Public Const CardTypeFieldName As String = "CardType"
            Public Const AmountFieldName As String = "Amount"
            Public Const CashOutFieldName As String = "CashOut"
            Public Const AuthorisationCodeFieldName As String = "AuthorisationCode"
            Public Const ReferenceNumberFieldName As String = "ReferenceNumber"
            Public Const ClientGUIDFieldName As String = "ClientGUID"
            Public Const GLGUIDFieldName As String = "GLGUID"
            Public Const GLAmountFieldName As String = "GLAmount"
            Public Const GLLocationIDFieldName As String = "GLLocationID"
            Public Const GLPractitionerIDFieldName As String = "GLPractitionerID"
            Public Const ReconciledFieldName As String = "Reconciled"
            ''' <summary>
            ''' Fields uses the parameterless form. The other form passes a property name to the
            ''' base, and every operand name below goes through the inherited GetNestedName.
            ''' </summary>
            Public Sub New()
                MyBase.New()
            End Sub
            Public Sub New(ByVal propertyName As String)
                MyBase.New(propertyName)
            End Sub
            Public ReadOnly Property ID() As OperandProperty
                Get
                    ' Each read builds a new OperandProperty, so a caller can keep or combine it
                    ' without affecting other uses.
                    Return New OperandProperty(GetNestedName(IDFieldName))
                End Get
            End Property
            Public ReadOnly Property TransactionDateTime() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(TransactionDateTimeFieldName))
                End Get
            End Property
            Public ReadOnly Property MerchantID() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(MerchantIDFieldName))
                End Get
            End Property
            Public ReadOnly Property TerminalID() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(TerminalIDFieldName))
                End Get
            End Property
            Public ReadOnly Property TransactionType() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(TransactionTypeFieldName))
                End Get
            End Property
            Public ReadOnly Property Status() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(StatusFieldName))
                End Get
            End Property
            Public ReadOnly Property Result() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(ResultFieldName))
                End Get
            End Property
            Public ReadOnly Property CardType() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(CardTypeFieldName))
                End Get
            End Property
            Public ReadOnly Property Amount() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(AmountFieldName))
                End Get
            End Property
            Public ReadOnly Property CashOut() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(CashOutFieldName))
                End Get
            End Property
            Public ReadOnly Property AuthorisationCode() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(AuthorisationCodeFieldName))
                End Get
            End Property
            Public ReadOnly Property ReferenceNumber() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(ReferenceNumberFieldName))
                End Get
            End Property
            Public ReadOnly Property ClientGUID() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(ClientGUIDFieldName))
                End Get
            End Property
            Public ReadOnly Property GLGUID() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(GLGUIDFieldName))
                End Get
            End Property
            Public ReadOnly Property GLAmount() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(GLAmountFieldName))
                End Get
            End Property
            Public ReadOnly Property GLLocationID() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(GLLocationIDFieldName))
                End Get
            End Property
            Public ReadOnly Property GLPractitionerID() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(GLPractitionerIDFieldName))
                End Get
            End Property
            ''' <summary>
            ''' Operand for the Reconciled flag, for criteria that separate matched rows from
            ''' unmatched ones.
            ''' </summary>
            Public ReadOnly Property Reconciled() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(ReconciledFieldName))
                End Get
            End Property
        End Class
    End Class
End Namespace
