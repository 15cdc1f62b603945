' Maps each referral to a row of the Referral table through XPO. Every persisted field sits behind
' a property whose setter goes through SetPropertyValue, so the session sees the change and saves
' it. Client, Referrers and ReferralReason are object references stored as GUID foreign-key
' columns. A new object gets its key in AfterConstruction, because the database does not generate
' it. The nested FieldsClass, reached through the shared Fields property, turns property names
' into criteria operands so queries need no typed strings. The computed members in the other part
' of this class read these fields to give remaining visits and a yearly appointment count.
Imports DevExpress.Xpo
Imports System
Imports DevExpress.Xpo.DB
Imports DevExpress.Data.Filtering

Namespace vellaLix.Data
    <Persistent("Referral")>
    Partial Public Class Referral
        Inherits MPBaseObject
        ''' <summary>
        ''' Backing field for the key; XPO fills it from the ReferralGUID column when it loads a
        ''' row.
        ''' </summary>
        Private fReferralGUID As Guid
        <Key(False)>
        Public Property ReferralGUID() As Guid
            Get
                Return fReferralGUID
            End Get
            Set(ByVal value As Guid)
                ' SetPropertyValue writes the value into the field passed by reference and, when
                ' it differs from the old one, raises the change notice that marks the object
                ' modified; the string must match the property name for that notice to reach
                ' bindings.
                SetPropertyValue("ReferralGUID", fReferralGUID, value)
            End Set
        End Property
        Private fClient As Client
        ''' <summary>
        ''' XPO pairs this reference with the Client-side member that carries the same association
        ''' name, keeping both ends in step; Persistent names ClientGUID as the column holding the
        ''' client's key.
        ''' </summary>
        <Association("Client-Referrals"), Persistent("ClientGUID")>
        Public Property Client() As Client
            Get
                Return fClient
            End Get
            Set(ByVal value As Client)
                SetPropertyValue("Client", fClient, value)
            End Set
        End Property
        ''' <summary>
        ''' Read by ReferrersReferrerFullName, which returns an empty string when this is Nothing,
        ''' so a referral can exist without a referrer.
        ''' </summary>
        Private fReferrers As Referrers
        ''' <summary>
        ''' Stored as the referrer's key in column ReferrerGUID; with no association name given, XPO
        ''' treats it as a one-way reference.
        ''' </summary>
        <Persistent("ReferrerGUID")>
        Public Property Referrers() As Referrers
            Get
                Return fReferrers
            End Get
            Set(ByVal value As Referrers)
                SetPropertyValue("Referrers", fReferrers, value)
            End Set
        End Property
        Private fReferralReason As ReferralReason
        ''' <summary>
        ''' Stored as the reason's key in column ReferralReasonGUID; the ReferralReason row keeps
        ''' its text in ReferralReason_.
        ''' </summary>
        <Persistent("ReferralReasonGUID")>
        Public Property ReferralReason() As ReferralReason
            Get
                Return fReferralReason
            End Get
            Set(ByVal value As ReferralReason)
                SetPropertyValue("ReferralReason", fReferralReason, value)
            End Set
        End Property
        Private fReferralDate As DateTime
        Public Property ReferralDate() As DateTime
            Get
                Return fReferralDate
            End Get
            Set(ByVal value As DateTime)
                SetPropertyValue("ReferralDate", fReferralDate, value)
            End Set
        End Property
        Private fReferralDetails As String
        ''' <summary>
        ''' Unlimited size maps this to a large text column instead of the bounded length XPO gives
        ''' strings by default.
        ''' </summary>
        <Size(SizeAttribute.Unlimited)>
        Public Property ReferralDetails() As String
            Get
                Return fReferralDetails
            End Get
            Set(ByVal value As String)
                SetPropertyValue("ReferralDetails", fReferralDetails, value)
            End Set
        End Property
        Private fReferralDurationMonths As Integer
        Public Property ReferralDurationMonths() As Integer
            Get
                Return fReferralDurationMonths
            End Get
            Set(ByVal value As Integer)
                SetPropertyValue("ReferralDurationMonths", fReferralDurationMonths, value)
            End Set
        End Property
        ''' <summary>
        ''' Total visits the referral allows; EAPReferralQtyRemaining subtracts EAPReferralQtyUsed,
        ''' so 6 allowed with 2 used gives 4, and the result turns negative once more are used than
        ''' allowed.
        ''' </summary>
        Private fReferralDurationNoOfVisits As Integer
        Public Property ReferralDurationNoOfVisits() As Integer
            Get
                Return fReferralDurationNoOfVisits
            End Get
            Set(ByVal value As Integer)
                SetPropertyValue("ReferralDurationNoOfVisits", fReferralDurationNoOfVisits, value)
            End Set
        End Property
        ''' <summary>
        ''' Size(50) bounds the column, so longer text will not fit when saved.
        ''' </summary>
        Private fReferralATAPSNo As String
        <Size(50)>
        Public Property ReferralATAPSNo() As String
            Get
                Return fReferralATAPSNo
            End Get
            Set(ByVal value As String)
                SetPropertyValue("ReferralATAPSNo", fReferralATAPSNo, value)
            End Set
        End Property
        ''' <summary>
        ''' Stored as given; setting it here does not change the flag on the client's other
        ''' referrals.
        ''' </summary>
        Private fIsCurrentReferral As Boolean
        Public Property IsCurrentReferral() As Boolean
            Get
                Return fIsCurrentReferral
            End Get
            Set(ByVal value As Boolean)
                SetPropertyValue("IsCurrentReferral", fIsCurrentReferral, value)
            End Set
        End Property
        ''' <summary>
        ''' Stored as given; nothing in this class assigns or renumbers it.
        ''' </summary>
        Private fReferralOrderNo As Integer
        Public Property ReferralOrderNo() As Integer
            Get
                Return fReferralOrderNo
            End Get
            Set(ByVal value As Integer)
                SetPropertyValue("ReferralOrderNo", fReferralOrderNo, value)
            End Set
        End Property
        Private fEAPReferralNumber As String
        <Size(50)>
        Public Property EAPReferralNumber() As String
            Get
                Return fEAPReferralNumber
            End Get
            Set(ByVal value As String)
                SetPropertyValue("EAPReferralNumber", fEAPReferralNumber, value)
            End Set
        End Property
        ''' <summary>
        ''' A stored count, not derived from appointments; AppointmentsThisYear counts non-cancelled
        ''' appointments on its own, so the two values can differ.
        ''' </summary>
        Private fEAPReferralQtyUsed As Integer
        Public Property EAPReferralQtyUsed() As Integer
            Get
                Return fEAPReferralQtyUsed
            End Get
            Set(ByVal value As Integer)
                SetPropertyValue("EAPReferralQtyUsed", fEAPReferralQtyUsed, value)
            End Set
        End Property
        ''' <summary>
        ''' The property keeps its lower-case name, and criteria and the field-name constant must
        ''' spell it exactly so.
        ''' </summary>
        Private freferral_type As String
        <Size(50)>
        Public Property referral_type() As String
            Get
                Return freferral_type
            End Get
            Set(ByVal value As String)
                SetPropertyValue("referral_type", freferral_type, value)
            End Set
        End Property
        ''' <summary>
        ''' XPO uses this when it loads rows; code that creates a referral inside a given session or
        ''' unit of work calls it too.
        ''' </summary>
        Public Sub New(ByVal session As Session)
            MyBase.New(session)
        End Sub
        ''' <summary>
        ''' Binds the object to XPO's default session, so it is saved there and not in any unit of
        ''' work the caller holds.
        ''' </summary>
        Public Sub New()
            MyBase.New(DevExpress.Xpo.Session.DefaultSession)
        End Sub
        Public Overrides Sub AfterConstruction()
            MyBase.AfterConstruction()
            ' AfterConstruction runs only for new objects, so a loaded row keeps its stored key.
            ReferralGUID = Guid.NewGuid()
        End Sub
        ''' <summary>
        ''' Created on the first read of Fields and reused after that.
        ''' </summary>
        Private Shared _Fields As FieldsClass
        ''' <summary>
        ''' Shadows hides the base class's Fields, so Referral.Fields returns this field set, which
        ''' still reaches the inherited operands through the base FieldsClass.
        ''' </summary>
        Public Shared Shadows ReadOnly Property Fields() As FieldsClass
            Get
                If ReferenceEquals(_Fields, Nothing) Then _Fields = New FieldsClass()
                Return _Fields
            End Get
        End Property
        ''' <summary>
        ''' Each constant is the property name, which criteria resolve, not the column name: Client
        ''' lives in column ClientGUID yet its constant is Client.
        ''' </summary>
        Public Shadows Class FieldsClass
            Inherits MPBaseObject.FieldsClass
            Public Const ReferralGUIDFieldName As String = "ReferralGUID"
            Public Const ClientFieldName As String = "Client"
            Public Const ReferrersFieldName As String = "Referrers"
            Public Const ReferralReasonFieldName As String = "ReferralReason"
            Public Const ReferralDateFieldName As String = "ReferralDate"
            Public Const ReferralDetailsFieldName As String = "ReferralDetails"
            Public Const ReferralDurationMonthsFieldName As String = "ReferralDurationMonths"
            Public Const ReferralDurationNoOfVisitsFieldName As String = "ReferralDurationNoOfVisits"
            Public Const ReferralATAPSNoFieldName As String = "ReferralATAPSNo"
            Public Const IsCurrentReferralFieldName As String = "IsCurrentReferral"
            Public Const ReferralOrderNoFieldName As String = "ReferralOrderNo"
            Public Const EAPReferralNumberFieldName As String = "EAPReferralNumber"
            Public Const EAPReferralQtyUsedFieldName As String = "EAPReferralQtyUsed"
            Public Const referral_typeFieldName As String = "referral_type"
            Public Sub New()
                MyBase.New()
            End Sub
            ''' <summary>
            ''' Used when this field set sits under another object's reference, so its operands are
            ''' built below that property's name.
            ''' </summary>
            Public Sub New(ByVal propertyName As String)
                MyBase.New(propertyName)
            End Sub
            Public ReadOnly Property ReferralGUID() As OperandProperty
                Get
                    ' Each read builds a new operand from the nested name; the field set keeps
                    ' none of them.
                    Return New OperandProperty(GetNestedName(ReferralGUIDFieldName))
                End Get
            End Property
            ''' <summary>
            ''' Returns Client's own field set under the name Client, so a chain such as
            ''' Referral.Fields.Client reaches the client's properties through the reference.
            ''' </summary>
            Public ReadOnly Property Client() As Global.vellaLix.Data.Client.FieldsClass
                Get
                    Return New Global.vellaLix.Data.Client.FieldsClass(GetNestedName(ClientFieldName))
                End Get
            End Property
            Public ReadOnly Property Referrers() As Global.vellaLix.Data.Referrers.FieldsClass
                Get
                    Return New Global.vellaLix.Data.Referrers.FieldsClass(GetNestedName(ReferrersFieldName))
                End Get
            End Property
            Public ReadOnly Property ReferralReason() As Global.vellaLix.Data.ReferralReason.FieldsClass
                Get
                    Return New Global.vellaLix.Data.ReferralReason.FieldsClass(GetNestedName(ReferralReasonFieldName))
                End Get
            End Property
            Public ReadOnly Property ReferralDate() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(ReferralDateFieldName))
                End Get
            End Property
            Public ReadOnly Property ReferralDetails() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(ReferralDetailsFieldName))
                End Get
            End Property
            Public ReadOnly Property ReferralDurationMonths() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(ReferralDurationMonthsFieldName))
                End Get
            End Property
            Public ReadOnly Property ReferralDurationNoOfVisits() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(ReferralDurationNoOfVisitsFieldName))
                End Get
            End Property
            Public ReadOnly Property ReferralATAPSNo() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(ReferralATAPSNoFieldName))
                End Get
            End Property
            Public ReadOnly Property IsCurrentReferral() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(IsCurrentReferralFieldName))
                End Get
            End Property
            Public ReadOnly Property ReferralOrderNo() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(ReferralOrderNoFieldName))
                End Get
            End Property
            Public ReadOnly Property EAPReferralNumber() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(EAPReferralNumberFieldName))
                End Get
            End Property
            Public ReadOnly Property EAPReferralQtyUsed() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(EAPReferralQtyUsedFieldName))
                End Get
            End Property
            Public ReadOnly Property referral_type() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(referral_typeFieldName))
                End Get
            End Property
        End Class
    End Class
End Namespace
