' Maps one row of the Items table to an XPO persistent object, plus a helper for naming its fields
' in typed filter criteria. Each property keeps its value in a private backing field and writes it
' through SetPropertyValue, which lets the owning session see the change and mark the object
' modified for the next commit. The key is a GUID that XPO does not generate, so AfterConstruction
' assigns it to each new object before any save, and loaded objects keep the value they were read
' with. The shared Fields instance hands out OperandProperty objects named after the properties,
' and its ServiceType entry nests the ServiceType field set so criteria can reach through that
' reference.
Imports DevExpress.Xpo
Imports System
Imports DevExpress.Xpo.DB
Imports DevExpress.Data.Filtering

Namespace vellaLix.Data
    <Persistent("Items")>
    Partial Public Class Items
        Inherits MPBaseObject
        Private fItemGUID As Guid
        ''' <summary>
        ''' Key(False) means XPO does not generate this key, so it must hold a value before the
        ''' first save. AfterConstruction supplies it for new objects, and two rows both left at
        ''' Guid.Empty could not both be stored under one primary key.
        ''' </summary>
        <Key(False)>
        Public Property ItemGUID() As Guid
            Get
                Return fItemGUID
            End Get
            Set(ByVal value As Guid)
                ' The first argument must match the property name exactly, because it is the name
                ' XPO reports in change notifications and uses to look up the member's metadata.
                SetPropertyValue("ItemGUID", fItemGUID, value)
            End Set
        End Property
        Private fItemCode As String
        ''' <summary>
        ''' Size(50) limits the mapped column to 50 characters. The setter does not trim longer
        ''' text, so what happens to an over-long value is left to the database at save time.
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
        Private fAccountingItemCode As String
        ''' <summary>
        ''' This has its own 50-character column and is separate from ItemCode. Nothing in this
        ''' class keeps the two codes in step.
        ''' </summary>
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
        ''' <summary>
        ''' Amounts use Decimal, so a value such as 10.10 stays exact instead of picking up binary
        ''' rounding error. None of the Decimal setters in this class checks sign or range.
        ''' </summary>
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
        ''' <summary>
        ''' This is only a stored flag. Nothing in this class filters inactive items out of queries,
        ''' so a caller that should hide them must add that condition itself.
        ''' </summary>
        Public Property ItemInactive() As Boolean
            Get
                Return fItemInactive
            End Get
            Set(ByVal value As Boolean)
                SetPropertyValue("ItemInactive", fItemInactive, value)
            End Set
        End Property
        Private fItemLongDescription As String
        ''' <summary>
        ''' An unlimited size maps the column to the provider's large-text type instead of a
        ''' fixed-length one.
        ''' </summary>
        <Size(SizeAttribute.Unlimited)>
        Public Property ItemLongDescription() As String
            Get
                Return fItemLongDescription
            End Get
            Set(ByVal value As String)
                SetPropertyValue("ItemLongDescription", fItemLongDescription, value)
            End Set
        End Property
        Private fAccountGUID As Guid
        ''' <summary>
        ''' AccountGUID and GSTCodeGUID are plain Guid values, not object references, so XPO neither
        ''' loads nor checks a related row for them. Each holds Guid.Empty until it is set.
        ''' </summary>
        Public Property AccountGUID() As Guid
            Get
                Return fAccountGUID
            End Get
            Set(ByVal value As Guid)
                SetPropertyValue("AccountGUID", fAccountGUID, value)
            End Set
        End Property
        Private fGSTCodeGUID As Guid
        Public Property GSTCodeGUID() As Guid
            Get
                Return fGSTCodeGUID
            End Get
            Set(ByVal value As Guid)
                SetPropertyValue("GSTCodeGUID", fGSTCodeGUID, value)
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
        Private fSellPriceIncludesGST As Boolean
        Public Property SellPriceIncludesGST() As Boolean
            Get
                Return fSellPriceIncludesGST
            End Get
            Set(ByVal value As Boolean)
                SetPropertyValue("SellPriceIncludesGST", fSellPriceIncludesGST, value)
            End Set
        End Property
        Private fIsSaleable As Boolean
        ''' <summary>
        ''' These Boolean flags are independent columns. The class enforces no combination among
        ''' them, so IsConsultationType, GroupConsultation and IsPerHour can each be set regardless
        ''' of the others.
        ''' </summary>
        Public Property IsSaleable() As Boolean
            Get
                Return fIsSaleable
            End Get
            Set(ByVal value As Boolean)
                SetPropertyValue("IsSaleable", fIsSaleable, value)
            End Set
        End Property
        Private fIsPerHour As Boolean
        Public Property IsPerHour() As Boolean
            Get
                Return fIsPerHour
            End Get
            Set(ByVal value As Boolean)
                SetPropertyValue("IsPerHour", fIsPerHour, value)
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
        Private fGroupConsultation As Boolean
        Public Property GroupConsultation() As Boolean
            Get
                Return fGroupConsultation
            End Get
            Set(ByVal value As Boolean)
                SetPropertyValue("GroupConsultation", fGroupConsultation, value)
            End Set
        End Property
        Private fConsultationTypeColour As Integer
        Public Property ConsultationTypeColour() As Integer
            Get
                Return fConsultationTypeColour
            End Get
            Set(ByVal value As Integer)
                SetPropertyValue("ConsultationTypeColour", fConsultationTypeColour, value)
            End Set
        End Property
        Private fDefaultConsultationDuration As Integer
        ''' <summary>
        ''' No unit or lower bound is enforced here, so zero and negative values pass straight
        ''' through the setter.
        ''' </summary>
        Public Property DefaultConsultationDuration() As Integer
            Get
                Return fDefaultConsultationDuration
            End Get
            Set(ByVal value As Integer)
                SetPropertyValue("DefaultConsultationDuration", fDefaultConsultationDuration, value)
            End Set
        End Property
        Private fMBSBenefit85 As Decimal
        Public Property MBSBenefit85() As Decimal
            Get
                Return fMBSBenefit85
            End Get
            Set(ByVal value As Decimal)
                SetPropertyValue("MBSBenefit85", fMBSBenefit85, value)
            End Set
        End Property
        Private fServiceType As ServiceType
        ''' <summary>
        ''' The reference is stored in the ServiceTypeGUID column, but the property keeps the name
        ''' ServiceType. The SetPropertyValue call and any criteria must use the property name,
        ''' never the column name.
        ''' </summary>
        <Persistent("ServiceTypeGUID")>
        Public Property ServiceType() As ServiceType
            Get
                Return fServiceType
            End Get
            Set(ByVal value As ServiceType)
                SetPropertyValue("ServiceType", fServiceType, value)
            End Set
        End Property
        ''' <summary>
        ''' The object belongs to the given session and is committed or discarded together with it.
        ''' </summary>
        Public Sub New(ByVal session As Session)
            MyBase.New(session)
        End Sub
        ''' <summary>
        ''' This binds the object to the process-wide default session, so it is not part of any
        ''' other session a caller may have opened.
        ''' </summary>
        Public Sub New()
            MyBase.New(DevExpress.Xpo.Session.DefaultSession)
        End Sub
        Public Overrides Sub AfterConstruction()
            ' The base call runs first, so anything MPBaseObject sets up during construction is
            ' already in place when the key is assigned.
            MyBase.AfterConstruction()
            ' AfterConstruction runs only for new objects, so a loaded row keeps its stored key.
            ItemGUID = Guid.NewGuid()
        End Sub
        ''' <summary>
        ''' This is created on the first read of Fields and then reused for the life of the process.
        ''' </summary>
        Private Shared _Fields As FieldsClass
        ''' <summary>
        ''' Shadows hides the base class's Fields, so Items.Fields returns the subtype that carries
        ''' the Items-specific operands.
        ''' </summary>
        Public Shared Shadows ReadOnly Property Fields() As FieldsClass
            Get
                If ReferenceEquals(_Fields, Nothing) Then _Fields = New FieldsClass()
                Return _Fields
            End Get
        End Property
        ''' <summary>
        ''' The parameterless constructor names fields from the root. The string constructor takes a
        ''' path, so that when this set is reached through a reference from another class, its
        ''' operands are named under that path.
        ''' </summary>
        Public Shadows Class FieldsClass
            Inherits MPBaseObject.FieldsClass
            ''' <summary>
            ''' These constants must equal the property names above exactly. A mismatch still
            ''' compiles, but it fails only when a criteria built from it is evaluated.
            ''' </summary>
            Public Const ItemGUIDFieldName As String = "ItemGUID"
            Public Const ItemCodeFieldName As String = "ItemCode"
            Public Const ItemDescriptionFieldName As String = "ItemDescription"
            Public Const AccountingItemCodeFieldName As String = "AccountingItemCode"
            Public Const ItemSellPriceFieldName As String = "ItemSellPrice"
            Public Const ItemGSTFieldName As String = "ItemGST"
            Public Const MBSScheduleFeeFieldName As String = "MBSScheduleFee"
            Public Const DVAFeeFieldName As String = "DVAFee"
            Public Const ItemInactiveFieldName As String = "ItemInactive"
            Public Const ItemLongDescriptionFieldName As String = "ItemLongDescription"
            Public Const AccountGUIDFieldName As String = "AccountGUID"
            Public Const GSTCodeGUIDFieldName As String = "GSTCodeGUID"
            Public Const GSTApplicableFieldName As String = "GSTApplicable"
            Public Const SellPriceIncludesGSTFieldName As String = "SellPriceIncludesGST"
            Public Const IsSaleableFieldName As String = "IsSaleable"
            Public Const IsPerHourFieldName As String = "IsPerHour"
            Public Const IsConsultationTypeFieldName As String = "IsConsultationType"
            Public Const GroupConsultationFieldName As String = "GroupConsultation"
            Public Const ConsultationTypeColourFieldName As String = "ConsultationTypeColour"
            Public Const DefaultConsultationDurationFieldName As String = "DefaultConsultationDuration"
            Public Const MBSBenefit85FieldName As String = "MBSBenefit85"
            Public Const ServiceTypeFieldName As String = "ServiceType"
            Public Sub New()
                MyBase.New()
            End Sub
            Public Sub New(ByVal propertyName As String)
                MyBase.New(propertyName)
            End Sub
            Public ReadOnly Property ItemGUID() As OperandProperty
                Get
                    ' A new OperandProperty is built on every read, so a caller can keep or
                    ' combine the result without affecting later reads.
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
            Public ReadOnly Property ItemLongDescription() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(ItemLongDescriptionFieldName))
                End Get
            End Property
            Public ReadOnly Property AccountGUID() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(AccountGUIDFieldName))
                End Get
            End Property
            Public ReadOnly Property GSTCodeGUID() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(GSTCodeGUIDFieldName))
                End Get
            End Property
            Public ReadOnly Property GSTApplicable() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(GSTApplicableFieldName))
                End Get
            End Property
            Public ReadOnly Property SellPriceIncludesGST() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(SellPriceIncludesGSTFieldName))
                End Get
            End Property
            Public ReadOnly Property IsSaleable() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(IsSaleableFieldName))
                End Get
            End Property
            Public ReadOnly Property IsPerHour() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(IsPerHourFieldName))
                End Get
            End Property
            Public ReadOnly Property IsConsultationType() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(IsConsultationTypeFieldName))
                End Get
            End Property
            Public ReadOnly Property GroupConsultation() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(GroupConsultationFieldName))
                End Get
            End Property
            Public ReadOnly Property ConsultationTypeColour() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(ConsultationTypeColourFieldName))
                End Get
            End Property
            Public ReadOnly Property DefaultConsultationDuration() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(DefaultConsultationDurationFieldName))
                End Get
            End Property
            Public ReadOnly Property MBSBenefit85() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(MBSBenefit85FieldName))
                End Get
            End Property
            ''' <summary>
            ''' This returns ServiceType's own field set, seeded with this class's nested name for
            ''' ServiceType. Each member read from it therefore names a dotted path that starts at
            ''' the ServiceType reference, which lets a criteria on Items test fields of the related
            ''' service type.
            ''' </summary>
            Public ReadOnly Property ServiceType() As Global.vellaLix.Data.ServiceType.FieldsClass
                Get
                    Return New Global.vellaLix.Data.ServiceType.FieldsClass(GetNestedName(ServiceTypeFieldName))
                End Get
            End Property
        End Class
    End Class
End Namespace
