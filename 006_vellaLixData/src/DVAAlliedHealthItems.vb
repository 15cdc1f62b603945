' Maps the DVAAlliedHealthItems table, with one row per item code holding two descriptions, a fee,
' a Benefit85 amount and a group label. The key is the ItemNum string, which XPO does not generate
' and AfterConstruction does not fill, so the caller must set it before committing. The GUID
' column is an ordinary value filled in for each new object. Setters go through SetPropertyValue
' so the owning Session tracks changes. The nested FieldsClass supplies column names and criteria
' operands through the shared Fields instance.
Imports DevExpress.Xpo
Imports System
Imports DevExpress.Xpo.DB
Imports DevExpress.Data.Filtering

Namespace vellaLix.Data
    <Persistent("DVAAlliedHealthItems")>
    Partial Public Class DVAAlliedHealthItems
        Inherits MPBaseObject
        Private fDVAAlliedHealthItemsGUID As Guid
        ''' <summary>
        ''' This GUID carries no Key attribute, so the mapping does not make it unique. Rows are
        ''' identified by ItemNum.
        ''' </summary>
        Public Property DVAAlliedHealthItemsGUID() As Guid
            Get
                Return fDVAAlliedHealthItemsGUID
            End Get
            Set(ByVal value As Guid)
                SetPropertyValue("DVAAlliedHealthItemsGUID", fDVAAlliedHealthItemsGUID, value)
            End Set
        End Property
        ''' <summary>
        ''' The item code is Nothing on a new object until assigned. Because it is the key, two rows
        ''' with the same code cannot both be saved.
        ''' </summary>
        Private fItemNum As String
        ' The key: callers look an item up by its item code (GetObjectByKey).
        <Key(False), Size(20)>
        Public Property ItemNum() As String
            Get
                Return fItemNum
            End Get
            Set(ByVal value As String)
                SetPropertyValue("ItemNum", fItemNum, value)
            End Set
        End Property
        ''' <summary>
        ''' Description and ItemDescription are both unbounded text columns, and nothing in this
        ''' class links one to the other or requires either.
        ''' </summary>
        Private fDescription As String
        <Size(SizeAttribute.Unlimited)>
        Public Property Description() As String
            Get
                Return fDescription
            End Get
            Set(ByVal value As String)
                SetPropertyValue("Description", fDescription, value)
            End Set
        End Property
        Private fItemDescription As String
        <Size(SizeAttribute.Unlimited)>
        Public Property ItemDescription() As String
            Get
                Return fItemDescription
            End Get
            Set(ByVal value As String)
                SetPropertyValue("ItemDescription", fItemDescription, value)
            End Set
        End Property
        ''' <summary>
        ''' Decimal keeps money amounts exact, with no binary rounding. Fee and Benefit85 both start
        ''' at 0 on a new object, and nothing here relates one to the other.
        ''' </summary>
        Private fFee As Decimal
        Public Property Fee() As Decimal
            Get
                Return fFee
            End Get
            Set(ByVal value As Decimal)
                SetPropertyValue("Fee", fFee, value)
            End Set
        End Property
        Private fBenefit85 As Decimal
        Public Property Benefit85() As Decimal
            Get
                Return fBenefit85
            End Get
            Set(ByVal value As Decimal)
                SetPropertyValue("Benefit85", fBenefit85, value)
            End Set
        End Property
        Private fItemGroup As String
        ''' <summary>
        ''' Size(50) limits the group label to 50 characters. Callers that filter by group compare
        ''' against this string as stored.
        ''' </summary>
        <Size(50)>
        Public Property ItemGroup() As String
            Get
                Return fItemGroup
            End Get
            Set(ByVal value As String)
                SetPropertyValue("ItemGroup", fItemGroup, value)
            End Set
        End Property
        Public Sub New(ByVal session As Session)
            MyBase.New(session)
        End Sub
        Public Sub New()
            MyBase.New(DevExpress.Xpo.Session.DefaultSession)
        End Sub
        ''' <summary>
        ''' Only the GUID is filled here. ItemNum, the actual key, is left for the caller to assign.
        ''' </summary>
        Public Overrides Sub AfterConstruction()
            MyBase.AfterConstruction()
            ' AfterConstruction runs only for new objects, so a loaded row keeps its stored GUID.
            DVAAlliedHealthItemsGUID = Guid.NewGuid()
        End Sub
        Private Shared _Fields As FieldsClass
        Public Shared Shadows ReadOnly Property Fields() As FieldsClass
            Get
                ' The FieldsClass is created on first access and reused. Shadows hides the base
                ' class's Fields so the members of this type are reachable.
                If ReferenceEquals(_Fields, Nothing) Then _Fields = New FieldsClass()
                Return _Fields
            End Get
        End Property
        ''' <summary>
        ''' The ItemNum operand is the one to use when a criterion must match the key, for example
        ''' Fields.ItemNum compared to a code string.
        ''' </summary>
        Public Shadows Class FieldsClass
            Inherits MPBaseObject.FieldsClass
            Public Const DVAAlliedHealthItemsGUIDFieldName As String = "DVAAlliedHealthItemsGUID"
            Public Const ItemNumFieldName As String = "ItemNum"
            Public Const DescriptionFieldName As String = "Description"
            Public Const ItemDescriptionFieldName As String = "ItemDescription"
            Public Const FeeFieldName As String = "Fee"
            Public Const Benefit85FieldName As String = "Benefit85"
            Public Const ItemGroupFieldName As String = "ItemGroup"
            Public Sub New()
                MyBase.New()
            End Sub
            ''' <summary>
            ''' This form takes a parent property path so that another class's FieldsClass can
            ''' expose these fields through a reference.
            ''' </summary>
            Public Sub New(ByVal propertyName As String)
                MyBase.New(propertyName)
            End Sub
            Public ReadOnly Property DVAAlliedHealthItemsGUID() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(DVAAlliedHealthItemsGUIDFieldName))
                End Get
            End Property
            Public ReadOnly Property ItemNum() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(ItemNumFieldName))
                End Get
            End Property
            Public ReadOnly Property Description() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(DescriptionFieldName))
                End Get
            End Property
            Public ReadOnly Property ItemDescription() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(ItemDescriptionFieldName))
                End Get
            End Property
            Public ReadOnly Property Fee() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(FeeFieldName))
                End Get
            End Property
            Public ReadOnly Property Benefit85() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(Benefit85FieldName))
                End Get
            End Property
            Public ReadOnly Property ItemGroup() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(ItemGroupFieldName))
                End Get
            End Property
        End Class
    End Class
End Namespace
