' Maps the MedicareClaimHistory table to a record that refers to an invoice item and a client. It
' holds claim identifiers, a status with its last check time, notes, assessment fields, a paid
' amount and a payment run. Its GUID key is made in AfterConstruction, and every setter goes
' through SetPropertyValue, so MPBaseObject collects edits in Changes until save. For the two
' references, FieldsClass returns the related class's FieldsClass with a path, so criteria can
' reach into the related object's properties.
Imports DevExpress.Xpo
Imports System
Imports DevExpress.Xpo.DB
Imports DevExpress.Data.Filtering

Namespace vellaLix.Data
    <Persistent("MedicareClaimHistory")>
    Partial Public Class MedicareClaimHistory
        Inherits MPBaseObject
        Private fMedicareClaimHistoryGUID As Guid
        ''' <summary>
        ''' XPO leaves this key to the class (Key(False)); AfterConstruction fills it for new
        ''' records.
        ''' </summary>
        <Key(False)>
        Public Property MedicareClaimHistoryGUID() As Guid
            Get
                Return fMedicareClaimHistoryGUID
            End Get
            Set(ByVal value As Guid)
                SetPropertyValue("MedicareClaimHistoryGUID", fMedicareClaimHistoryGUID, value)
            End Set
        End Property
        Private fInvoiceItem As InvoicesItems
        ''' <summary>
        ''' The stored column is InvoiceItemGUID, holding the invoice item's key. The association
        ''' name is what XPO uses to pair this reference with a collection of the same name.
        ''' </summary>
        <Association("InvoicesItems-MedicareClaimHistory"), Persistent("InvoiceItemGUID")>
        Public Property InvoiceItem() As InvoicesItems
            Get
                Return fInvoiceItem
            End Get
            Set(ByVal value As InvoicesItems)
                ' Changes records the previous and new InvoicesItems objects themselves, not their
                ' keys.
                SetPropertyValue("InvoiceItem", fInvoiceItem, value)
            End Set
        End Property
        Private fClient As Client
        ''' <summary>
        ''' A plain reference with no Association, so XPO keeps no collection of these records on
        ''' the client side; the Client column stores the client's key.
        ''' </summary>
        <Persistent("Client")>
        Public Property Client() As Client
            Get
                Return fClient
            End Get
            Set(ByVal value As Client)
                SetPropertyValue("Client", fClient, value)
            End Set
        End Property
        Private fClaimTransactionID As String
        <Size(100)>
        Public Property ClaimTransactionID() As String
            Get
                Return fClaimTransactionID
            End Get
            Set(ByVal value As String)
                SetPropertyValue("ClaimTransactionID", fClaimTransactionID, value)
            End Set
        End Property
        Private fClaimID As String
        ''' <summary>
        ''' Limited to 50 characters in the generated column, half of ClaimTransactionID's width.
        ''' </summary>
        <Size(50)>
        Public Property ClaimID() As String
            Get
                Return fClaimID
            End Get
            Set(ByVal value As String)
                SetPropertyValue("ClaimID", fClaimID, value)
            End Set
        End Property
        Private fAuthGroupID As Integer
        ''' <summary>
        ''' A plain integer, not an object reference, so XPO neither loads nor checks any related
        ''' row for it.
        ''' </summary>
        Public Property AuthGroupID() As Integer
            Get
                Return fAuthGroupID
            End Get
            Set(ByVal value As Integer)
                SetPropertyValue("AuthGroupID", fAuthGroupID, value)
            End Set
        End Property
        Private fitemDistance As Decimal
        ''' <summary>
        ''' Decimal value type: a new record holds 0 here until set.
        ''' </summary>
        Public Property itemDistance() As Decimal
            Get
                Return fitemDistance
            End Get
            Set(ByVal value As Decimal)
                SetPropertyValue("itemDistance", fitemDistance, value)
            End Set
        End Property
        Private fClaimStatus As String
        <Size(50)>
        Public Property ClaimStatus() As String
            Get
                Return fClaimStatus
            End Get
            Set(ByVal value As String)
                SetPropertyValue("ClaimStatus", fClaimStatus, value)
            End Set
        End Property
        Private fClaimNotes As String
        ''' <summary>
        ''' SizeAttribute.Unlimited maps to the provider's unbounded text type, unlike the
        ''' fixed-width string columns around it.
        ''' </summary>
        <Size(SizeAttribute.Unlimited)>
        Public Property ClaimNotes() As String
            Get
                Return fClaimNotes
            End Get
            Set(ByVal value As String)
                SetPropertyValue("ClaimNotes", fClaimNotes, value)
            End Set
        End Property
        Private fLastStatusCheck As DateTime
        ''' <summary>
        ''' DateTime is a value type, so this is never Nothing. A new record holds DateTime.MinValue
        ''' until it is assigned.
        ''' </summary>
        Public Property LastStatusCheck() As DateTime
            Get
                Return fLastStatusCheck
            End Get
            Set(ByVal value As DateTime)
                SetPropertyValue("LastStatusCheck", fLastStatusCheck, value)
            End Set
        End Property
        Private fassessmentNoteAssessor As String
        <Size(50)>
        Public Property assessmentNoteAssessor() As String
            Get
                Return fassessmentNoteAssessor
            End Get
            Set(ByVal value As String)
                SetPropertyValue("assessmentNoteAssessor", fassessmentNoteAssessor, value)
            End Set
        End Property
        Private fassessmentNoteCode As String
        <Size(50)>
        Public Property assessmentNoteCode() As String
            Get
                Return fassessmentNoteCode
            End Get
            Set(ByVal value As String)
                SetPropertyValue("assessmentNoteCode", fassessmentNoteCode, value)
            End Set
        End Property
        Private fassessmentNoteNote As String
        ''' <summary>
        ''' Unlimited like ClaimNotes; the assessor and code beside it are capped at 50 characters.
        ''' </summary>
        <Size(SizeAttribute.Unlimited)>
        Public Property assessmentNoteNote() As String
            Get
                Return fassessmentNoteNote
            End Get
            Set(ByVal value As String)
                SetPropertyValue("assessmentNoteNote", fassessmentNoteNote, value)
            End Set
        End Property
        Private fbenefitAssessor As String
        <Size(50)>
        Public Property benefitAssessor() As String
            Get
                Return fbenefitAssessor
            End Get
            Set(ByVal value As String)
                SetPropertyValue("benefitAssessor", fbenefitAssessor, value)
            End Set
        End Property
        Private fbenefitBenefitPaid As Decimal
        ''' <summary>
        ''' Decimal, starting at 0 for a new record until assigned.
        ''' </summary>
        Public Property benefitBenefitPaid() As Decimal
            Get
                Return fbenefitBenefitPaid
            End Get
            Set(ByVal value As Decimal)
                SetPropertyValue("benefitBenefitPaid", fbenefitBenefitPaid, value)
            End Set
        End Property
        Private fpaymentRun As String
        <Size(50)>
        Public Property paymentRun() As String
            Get
                Return fpaymentRun
            End Get
            Set(ByVal value As String)
                SetPropertyValue("paymentRun", fpaymentRun, value)
            End Set
        End Property
        Public Sub New(ByVal session As Session)
            MyBase.New(session)
        End Sub
        Public Sub New()
            MyBase.New(DevExpress.Xpo.Session.DefaultSession)
        End Sub
        ''' <summary>
        ''' Because the key is set through its setter, a new record's Changes begins with a
        ''' MedicareClaimHistoryGUID entry ahead of any edit the caller makes.
        ''' </summary>
        Public Overrides Sub AfterConstruction()
            MyBase.AfterConstruction()
            ' AfterConstruction runs only for new objects, so a loaded row keeps its stored key.
            MedicareClaimHistoryGUID = Guid.NewGuid()
        End Sub
        Private Shared _Fields As FieldsClass
        Public Shared Shadows ReadOnly Property Fields() As FieldsClass
            Get
                ' Made on first access and reused for later reads.
                If ReferenceEquals(_Fields, Nothing) Then _Fields = New FieldsClass()
                Return _Fields
            End Get
        End Property
        Public Shadows Class FieldsClass
            Inherits MPBaseObject.FieldsClass
            Public Const MedicareClaimHistoryGUIDFieldName As String = "MedicareClaimHistoryGUID"
            ''' <summary>
            ''' Holds the property name "InvoiceItem", not the column name InvoiceItemGUID; criteria
            ''' work on property names.
            ''' </summary>
            Public Const InvoiceItemFieldName As String = "InvoiceItem"
            Public Const ClientFieldName As String = "Client"
            Public Const ClaimTransactionIDFieldName As String = "ClaimTransactionID"
            Public Const ClaimIDFieldName As String = "ClaimID"
            Public Const AuthGroupIDFieldName As String = "AuthGroupID"
            Public Const itemDistanceFieldName As String = "itemDistance"
            Public Const ClaimStatusFieldName As String = "ClaimStatus"
            Public Const ClaimNotesFieldName As String = "ClaimNotes"
            Public Const LastStatusCheckFieldName As String = "LastStatusCheck"
            Public Const assessmentNoteAssessorFieldName As String = "assessmentNoteAssessor"
            Public Const assessmentNoteCodeFieldName As String = "assessmentNoteCode"
            Public Const assessmentNoteNoteFieldName As String = "assessmentNoteNote"
            Public Const benefitAssessorFieldName As String = "benefitAssessor"
            Public Const benefitBenefitPaidFieldName As String = "benefitBenefitPaid"
            Public Const paymentRunFieldName As String = "paymentRun"
            Public Sub New()
                MyBase.New()
            End Sub
            Public Sub New(ByVal propertyName As String)
                MyBase.New(propertyName)
            End Sub
            Public ReadOnly Property MedicareClaimHistoryGUID() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(MedicareClaimHistoryGUIDFieldName))
                End Get
            End Property
            Public ReadOnly Property InvoiceItem() As Global.vellaLix.Data.InvoicesItems.FieldsClass
                Get
                    ' Example: MedicareClaimHistory.Fields.InvoiceItem builds an
                    ' InvoicesItems.FieldsClass with path "InvoiceItem". Its member X then yields
                    ' "InvoiceItem.X", letting a filter on claim records test the invoice item's
                    ' properties. A new instance is made on each read.
                    Return New Global.vellaLix.Data.InvoicesItems.FieldsClass(GetNestedName(InvoiceItemFieldName))
                End Get
            End Property
            Public ReadOnly Property Client() As Global.vellaLix.Data.Client.FieldsClass
                Get
                    ' Same pattern for Client, giving operands named "Client.X"; here the property
                    ' and column share the name Client.
                    Return New Global.vellaLix.Data.Client.FieldsClass(GetNestedName(ClientFieldName))
                End Get
            End Property
            Public ReadOnly Property ClaimTransactionID() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(ClaimTransactionIDFieldName))
                End Get
            End Property
            Public ReadOnly Property ClaimID() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(ClaimIDFieldName))
                End Get
            End Property
            Public ReadOnly Property AuthGroupID() As OperandProperty
                Get
                    ' Refers to the integer column only; since AuthGroupID is not a reference, no
                    ' nested path is offered.
                    Return New OperandProperty(GetNestedName(AuthGroupIDFieldName))
                End Get
            End Property
            Public ReadOnly Property itemDistance() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(itemDistanceFieldName))
                End Get
            End Property
            Public ReadOnly Property ClaimStatus() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(ClaimStatusFieldName))
                End Get
            End Property
            Public ReadOnly Property ClaimNotes() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(ClaimNotesFieldName))
                End Get
            End Property
            Public ReadOnly Property LastStatusCheck() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(LastStatusCheckFieldName))
                End Get
            End Property
            Public ReadOnly Property assessmentNoteAssessor() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(assessmentNoteAssessorFieldName))
                End Get
            End Property
            Public ReadOnly Property assessmentNoteCode() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(assessmentNoteCodeFieldName))
                End Get
            End Property
            Public ReadOnly Property assessmentNoteNote() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(assessmentNoteNoteFieldName))
                End Get
            End Property
            Public ReadOnly Property benefitAssessor() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(benefitAssessorFieldName))
                End Get
            End Property
            Public ReadOnly Property benefitBenefitPaid() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(benefitBenefitPaidFieldName))
                End Get
            End Property
            Public ReadOnly Property paymentRun() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(paymentRunFieldName))
                End Get
            End Property
        End Class
    End Class
End Namespace
