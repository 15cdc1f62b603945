' Maps one row of the MBS table to an XPO persistent object keyed by its item code. The row
' carries descriptive text, fee and benefit amounts, short coded attributes and a series of start
' and end dates. Every property keeps its value in a private backing field and writes it through
' SetPropertyValue, which lets the owning session track changes and save them. When XPO constructs
' a new object, it also gives it a fresh MBSGUID. The nested FieldsClass and the shared Fields
' instance hand out typed OperandProperty values, named exactly like the persisted properties, for
' building criteria and sort expressions without string literals.
Imports DevExpress.Xpo
Imports System
Imports DevExpress.Xpo.DB
Imports DevExpress.Data.Filtering

Namespace vellaLix.Data
    <Persistent("MBS")>
    Partial Public Class MBS
        Inherits MPBaseObject
        ''' <summary>
        ''' MBSGUID is a secondary GUID and not the key. AfterConstruction fills it in for new
        ''' objects, and no attribute stops callers from assigning it later.
        ''' </summary>
        Private fMBSGUID As Guid
        Public Property MBSGUID() As Guid
            Get
                ' Getters here and below return the backing field as it was loaded or last set,
                ' with no database access of their own.
                Return fMBSGUID
            End Get
            Set(ByVal value As Guid)
                ' SetPropertyValue takes the backing field ByRef, assigns the new value and raises
                ' the change notification XPO uses to track modifications. Writing fMBSGUID
                ' directly would bypass that tracking.
                SetPropertyValue("MBSGUID", fMBSGUID, value)
            End Set
        End Property
        Private fItemNum As String
        ' The key: callers look an item up by its item code (GetObjectByKey).
        <Key(False), Size(20)>
        Public Property ItemNum() As String
            Get
                Return fItemNum
            End Get
            Set(ByVal value As String)
                ' The key is declared Key(False), so XPO generates no value for it and the caller
                ' must assign an item code before the first save. Size(20) limits the column to 20
                ' characters.
                SetPropertyValue("ItemNum", fItemNum, value)
            End Set
        End Property
        Private fDescription As String
        ''' <summary>
        ''' SizeAttribute.Unlimited maps the column to the provider's unbounded text type instead of
        ''' a fixed-length string, so the mapping puts no length limit on descriptions.
        ''' </summary>
        <Size(SizeAttribute.Unlimited)>
        Public Property Description() As String
            Get
                Return fDescription
            End Get
            Set(ByVal value As String)
                SetPropertyValue("Description", fDescription, value)
            End Set
        End Property
        ''' <summary>
        ''' ItemDescription is a separate column from Description and is likewise unbounded. Nothing
        ''' in this class derives either text from the other, so each has to be set on its own.
        ''' </summary>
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
        ''' Decimal is a value type, so a new object starts at 0 rather than Nothing. A fee of zero
        ''' therefore looks the same as one that was never assigned.
        ''' </summary>
        Private fScheduleFee As Decimal
        Public Property ScheduleFee() As Decimal
            Get
                Return fScheduleFee
            End Get
            Set(ByVal value As Decimal)
                SetPropertyValue("ScheduleFee", fScheduleFee, value)
            End Set
        End Property
        ''' <summary>
        ''' Benefit75, Benefit85 and Benefit100 are three independent Decimal columns. Nothing here
        ''' computes one of them from ScheduleFee or from the others, so whoever fills the row has
        ''' to set each one.
        ''' </summary>
        Private fBenefit75 As Decimal
        Public Property Benefit75() As Decimal
            Get
                Return fBenefit75
            End Get
            Set(ByVal value As Decimal)
                SetPropertyValue("Benefit75", fBenefit75, value)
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
        ''' <summary>
        ''' SubItemNum is an ordinary 10-character column and plays no part in the key. Two rows
        ''' therefore cannot share an ItemNum even when their SubItemNum values differ.
        ''' </summary>
        Private fSubItemNum As String
        <Size(10)>
        Public Property SubItemNum() As String
            Get
                Return fSubItemNum
            End Get
            Set(ByVal value As String)
                SetPropertyValue("SubItemNum", fSubItemNum, value)
            End Set
        End Property
        ''' <summary>
        ''' DateTime is not nullable here, so a date that was never set holds DateTime.MinValue in
        ''' the object. Code reading these dates has to treat that value as "no date".
        ''' </summary>
        Private fItemStartDate As DateTime
        Public Property ItemStartDate() As DateTime
            Get
                Return fItemStartDate
            End Get
            Set(ByVal value As DateTime)
                SetPropertyValue("ItemStartDate", fItemStartDate, value)
            End Set
        End Property
        ''' <summary>
        ''' ItemEndDate is set independently of ItemStartDate, and nothing in this class relates the
        ''' two. A range test such as ItemStartDate &lt;= d AndAlso d &lt;= ItemEndDate only makes
        ''' sense for rows whose data keeps them in that order.
        ''' </summary>
        Private fItemEndDate As DateTime
        Public Property ItemEndDate() As DateTime
            Get
                Return fItemEndDate
            End Get
            Set(ByVal value As DateTime)
                SetPropertyValue("ItemEndDate", fItemEndDate, value)
            End Set
        End Property
        ''' <summary>
        ''' Category, Group, SubGroup, SubHeading, ItemType, FeeType and ProviderType are coded
        ''' strings capped at 10 characters each. Because they are stored as text, filters must
        ''' match the stored code exactly.
        ''' </summary>
        Private fCategory As String
        <Size(10)>
        Public Property Category() As String
            Get
                Return fCategory
            End Get
            Set(ByVal value As String)
                SetPropertyValue("Category", fCategory, value)
            End Set
        End Property
        Private fGroup As String
        <Size(10)>
        Public Property Group() As String
            Get
                Return fGroup
            End Get
            Set(ByVal value As String)
                ' The property name Group is also the persisted member name held in
                ' GroupFieldName. Renaming it means renaming both strings; otherwise criteria
                ' built from Fields.Group point at a member that no longer exists.
                SetPropertyValue("Group", fGroup, value)
            End Set
        End Property
        Private fSubGroup As String
        <Size(10)>
        Public Property SubGroup() As String
            Get
                Return fSubGroup
            End Get
            Set(ByVal value As String)
                SetPropertyValue("SubGroup", fSubGroup, value)
            End Set
        End Property
        Private fSubHeading As String
        <Size(10)>
        Public Property SubHeading() As String
            Get
                Return fSubHeading
            End Get
            Set(ByVal value As String)
                SetPropertyValue("SubHeading", fSubHeading, value)
            End Set
        End Property
        Private fItemType As String
        <Size(10)>
        Public Property ItemType() As String
            Get
                Return fItemType
            End Get
            Set(ByVal value As String)
                SetPropertyValue("ItemType", fItemType, value)
            End Set
        End Property
        Private fFeeType As String
        <Size(10)>
        Public Property FeeType() As String
            Get
                Return fFeeType
            End Get
            Set(ByVal value As String)
                SetPropertyValue("FeeType", fFeeType, value)
            End Set
        End Property
        Private fProviderType As String
        <Size(10)>
        Public Property ProviderType() As String
            Get
                Return fProviderType
            End Get
            Set(ByVal value As String)
                SetPropertyValue("ProviderType", fProviderType, value)
            End Set
        End Property
        ''' <summary>
        ''' NewItem, ItemChange, AnaesChange, DescriptorChange, FeeChange and EMSNChange are
        ''' 10-character text columns rather than Boolean flags. A test for one of these markers
        ''' compares against the stored code text, not True or False.
        ''' </summary>
        Private fNewItem As String
        <Size(10)>
        Public Property NewItem() As String
            Get
                Return fNewItem
            End Get
            Set(ByVal value As String)
                SetPropertyValue("NewItem", fNewItem, value)
            End Set
        End Property
        Private fItemChange As String
        <Size(10)>
        Public Property ItemChange() As String
            Get
                Return fItemChange
            End Get
            Set(ByVal value As String)
                SetPropertyValue("ItemChange", fItemChange, value)
            End Set
        End Property
        ''' <summary>
        ''' Anaes is its own 10-character code, separate from AnaesChange. Setting one does not
        ''' touch the other.
        ''' </summary>
        Private fAnaes As String
        <Size(10)>
        Public Property Anaes() As String
            Get
                Return fAnaes
            End Get
            Set(ByVal value As String)
                SetPropertyValue("Anaes", fAnaes, value)
            End Set
        End Property
        Private fAnaesChange As String
        <Size(10)>
        Public Property AnaesChange() As String
            Get
                Return fAnaesChange
            End Get
            Set(ByVal value As String)
                SetPropertyValue("AnaesChange", fAnaesChange, value)
            End Set
        End Property
        Private fDescriptorChange As String
        <Size(10)>
        Public Property DescriptorChange() As String
            Get
                Return fDescriptorChange
            End Get
            Set(ByVal value As String)
                SetPropertyValue("DescriptorChange", fDescriptorChange, value)
            End Set
        End Property
        Private fFeeChange As String
        <Size(10)>
        Public Property FeeChange() As String
            Get
                Return fFeeChange
            End Get
            Set(ByVal value As String)
                SetPropertyValue("FeeChange", fFeeChange, value)
            End Set
        End Property
        Private fEMSNChange As String
        <Size(10)>
        Public Property EMSNChange() As String
            Get
                Return fEMSNChange
            End Get
            Set(ByVal value As String)
                SetPropertyValue("EMSNChange", fEMSNChange, value)
            End Set
        End Property
        ''' <summary>
        ''' EMSNCap is a text code, while EMSNCapAmount further down holds the Decimal amount. The
        ''' two are assigned separately, and nothing here keeps them consistent.
        ''' </summary>
        Private fEMSNCap As String
        <Size(10)>
        Public Property EMSNCap() As String
            Get
                Return fEMSNCap
            End Get
            Set(ByVal value As String)
                SetPropertyValue("EMSNCap", fEMSNCap, value)
            End Set
        End Property
        Private fBenefitType As String
        <Size(10)>
        Public Property BenefitType() As String
            Get
                Return fBenefitType
            End Get
            Set(ByVal value As String)
                SetPropertyValue("BenefitType", fBenefitType, value)
            End Set
        End Property
        ''' <summary>
        ''' Alongside ItemStartDate, the row holds separate start dates for benefit, fee,
        ''' description, derived fee and EMSN values. Each is its own column and can differ from the
        ''' others.
        ''' </summary>
        Private fBenefitStartDate As DateTime
        Public Property BenefitStartDate() As DateTime
            Get
                Return fBenefitStartDate
            End Get
            Set(ByVal value As DateTime)
                SetPropertyValue("BenefitStartDate", fBenefitStartDate, value)
            End Set
        End Property
        Private fFeeStartDate As DateTime
        Public Property FeeStartDate() As DateTime
            Get
                Return fFeeStartDate
            End Get
            Set(ByVal value As DateTime)
                SetPropertyValue("FeeStartDate", fFeeStartDate, value)
            End Set
        End Property
        Private fDescriptionStartDate As DateTime
        Public Property DescriptionStartDate() As DateTime
            Get
                Return fDescriptionStartDate
            End Get
            Set(ByVal value As DateTime)
                SetPropertyValue("DescriptionStartDate", fDescriptionStartDate, value)
            End Set
        End Property
        ''' <summary>
        ''' QFEStartDate and QFEEndDate form a start and end pair like ItemStartDate and
        ''' ItemEndDate. Both default to DateTime.MinValue when unset.
        ''' </summary>
        Private fQFEStartDate As DateTime
        Public Property QFEStartDate() As DateTime
            Get
                Return fQFEStartDate
            End Get
            Set(ByVal value As DateTime)
                SetPropertyValue("QFEStartDate", fQFEStartDate, value)
            End Set
        End Property
        Private fQFEEndDate As DateTime
        Public Property QFEEndDate() As DateTime
            Get
                Return fQFEEndDate
            End Get
            Set(ByVal value As DateTime)
                SetPropertyValue("QFEEndDate", fQFEEndDate, value)
            End Set
        End Property
        ''' <summary>
        ''' DerivedFee is unbounded text rather than Decimal, unlike ScheduleFee and the benefit
        ''' amounts. It can hold non-numeric content, and any arithmetic on it needs parsing first.
        ''' </summary>
        Private fDerivedFee As String
        <Size(SizeAttribute.Unlimited)>
        Public Property DerivedFee() As String
            Get
                Return fDerivedFee
            End Get
            Set(ByVal value As String)
                SetPropertyValue("DerivedFee", fDerivedFee, value)
            End Set
        End Property
        Private fDerivedFeeStartDate As DateTime
        Public Property DerivedFeeStartDate() As DateTime
            Get
                Return fDerivedFeeStartDate
            End Get
            Set(ByVal value As DateTime)
                SetPropertyValue("DerivedFeeStartDate", fDerivedFeeStartDate, value)
            End Set
        End Property
        ''' <summary>
        ''' EMSNStartDate, EMSNEndDate and EMSNChangeDate are three independent dates. Assigning the
        ''' EMSNChange code does not update EMSNChangeDate, so the two have to be set together when
        ''' both apply.
        ''' </summary>
        Private fEMSNStartDate As DateTime
        Public Property EMSNStartDate() As DateTime
            Get
                Return fEMSNStartDate
            End Get
            Set(ByVal value As DateTime)
                SetPropertyValue("EMSNStartDate", fEMSNStartDate, value)
            End Set
        End Property
        Private fEMSNEndDate As DateTime
        Public Property EMSNEndDate() As DateTime
            Get
                Return fEMSNEndDate
            End Get
            Set(ByVal value As DateTime)
                SetPropertyValue("EMSNEndDate", fEMSNEndDate, value)
            End Set
        End Property
        Private fEMSNChangeDate As DateTime
        Public Property EMSNChangeDate() As DateTime
            Get
                Return fEMSNChangeDate
            End Get
            Set(ByVal value As DateTime)
                SetPropertyValue("EMSNChangeDate", fEMSNChangeDate, value)
            End Set
        End Property
        ''' <summary>
        ''' EMSNCapAmount is the Decimal counterpart to the EMSNCap text code and defaults to 0 on a
        ''' new object.
        ''' </summary>
        Private fEMSNCapAmount As Decimal
        Public Property EMSNCapAmount() As Decimal
            Get
                Return fEMSNCapAmount
            End Get
            Set(ByVal value As Decimal)
                SetPropertyValue("EMSNCapAmount", fEMSNCapAmount, value)
            End Set
        End Property
        ''' <summary>
        ''' Benefit100 is declared after the EMSN members but is a sibling of Benefit75 and
        ''' Benefit85. XPO binds each value to its column by member name, so declaration order does
        ''' not decide which column a value goes to.
        ''' </summary>
        Private fBenefit100 As Decimal
        Public Property Benefit100() As Decimal
            Get
                Return fBenefit100
            End Get
            Set(ByVal value As Decimal)
                SetPropertyValue("Benefit100", fBenefit100, value)
            End Set
        End Property
        ''' <summary>
        ''' BasicUnits is the only whole-number column on the row and defaults to 0 for a new
        ''' object.
        ''' </summary>
        Private fBasicUnits As Integer
        Public Property BasicUnits() As Integer
            Get
                Return fBasicUnits
            End Get
            Set(ByVal value As Integer)
                SetPropertyValue("BasicUnits", fBasicUnits, value)
            End Set
        End Property
        ''' <summary>
        ''' Binds the object to the given session, which loads, tracks and saves it. Objects meant
        ''' to be committed together need to share one session.
        ''' </summary>
        Public Sub New(ByVal session As Session)
            MyBase.New(session)
        End Sub
        ''' <summary>
        ''' Falls back to XPO's static Session.DefaultSession. An object built this way belongs to
        ''' that session and its data layer, not to any other session the caller may be using.
        ''' </summary>
        Public Sub New()
            MyBase.New(DevExpress.Xpo.Session.DefaultSession)
        End Sub
        ''' <summary>
        ''' MyBase.AfterConstruction runs first so that whatever MPBaseObject initializes is in
        ''' place before the GUID is assigned. The assignment goes through the property, and thus
        ''' through SetPropertyValue, so the session records it as a change.
        ''' </summary>
        Public Overrides Sub AfterConstruction()
            MyBase.AfterConstruction()
            ' AfterConstruction runs only for new objects, so a loaded row keeps its stored GUID.
            MBSGUID = Guid.NewGuid()
        End Sub
        ''' <summary>
        ''' Shared by all MBS instances and created on the first access to Fields; every later
        ''' access returns that same instance.
        ''' </summary>
        Private Shared _Fields As FieldsClass
        ''' <summary>
        ''' Shadows hides MPBaseObject.Fields, so MBS.Fields is typed as this class's FieldsClass.
        ''' It exposes the MBS operands as well as the inherited ones.
        ''' </summary>
        Public Shared Shadows ReadOnly Property Fields() As FieldsClass
            Get
                If ReferenceEquals(_Fields, Nothing) Then _Fields = New FieldsClass()
                Return _Fields
            End Get
        End Property
        ''' <summary>
        ''' Inheriting the base FieldsClass keeps operands for members declared in MPBaseObject
        ''' reachable through the same object.
        ''' </summary>
        Public Shadows Class FieldsClass
            Inherits MPBaseObject.FieldsClass
            ''' <summary>
            ''' Each constant must equal the name passed to SetPropertyValue in the matching
            ''' property. Being Const, they can be used where a constant expression is required,
            ''' such as attribute arguments or Select Case labels.
            ''' </summary>
            Public Const MBSGUIDFieldName As String = "MBSGUID"
            Public Const ItemNumFieldName As String = "ItemNum"
            Public Const DescriptionFieldName As String = "Description"
            Public Const ItemDescriptionFieldName As String = "ItemDescription"
            Public Const ScheduleFeeFieldName As String = "ScheduleFee"
            Public Const Benefit75FieldName As String = "Benefit75"
            Public Const Benefit85FieldName As String = "Benefit85"
            Public Const SubItemNumFieldName As String = "SubItemNum"
            Public Const ItemStartDateFieldName As String = "ItemStartDate"
            Public Const ItemEndDateFieldName As String = "ItemEndDate"
            Public Const CategoryFieldName As String = "Category"
            Public Const GroupFieldName As String = "Group"
            Public Const SubGroupFieldName As String = "SubGroup"
            Public Const SubHeadingFieldName As String = "SubHeading"
            Public Const ItemTypeFieldName As String = "ItemType"
            Public Const FeeTypeFieldName As String = "FeeType"
            Public Const ProviderTypeFieldName As String = "ProviderType"
            Public Const NewItemFieldName As String = "NewItem"
            Public Const ItemChangeFieldName As String = "ItemChange"
            Public Const AnaesFieldName As String = "Anaes"
            Public Const AnaesChangeFieldName As String = "AnaesChange"
            Public Const DescriptorChangeFieldName As String = "DescriptorChange"
            Public Const FeeChangeFieldName As String = "FeeChange"
            Public Const EMSNChangeFieldName As String = "EMSNChange"
            Public Const EMSNCapFieldName As String = "EMSNCap"
            Public Const BenefitTypeFieldName As String = "BenefitType"
            Public Const BenefitStartDateFieldName As String = "BenefitStartDate"
            Public Const FeeStartDateFieldName As String = "FeeStartDate"
            Public Const DescriptionStartDateFieldName As String = "DescriptionStartDate"
            Public Const QFEStartDateFieldName As String = "QFEStartDate"
            Public Const QFEEndDateFieldName As String = "QFEEndDate"
            Public Const DerivedFeeFieldName As String = "DerivedFee"
            Public Const DerivedFeeStartDateFieldName As String = "DerivedFeeStartDate"
            Public Const EMSNStartDateFieldName As String = "EMSNStartDate"
            Public Const EMSNEndDateFieldName As String = "EMSNEndDate"
            Public Const EMSNChangeDateFieldName As String = "EMSNChangeDate"
            Public Const EMSNCapAmountFieldName As String = "EMSNCapAmount"
            Public Const Benefit100FieldName As String = "Benefit100"
            Public Const BasicUnitsFieldName As String = "BasicUnits"
            ''' <summary>
            ''' Creates the root instance that Fields hands out, whose operand names carry no parent
            ''' path.
            ''' </summary>
            Public Sub New()
                MyBase.New()
            End Sub
            ''' <summary>
            ''' Hands a property path to the base class; GetNestedName then applies that path to
            ''' each operand name built from this instance.
            ''' </summary>
            Public Sub New(ByVal propertyName As String)
                MyBase.New(propertyName)
            End Sub
            ''' <summary>
            ''' Each getter builds a new OperandProperty on every call, so the returned operands are
            ''' never shared between criteria.
            ''' </summary>
            Public ReadOnly Property MBSGUID() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(MBSGUIDFieldName))
                End Get
            End Property
            ''' <summary>
            ''' For example, MBS.Fields.ItemNum = "X" uses the CriteriaOperator comparison overloads
            ''' to produce the criteria ItemNum = 'X', which matches at most one row because ItemNum
            ''' is the key.
            ''' </summary>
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
            ''' <summary>
            ''' ScheduleFee is Decimal, so criteria on this operand compare numbers, whereas
            ''' criteria on the DerivedFee operand compare text.
            ''' </summary>
            Public ReadOnly Property ScheduleFee() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(ScheduleFeeFieldName))
                End Get
            End Property
            Public ReadOnly Property Benefit75() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(Benefit75FieldName))
                End Get
            End Property
            Public ReadOnly Property Benefit85() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(Benefit85FieldName))
                End Get
            End Property
            Public ReadOnly Property SubItemNum() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(SubItemNumFieldName))
                End Get
            End Property
            ''' <summary>
            ''' Consider a filter such as ItemEndDate &gt;= someDate. It leaves out rows whose end
            ''' date was never set, because an unset DateTime is DateTime.MinValue, which is earlier
            ''' than any real date.
            ''' </summary>
            Public ReadOnly Property ItemStartDate() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(ItemStartDateFieldName))
                End Get
            End Property
            Public ReadOnly Property ItemEndDate() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(ItemEndDateFieldName))
                End Get
            End Property
            Public ReadOnly Property Category() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(CategoryFieldName))
                End Get
            End Property
            Public ReadOnly Property Group() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(GroupFieldName))
                End Get
            End Property
            Public ReadOnly Property SubGroup() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(SubGroupFieldName))
                End Get
            End Property
            Public ReadOnly Property SubHeading() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(SubHeadingFieldName))
                End Get
            End Property
            Public ReadOnly Property ItemType() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(ItemTypeFieldName))
                End Get
            End Property
            Public ReadOnly Property FeeType() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(FeeTypeFieldName))
                End Get
            End Property
            Public ReadOnly Property ProviderType() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(ProviderTypeFieldName))
                End Get
            End Property
            Public ReadOnly Property NewItem() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(NewItemFieldName))
                End Get
            End Property
            Public ReadOnly Property ItemChange() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(ItemChangeFieldName))
                End Get
            End Property
            Public ReadOnly Property Anaes() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(AnaesFieldName))
                End Get
            End Property
            Public ReadOnly Property AnaesChange() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(AnaesChangeFieldName))
                End Get
            End Property
            Public ReadOnly Property DescriptorChange() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(DescriptorChangeFieldName))
                End Get
            End Property
            Public ReadOnly Property FeeChange() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(FeeChangeFieldName))
                End Get
            End Property
            Public ReadOnly Property EMSNChange() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(EMSNChangeFieldName))
                End Get
            End Property
            ''' <summary>
            ''' The EMSNCap operand compares text, while EMSNCapAmount below compares Decimal
            ''' values; use the operand whose type fits the value in the criteria.
            ''' </summary>
            Public ReadOnly Property EMSNCap() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(EMSNCapFieldName))
                End Get
            End Property
            Public ReadOnly Property BenefitType() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(BenefitTypeFieldName))
                End Get
            End Property
            Public ReadOnly Property BenefitStartDate() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(BenefitStartDateFieldName))
                End Get
            End Property
            Public ReadOnly Property FeeStartDate() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(FeeStartDateFieldName))
                End Get
            End Property
            Public ReadOnly Property DescriptionStartDate() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(DescriptionStartDateFieldName))
                End Get
            End Property
            Public ReadOnly Property QFEStartDate() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(QFEStartDateFieldName))
                End Get
            End Property
            Public ReadOnly Property QFEEndDate() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(QFEEndDateFieldName))
                End Get
            End Property
            ''' <summary>
            ''' DerivedFee compares as text, so sorting on this operand orders characters: "100"
            ''' sorts before "20" because "1" comes before "2".
            ''' </summary>
            Public ReadOnly Property DerivedFee() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(DerivedFeeFieldName))
                End Get
            End Property
            Public ReadOnly Property DerivedFeeStartDate() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(DerivedFeeStartDateFieldName))
                End Get
            End Property
            Public ReadOnly Property EMSNStartDate() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(EMSNStartDateFieldName))
                End Get
            End Property
            Public ReadOnly Property EMSNEndDate() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(EMSNEndDateFieldName))
                End Get
            End Property
            Public ReadOnly Property EMSNChangeDate() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(EMSNChangeDateFieldName))
                End Get
            End Property
            Public ReadOnly Property EMSNCapAmount() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(EMSNCapAmountFieldName))
                End Get
            End Property
            Public ReadOnly Property Benefit100() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(Benefit100FieldName))
                End Get
            End Property
            ''' <summary>
            ''' BasicUnits is the last operand. A new persisted property on MBS needs a matching
            ''' constant and operand here, or criteria for it have to use a plain string name.
            ''' </summary>
            Public ReadOnly Property BasicUnits() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(BasicUnitsFieldName))
                End Get
            End Property
        End Class
    End Class
End Namespace
