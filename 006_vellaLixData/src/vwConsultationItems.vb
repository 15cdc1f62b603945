' Maps the vwConsultationItems view to an XPO class with one property per column, each stored in a
' private field and set through SetPropertyValue. GetSelectedData skips object loading and asks
' ViewData for the view's rows as XPO SelectedData, which holds value arrays rather than
' vwConsultationItems objects. The nested FieldsClass, reached through the shared Fields property,
' gives typed operands over the same six columns for building criteria.
Imports DevExpress.Xpo
Imports System
Imports DevExpress.Xpo.DB
Imports DevExpress.Data.Filtering

Namespace vellaLix.Data
    ''' <summary>
    ''' The items booked as consultations with their appointment book colour (column 5).
    ''' </summary>
    <Persistent("vwConsultationItems")>
    Partial Public Class vwConsultationItems
        Inherits MPBaseObject
        ''' <summary>
        ''' ItemGUID is the key and Key(False) stops XPO from generating it, so each row's identity
        ''' comes from the view; within one session XPO treats rows with the same ItemGUID as one
        ''' object.
        ''' </summary>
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
        ''' <summary>
        ''' Price and GST are Decimal, so an amount such as 10.10 keeps exact cents instead of
        ''' picking up binary floating-point error.
        ''' </summary>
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
        ''' <summary>
        ''' The colour is carried as a plain Integer; nothing in this class converts it to a colour
        ''' value.
        ''' </summary>
        Private fConsultationTypeColour As Integer
        Public Property ConsultationTypeColour() As Integer
            Get
                Return fConsultationTypeColour
            End Get
            Set(ByVal value As Integer)
                SetPropertyValue("ConsultationTypeColour", fConsultationTypeColour, value)
            End Set
        End Property
        Public Sub New(ByVal session As Session)
            MyBase.New(session)
        End Sub
        ''' <summary>
        ''' Without a session argument the object joins XPO's process-wide Session.DefaultSession,
        ''' unlike vwClientPhonePrint's parameterless constructor, which makes its own unit of work.
        ''' </summary>
        Public Sub New()
            MyBase.New(DevExpress.Xpo.Session.DefaultSession)
        End Sub
        ''' <summary>
        ''' Runs only when an object is created in code, never when rows are loaded; it adds nothing
        ''' to the base.
        ''' </summary>
        Public Overrides Sub AfterConstruction()
            MyBase.AfterConstruction()
        End Sub
        Public Shared Function GetSelectedData() As SelectedData
            ' Shared, so the caller needs no instance or session. The result is XPO SelectedData,
            ' whose ResultSet rows hold plain values read by position rather than objects of this
            ' class.
            Return ViewData.Data(GetType(vwConsultationItems), "")
        End Function
        ''' <summary>
        ''' Created on the first read of Fields and reused after that; Shadows hides the base
        ''' class's Fields.
        ''' </summary>
        Private Shared _Fields As FieldsClass
        Public Shared Shadows ReadOnly Property Fields() As FieldsClass
            Get
                If ReferenceEquals(_Fields, Nothing) Then _Fields = New FieldsClass()
                Return _Fields
            End Get
        End Property
        Public Shadows Class FieldsClass
            Inherits MPBaseObject.FieldsClass
            ''' <summary>
            ''' Column names as constants, kept equal to the property names given to
            ''' SetPropertyValue.
            ''' </summary>
            Public Const ItemGUIDFieldName As String = "ItemGUID"
            Public Const ItemCodeFieldName As String = "ItemCode"
            Public Const ItemDescriptionFieldName As String = "ItemDescription"
            Public Const ItemSellPriceFieldName As String = "ItemSellPrice"
            Public Const ItemGSTFieldName As String = "ItemGST"
            Public Const ConsultationTypeColourFieldName As String = "ConsultationTypeColour"
            Public Sub New()
                MyBase.New()
            End Sub
            Public Sub New(ByVal propertyName As String)
                MyBase.New(propertyName)
            End Sub
            Public ReadOnly Property ItemGUID() As OperandProperty
                Get
                    ' Each read makes a fresh OperandProperty. For example, Fields.ItemCode = New
                    ' OperandValue(code) gives a criteria for one item code.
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
            Public ReadOnly Property ConsultationTypeColour() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(ConsultationTypeColourFieldName))
                End Get
            End Property
        End Class
    End Class
End Namespace
