' Maps a payment row that links two GeneralLedger objects through two separately named XPO
' associations and records an amount paid, its GST part and an integer row ID. A new object gets
' its own Guid key in AfterConstruction, because the key attribute turns off XPO's key generation.
' Both references are marked NoForeignKey, so XPO creates no foreign-key constraint for either one
' when it builds the schema. The nested field class lets criteria reach from a payment into either
' referenced ledger entry.
Imports DevExpress.Xpo
Imports System
Imports DevExpress.Xpo.DB
Imports DevExpress.Data.Filtering

Namespace vellaLix.Data
    <Indices("GLPaymentForGLGUID", "GLGUID;GLPaymentForGLGUID")>
    Partial Public Class GeneralLedgerPayment
        Inherits MPBaseObject
        ''' <summary>
        ''' The class-level indices are one on GLPaymentForGLGUID alone and one composite on GLGUID
        ''' then GLPaymentForGLGUID, so lookups by the second reference, or by the pair, can avoid a
        ''' scan.
        ''' </summary>
        Private fGeneralLedgerPaymentGUID As Guid
        ''' <summary>
        ''' Key(False) means XPO never fills this Guid, so it must be assigned before the first
        ''' save.
        ''' </summary>
        <Key(False)>
        Public Property GeneralLedgerPaymentGUID() As Guid
            Get
                Return fGeneralLedgerPaymentGUID
            End Get
            Set(ByVal value As Guid)
                SetPropertyValue("GeneralLedgerPaymentGUID", fGeneralLedgerPaymentGUID, value)
            End Set
        End Property
        Private fGLGUID As GeneralLedger
        ''' <summary>
        ''' XPO matches this association name against the collection end on GeneralLedger, so
        ''' changing it on one side alone breaks the pairing.
        ''' </summary>
        <Association("GeneralLedgerInvoices-GeneralLedgerPayment"), NoForeignKey()>
        Public Property GLGUID() As GeneralLedger
            Get
                Return fGLGUID
            End Get
            Set(ByVal value As GeneralLedger)
                SetPropertyValue("GLGUID", fGLGUID, value)
            End Set
        End Property
        ''' <summary>
        ''' Decimal keeps currency exact, for example 0.10 + 0.20 gives exactly 0.30, which Double
        ''' would not.
        ''' </summary>
        Private fAmountPaid As Decimal
        Public Property AmountPaid() As Decimal
            Get
                Return fAmountPaid
            End Get
            Set(ByVal value As Decimal)
                SetPropertyValue("AmountPaid", fAmountPaid, value)
            End Set
        End Property
        Private fGLPaymentForGLGUID As GeneralLedger
        ''' <summary>
        ''' This is a second association to the same GeneralLedger type, and the distinct name is
        ''' how XPO tells which collection each reference feeds.
        ''' </summary>
        <Association("GeneralLedgerPayments-GeneralLedgerPayment"), NoForeignKey()>
        Public Property GLPaymentForGLGUID() As GeneralLedger
            Get
                Return fGLPaymentForGLGUID
            End Get
            Set(ByVal value As GeneralLedger)
                SetPropertyValue("GLPaymentForGLGUID", fGLPaymentForGLGUID, value)
            End Set
        End Property
        Private fGeneralLedgerPaymentGST As Decimal
        Public Property GeneralLedgerPaymentGST() As Decimal
            Get
                Return fGeneralLedgerPaymentGST
            End Get
            Set(ByVal value As Decimal)
                SetPropertyValue("GeneralLedgerPaymentGST", fGeneralLedgerPaymentGST, value)
            End Set
        End Property
        Private fGeneralLedgerPaymentMYOBRowID As Integer
        Public Property GeneralLedgerPaymentMYOBRowID() As Integer
            Get
                Return fGeneralLedgerPaymentMYOBRowID
            End Get
            Set(ByVal value As Integer)
                SetPropertyValue("GeneralLedgerPaymentMYOBRowID", fGeneralLedgerPaymentMYOBRowID, value)
            End Set
        End Property
        Public Sub New(ByVal session As Session)
            MyBase.New(session)
        End Sub
        Public Sub New()
            MyBase.New(DevExpress.Xpo.Session.DefaultSession)
        End Sub
        Public Overrides Sub AfterConstruction()
            MyBase.AfterConstruction()
            ' AfterConstruction runs only for new objects, so a loaded row keeps its stored key.
            GeneralLedgerPaymentGUID = Guid.NewGuid()
        End Sub
        Private Shared _Fields As FieldsClass
        Public Shared Shadows ReadOnly Property Fields() As FieldsClass
            Get
                If ReferenceEquals(_Fields, Nothing) Then _Fields = New FieldsClass()
                Return _Fields
            End Get
        End Property
        Public Shadows Class FieldsClass
            Inherits MPBaseObject.FieldsClass
            Public Const GeneralLedgerPaymentGUIDFieldName As String = "GeneralLedgerPaymentGUID"
            Public Const GLGUIDFieldName As String = "GLGUID"
            Public Const AmountPaidFieldName As String = "AmountPaid"
            Public Const GLPaymentForGLGUIDFieldName As String = "GLPaymentForGLGUID"
            Public Const GeneralLedgerPaymentGSTFieldName As String = "GeneralLedgerPaymentGST"
            Public Const GeneralLedgerPaymentMYOBRowIDFieldName As String = "GeneralLedgerPaymentMYOBRowID"
            Public Sub New()
                MyBase.New()
            End Sub
            Public Sub New(ByVal propertyName As String)
                MyBase.New(propertyName)
            End Sub
            Public ReadOnly Property GeneralLedgerPaymentGUID() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(GeneralLedgerPaymentGUIDFieldName))
                End Get
            End Property
            ''' <summary>
            ''' Returns GeneralLedger's field class built with this property's name, so its operands
            ''' address ledger members through this reference, as paths beginning "GLGUID." rather
            ''' than as plain ledger fields.
            ''' </summary>
            Public ReadOnly Property GLGUID() As Global.vellaLix.Data.GeneralLedger.FieldsClass
                Get
                    Return New Global.vellaLix.Data.GeneralLedger.FieldsClass(GetNestedName(GLGUIDFieldName))
                End Get
            End Property
            Public ReadOnly Property AmountPaid() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(AmountPaidFieldName))
                End Get
            End Property
            ''' <summary>
            ''' Does the same for the second reference, so paths begin "GLPaymentForGLGUID.".
            ''' </summary>
            Public ReadOnly Property GLPaymentForGLGUID() As Global.vellaLix.Data.GeneralLedger.FieldsClass
                Get
                    Return New Global.vellaLix.Data.GeneralLedger.FieldsClass(GetNestedName(GLPaymentForGLGUIDFieldName))
                End Get
            End Property
            Public ReadOnly Property GeneralLedgerPaymentGST() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(GeneralLedgerPaymentGSTFieldName))
                End Get
            End Property
            Public ReadOnly Property GeneralLedgerPaymentMYOBRowID() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(GeneralLedgerPaymentMYOBRowIDFieldName))
                End Get
            End Property
        End Class
    End Class
End Namespace
