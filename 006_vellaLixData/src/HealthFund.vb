' Maps rows of the HealthFund table to an XPO persistent class built on MPBaseObject. Each row has
' a Guid key, a name held in a column that is also called HealthFund, a reference to an
' InsuranceType stored as InsuranceTypeID, and a short HFDigits string. A new instance gets a
' fresh Guid in AfterConstruction. The nested FieldsClass hands out property paths for
' CriteriaOperator filters, including paths that step into InsuranceType.
Imports DevExpress.Xpo
Imports System
Imports DevExpress.Xpo.DB
Imports DevExpress.Data.Filtering

Namespace vellaLix.Data
    <Persistent("HealthFund")>
    Partial Public Class HealthFund
        Inherits MPBaseObject
        ''' <summary>
        ''' Key(False) tells XPO not to generate this key, so each new row depends on the Guid that
        ''' AfterConstruction assigns.
        ''' </summary>
        Private fHealthFundGUID As Guid
        <Key(False)>
        Public Property HealthFundGUID() As Guid
            Get
                Return fHealthFundGUID
            End Get
            Set(ByVal value As Guid)
                ' SetPropertyValue assigns the field by reference and raises change notification
                ' under the given name, so the string must match the property name.
                SetPropertyValue("HealthFundGUID", fHealthFundGUID, value)
            End Set
        End Property
        Private fHealthFund_ As String
        ''' <summary>
        ''' The trailing underscore keeps the property apart from the class name, while Persistent
        ''' still maps it to the HealthFund column with a length of 100.
        ''' </summary>
        <Size(100), Persistent("HealthFund")>
        Public Property HealthFund_() As String
            Get
                Return fHealthFund_
            End Get
            Set(ByVal value As String)
                SetPropertyValue("HealthFund_", fHealthFund_, value)
            End Set
        End Property
        Private fInsuranceType_ As InsuranceType
        ''' <summary>
        ''' Stored as the InsuranceTypeID column holding the referenced object's key; with no
        ''' Association attribute this is a one-way reference.
        ''' </summary>
        <Persistent("InsuranceTypeID")>
        Public Property InsuranceType_() As InsuranceType
            Get
                Return fInsuranceType_
            End Get
            Set(ByVal value As InsuranceType)
                SetPropertyValue("InsuranceType_", fInsuranceType_, value)
            End Set
        End Property
        Private fHFDigits As String
        <Size(20)>
        Public Property HFDigits() As String
            Get
                Return fHFDigits
            End Get
            Set(ByVal value As String)
                SetPropertyValue("HFDigits", fHFDigits, value)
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
            HealthFundGUID = Guid.NewGuid()
        End Sub
        Private Shared _Fields As FieldsClass
        ''' <summary>
        ''' Shadows hides MPBaseObject's Fields so HealthFund.Fields exposes this class's paths; the
        ''' instance is built on first read and then reused.
        ''' </summary>
        Public Shared Shadows ReadOnly Property Fields() As FieldsClass
            Get
                If ReferenceEquals(_Fields, Nothing) Then _Fields = New FieldsClass()
                Return _Fields
            End Get
        End Property
        Public Shadows Class FieldsClass
            Inherits MPBaseObject.FieldsClass
            Public Const HealthFundGUIDFieldName As String = "HealthFundGUID"
            Public Const HealthFund_FieldName As String = "HealthFund_"
            Public Const InsuranceType_FieldName As String = "InsuranceType_"
            Public Const HFDigitsFieldName As String = "HFDigits"
            Public Sub New()
                MyBase.New()
            End Sub
            Public Sub New(ByVal propertyName As String)
                MyBase.New(propertyName)
            End Sub
            Public ReadOnly Property HealthFundGUID() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(HealthFundGUIDFieldName))
                End Get
            End Property
            Public ReadOnly Property HealthFund_() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(HealthFund_FieldName))
                End Get
            End Property
            Public ReadOnly Property InsuranceType_() As Global.vellaLix.Data.InsuranceType.FieldsClass
                Get
                    ' Passes the nested path to InsuranceType's FieldsClass, so chaining one of
                    ' its members yields a path of InsuranceType_ dot that member.
                    Return New Global.vellaLix.Data.InsuranceType.FieldsClass(GetNestedName(InsuranceType_FieldName))
                End Get
            End Property
            Public ReadOnly Property HFDigits() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(HFDigitsFieldName))
                End Get
            End Property
        End Class
    End Class
End Namespace
