' Maps the rows of the database view vwAccountItems, one per invoiceable item with its code,
' descriptions, price, GST flags, kind flags and account name. Because its table name starts with
' vw, ViewData.MakeTablesAndViews makes no table for it; the view itself comes from Views.sql.
' GetData is the read path: it passes the class to ViewData.DataView, which selects every
' persistent column from the view and wraps the result in an XPDataView. Fields supplies criteria
' operands named after the properties for filtering these rows.
Imports DevExpress.Xpo
Imports System
Imports DevExpress.Xpo.DB
Imports DevExpress.Data.Filtering

Namespace vellaLix.Data
    ''' <summary>
    ''' The items that can be invoiced, with the name of the account each is posted to.
    ''' </summary>
    <Persistent("vwAccountItems")>
    Partial Public Class vwAccountItems
        Inherits MPBaseObject
        Private fItemGUID As Guid
        ''' <summary>
        ''' XPO needs a key to map a class, and Key(False) stops it from generating one; the value
        ''' is read from the view's ItemGUID column.
        ''' </summary>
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
        ''' <summary>
        ''' These sizes only tell XPO the column widths; MakeTablesAndViews does not apply them,
        ''' because it skips classes whose table name starts with vw.
        ''' </summary>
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
        Private fItemLongDescription As String
        <Size(SizeAttribute.Unlimited)>
        Public Property ItemLongDescription() As String
            Get
                Return fItemLongDescription
            End Get
            Set(ByVal value As String)
                SetPropertyValue("ItemLongDescription", fItemLongDescription, value)
            End Set
        End Property
        Private fItemSellPrice As Decimal
        ''' <summary>
        ''' The price is read as stored, together with the two GST flags below; this class does no
        ''' GST arithmetic of its own.
        ''' </summary>
        Public Property ItemSellPrice() As Decimal
            Get
                Return fItemSellPrice
            End Get
            Set(ByVal value As Decimal)
                SetPropertyValue("ItemSellPrice", fItemSellPrice, value)
            End Set
        End Property
        Private fSellPriceIncludesGST As Boolean
        Public Property SellPriceIncludesGST() As Boolean
            Get
                Return fSellPriceIncludesGST
            End Get
            Set(ByVal value As Boolean)
                SetPropertyValue("SellPriceIncludesGST", fSellPriceIncludesGST, value)
            End Set
        End Property
        Private fGSTApplicable As Boolean
        Public Property GSTApplicable() As Boolean
            Get
                Return fGSTApplicable
            End Get
            Set(ByVal value As Boolean)
                SetPropertyValue("GSTApplicable", fGSTApplicable, value)
            End Set
        End Property
        Private fIsConsultationType As Boolean
        Public Property IsConsultationType() As Boolean
            Get
                Return fIsConsultationType
            End Get
            Set(ByVal value As Boolean)
                SetPropertyValue("IsConsultationType", fIsConsultationType, value)
            End Set
        End Property
        Private fIsSaleable As Boolean
        Public Property IsSaleable() As Boolean
            Get
                Return fIsSaleable
            End Get
            Set(ByVal value As Boolean)
                SetPropertyValue("IsSaleable", fIsSaleable, value)
            End Set
        End Property
        Private fAccountName As String
        <Size(100)>
        Public Property AccountName() As String
            Get
                Return fAccountName
            End Get
            Set(ByVal value As String)
                SetPropertyValue("AccountName", fAccountName, value)
            End Set
        End Property
        Public Sub New(ByVal session As Session)
            MyBase.New(session)
        End Sub
        ''' <summary>
        ''' The parameterless constructor binds the object to XPO's default session; GetData does
        ''' not use it, because it returns rows as an XPDataView rather than as objects.
        ''' </summary>
        Public Sub New()
            MyBase.New(DevExpress.Xpo.Session.DefaultSession)
        End Sub
        ''' <summary>
        ''' Nothing is set here, unlike WaitingList, which assigns its key: rows of this class come
        ''' from the view with ItemGUID already filled.
        ''' </summary>
        Public Overrides Sub AfterConstruction()
            MyBase.AfterConstruction()
        End Sub
        ''' <summary>
        ''' Runs SELECT with each persistent column FROM [vwAccountItems] TM1 ORDER BY ItemCode. The
        ''' text passed as whereClause is appended as it is after the alias, so here it is a sort,
        ''' not a filter, and no parameters are sent. The columns follow the order of
        ''' PersistentProperties, and the XPDataView built on the result uses this class's metadata
        ''' to name them. Each call opens a new unit of work on XpoDefault.DataLayer and reads the
        ''' view again.
        ''' </summary>
        Public Shared Function GetData() As XPDataView
            Return ViewData.DataView(GetType(vwAccountItems), "ORDER BY ItemCode")
        End Function
        Private Shared _Fields As FieldsClass
        ''' <summary>
        ''' Made once on first access and shared by all callers; its fields have no path prefix, so
        ''' Fields.ItemCode names this class's ItemCode property directly.
        ''' </summary>
        Public Shared Shadows ReadOnly Property Fields() As FieldsClass
            Get
                If ReferenceEquals(_Fields, Nothing) Then _Fields = New FieldsClass()
                Return _Fields
            End Get
        End Property
        ''' <summary>
        ''' Each constant is the property name XPO uses in criteria, and each property wraps it in
        ''' an OperandProperty through GetNestedName. GetNestedName adds the prefix given to the
        ''' string constructor when this field set is reached through another class's reference.
        ''' </summary>
        Public Shadows Class FieldsClass
            Inherits MPBaseObject.FieldsClass
            Public Const ItemGUIDFieldName As String = "ItemGUID"
            Public Const ItemCodeFieldName As String = "ItemCode"
            Public Const ItemDescriptionFieldName As String = "ItemDescription"
            Public Const ItemLongDescriptionFieldName As String = "ItemLongDescription"
            Public Const ItemSellPriceFieldName As String = "ItemSellPrice"
            Public Const SellPriceIncludesGSTFieldName As String = "SellPriceIncludesGST"
            Public Const GSTApplicableFieldName As String = "GSTApplicable"
            Public Const IsConsultationTypeFieldName As String = "IsConsultationType"
            Public Const IsSaleableFieldName As String = "IsSaleable"
            Public Const AccountNameFieldName As String = "AccountName"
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
            Public ReadOnly Property ItemLongDescription() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(ItemLongDescriptionFieldName))
                End Get
            End Property
            Public ReadOnly Property ItemSellPrice() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(ItemSellPriceFieldName))
                End Get
            End Property
            Public ReadOnly Property SellPriceIncludesGST() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(SellPriceIncludesGSTFieldName))
                End Get
            End Property
            Public ReadOnly Property GSTApplicable() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(GSTApplicableFieldName))
                End Get
            End Property
            Public ReadOnly Property IsConsultationType() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(IsConsultationTypeFieldName))
                End Get
            End Property
            Public ReadOnly Property IsSaleable() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(IsSaleableFieldName))
                End Get
            End Property
            Public ReadOnly Property AccountName() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(AccountNameFieldName))
                End Get
            End Property
        End Class
    End Class
End Namespace
