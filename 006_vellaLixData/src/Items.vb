Imports DevExpress.Xpo
Imports System
Imports DevExpress.Xpo.DB
Imports DevExpress.Data.Filtering

Namespace vellaLix.Data
    <Persistent("Items")>
    Partial Public Class Items
        Inherits MPBaseObject
        Private fItemGUID As Guid
        <Key(False)>
        Public Property ItemGUID() As Guid
            Get
                Return fItemGUID
            End Get
            Set(ByVal value As Guid)
                SetPropertyValue("ItemGUID", fItemGUID, value)
            End Set
        End Property
        Private fItemCode As String
        <Size(50)>
        Public Property ItemCode() As String
            Get
                Return fItemCode
            End Get
            Set(ByVal value As String)
                SetPropertyValue("ItemCode", fItemCode, value)
            End Set
        End Property
        Private fItemDescription As String
        <Size(250)>
        Public Property ItemDescription() As String
            Get
                Return fItemDescription
            End Get
            Set(ByVal value As String)
                SetPropertyValue("ItemDescription", fItemDescription, value)
            End Set
        End Property
        Private fAccountingItemCode As String
        <Size(50)>
        Public Property AccountingItemCode() As String
            Get
                Return fAccountingItemCode
            End Get
            Set(ByVal value As String)
                SetPropertyValue("AccountingItemCode", fAccountingItemCode, value)
            End Set
        End Property
        Private fItemSellPrice As Decimal
        Public Property ItemSellPrice() As Decimal
            Get
                Return fItemSellPrice
            End Get
            Set(ByVal value As Decimal)
                SetPropertyValue("ItemSellPrice", fItemSellPrice, value)
            End Set
        End Property
        Private fItemGST As Decimal
        Public Property ItemGST() As Decimal
            Get
                Return fItemGST
            End Get
            Set(ByVal value As Decimal)
                SetPropertyValue("ItemGST", fItemGST, value)
            End Set
        End Property
        Private fMBSScheduleFee As Decimal
        Public Property MBSScheduleFee() As Decimal
            Get
                Return fMBSScheduleFee
            End Get
            Set(ByVal value As Decimal)
                SetPropertyValue("MBSScheduleFee", fMBSScheduleFee, value)
            End Set
        End Property
        Private fDVAFee As Decimal
        Public Property DVAFee() As Decimal
            Get
                Return fDVAFee
            End Get
            Set(ByVal value As Decimal)
                SetPropertyValue("DVAFee", fDVAFee, value)
            End Set
        End Property
        Private fItemInactive As Boolean
        Public Property ItemInactive() As Boolean
            Get
                Return fItemInactive
            End Get
            Set(ByVal value As Boolean)
                SetPropertyValue("ItemInactive", fItemInactive, value)
            End Set
        End Property
        Private fItemColour As Integer
        Public Property ItemColour() As Integer
            Get
                Return fItemColour
            End Get
            Set(ByVal value As Integer)
                SetPropertyValue("ItemColour", fItemColour, value)
            End Set
        End Property
        Private fIsConsultation As Boolean
        Public Property IsConsultation() As Boolean
            Get
                Return fIsConsultation
            End Get
            Set(ByVal value As Boolean)
                SetPropertyValue("IsConsultation", fIsConsultation, value)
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
            ItemGUID = Guid.NewGuid()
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
            Public Const ItemGUIDFieldName As String = "ItemGUID"
            Public Const ItemCodeFieldName As String = "ItemCode"
            Public Const ItemDescriptionFieldName As String = "ItemDescription"
            Public Const AccountingItemCodeFieldName As String = "AccountingItemCode"
            Public Const ItemSellPriceFieldName As String = "ItemSellPrice"
            Public Const ItemGSTFieldName As String = "ItemGST"
            Public Const MBSScheduleFeeFieldName As String = "MBSScheduleFee"
            Public Const DVAFeeFieldName As String = "DVAFee"
            Public Const ItemInactiveFieldName As String = "ItemInactive"
            Public Const ItemColourFieldName As String = "ItemColour"
            Public Const IsConsultationFieldName As String = "IsConsultation"
            Public Sub New()
                MyBase.New()
            End Sub
            Public Sub New(ByVal propertyName As String)
                MyBase.New(propertyName)
            End Sub
            Public ReadOnly Property ItemGUID() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(ItemGUIDFieldName))
                End Get
            End Property
            Public ReadOnly Property ItemCode() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(ItemCodeFieldName))
                End Get
            End Property
            Public ReadOnly Property ItemDescription() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(ItemDescriptionFieldName))
                End Get
            End Property
            Public ReadOnly Property AccountingItemCode() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(AccountingItemCodeFieldName))
                End Get
            End Property
            Public ReadOnly Property ItemSellPrice() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(ItemSellPriceFieldName))
                End Get
            End Property
            Public ReadOnly Property ItemGST() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(ItemGSTFieldName))
                End Get
            End Property
            Public ReadOnly Property MBSScheduleFee() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(MBSScheduleFeeFieldName))
                End Get
            End Property
            Public ReadOnly Property DVAFee() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(DVAFeeFieldName))
                End Get
            End Property
            Public ReadOnly Property ItemInactive() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(ItemInactiveFieldName))
                End Get
            End Property
            Public ReadOnly Property ItemColour() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(ItemColourFieldName))
                End Get
            End Property
            Public ReadOnly Property IsConsultation() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(IsConsultationFieldName))
                End Get
            End Property
        End Class
    End Class
End Namespace
