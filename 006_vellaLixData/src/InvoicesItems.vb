' Maps invoice line items to an XPO object stored in a table named after the class, with indices
' declared on ItemGUID and Appointment. Each line holds per-unit sell price, discount and GST
' amounts plus a quantity. Read-only NonPersistent properties derive the unit nett price and the
' line totals from these values on every read. A line references an Appointments record and,
' through an association, a GeneralLedger entry, and it exposes MedicareClaimHistory records
' through a second association. New lines get a random Guid key in AfterConstruction, and the
' nested FieldsClass exposes property paths for CriteriaOperator filters.
Imports DevExpress.Xpo
Imports System
Imports DevExpress.Xpo.DB
Imports DevExpress.Data.Filtering

Namespace vellaLix.Data
    <Indices("ItemGUID", "Appointment")>
    Partial Public Class InvoicesItems
        Inherits MPBaseObject
        ''' <summary>
        ''' Key(False) means the Guid comes from AfterConstruction, not from XPO.
        ''' </summary>
        Private fInvoiceItemGUID As Guid
        <Key(False)>
        Public Property InvoiceItemGUID() As Guid
            Get
                Return fInvoiceItemGUID
            End Get
            Set(ByVal value As Guid)
                SetPropertyValue("InvoiceItemGUID", fInvoiceItemGUID, value)
            End Set
        End Property
        Private fInvoiceItemMYOBRowID As Integer
        ''' <summary>
        ''' An Integer row identifier stored alongside the Guid key; this class never sets or checks
        ''' it, so a new line holds zero.
        ''' </summary>
        Public Property InvoiceItemMYOBRowID() As Integer
            Get
                Return fInvoiceItemMYOBRowID
            End Get
            Set(ByVal value As Integer)
                SetPropertyValue("InvoiceItemMYOBRowID", fInvoiceItemMYOBRowID, value)
            End Set
        End Property
        Private fInvoiceItemSellPrice As Decimal
        ''' <summary>
        ''' Sell price, discount and GST are per-unit values, as the total properties below show by
        ''' multiplying each of them by ItemQuantity.
        ''' </summary>
        Public Property InvoiceItemSellPrice() As Decimal
            Get
                Return fInvoiceItemSellPrice
            End Get
            Set(ByVal value As Decimal)
                SetPropertyValue("InvoiceItemSellPrice", fInvoiceItemSellPrice, value)
            End Set
        End Property
        Private fItemDiscount As Decimal
        Public Property ItemDiscount() As Decimal
            Get
                Return fItemDiscount
            End Get
            Set(ByVal value As Decimal)
                SetPropertyValue("ItemDiscount", fItemDiscount, value)
            End Set
        End Property
        Private fItemGSTAmount As Decimal
        Public Property ItemGSTAmount() As Decimal
            Get
                Return fItemGSTAmount
            End Get
            Set(ByVal value As Decimal)
                SetPropertyValue("ItemGSTAmount", fItemGSTAmount, value)
            End Set
        End Property
        Private fItemQuantity As Decimal
        ''' <summary>
        ''' Decimal, so fractional quantities are allowed; a quantity of zero makes every derived
        ''' total zero.
        ''' </summary>
        Public Property ItemQuantity() As Decimal
            Get
                Return fItemQuantity
            End Get
            Set(ByVal value As Decimal)
                SetPropertyValue("ItemQuantity", fItemQuantity, value)
            End Set
        End Property
        Private fInvoiceItemCode As String
        <Size(50)>
        Public Property InvoiceItemCode() As String
            Get
                Return fInvoiceItemCode
            End Get
            Set(ByVal value As String)
                SetPropertyValue("InvoiceItemCode", fInvoiceItemCode, value)
            End Set
        End Property
        Private fInvoiceItemDescription As String
        ''' <summary>
        ''' Size(250) allows a longer description than the 50-character item code.
        ''' </summary>
        <Size(250)>
        Public Property InvoiceItemDescription() As String
            Get
                Return fInvoiceItemDescription
            End Get
            Set(ByVal value As String)
                SetPropertyValue("InvoiceItemDescription", fInvoiceItemDescription, value)
            End Set
        End Property
        Private fAppointment As Appointments
        ''' <summary>
        ''' A one-way reference stored in the InvoiceItemAppointmentGUID column; it is one of the
        ''' two members named in Indices.
        ''' </summary>
        <Persistent("InvoiceItemAppointmentGUID")>
        Public Property Appointment() As Appointments
            Get
                Return fAppointment
            End Get
            Set(ByVal value As Appointments)
                SetPropertyValue("Appointment", fAppointment, value)
            End Set
        End Property
        Private fGeneralLedger As GeneralLedger
        ''' <summary>
        ''' Pairs with the GeneralLedger collection that carries the same association name; the
        ''' foreign key is stored in GLGUID.
        ''' </summary>
        <Association("GeneralLedger-InvoicesItems"), Persistent("GLGUID")>
        Public Property GeneralLedger() As GeneralLedger
            Get
                Return fGeneralLedger
            End Get
            Set(ByVal value As GeneralLedger)
                SetPropertyValue("GeneralLedger", fGeneralLedger, value)
            End Set
        End Property
        Private fItemGUID As Guid
        ''' <summary>
        ''' A bare Guid rather than an object reference, so XPO neither loads nor checks the item it
        ''' points to; it is the other indexed member.
        ''' </summary>
        Public Property ItemGUID() As Guid
            Get
                Return fItemGUID
            End Get
            Set(ByVal value As Guid)
                SetPropertyValue("ItemGUID", fItemGUID, value)
            End Set
        End Property
        Private fInvoiceItemReferencedClientGUID As Guid
        ''' <summary>
        ''' Also a bare Guid, stored without a reference to any Client object.
        ''' </summary>
        Public Property InvoiceItemReferencedClientGUID() As Guid
            Get
                Return fInvoiceItemReferencedClientGUID
            End Get
            Set(ByVal value As Guid)
                SetPropertyValue("InvoiceItemReferencedClientGUID", fInvoiceItemReferencedClientGUID, value)
            End Set
        End Property
        Private fItemOrder As Integer
        ''' <summary>
        ''' An Integer ordering value; nothing here keeps it unique or contiguous across lines.
        ''' </summary>
        Public Property ItemOrder() As Integer
            Get
                Return fItemOrder
            End Get
            Set(ByVal value As Integer)
                SetPropertyValue("ItemOrder", fItemOrder, value)
            End Set
        End Property
        ''' <summary>
        ''' The collection side of the InvoicesItems-MedicareClaimHistory association; GetCollection
        ''' returns XPO's collection for that association name, and its members reference this line.
        ''' </summary>
        <Association("InvoicesItems-MedicareClaimHistory")>
        Public ReadOnly Property MedicareClaimHistory() As XPCollection(Of MedicareClaimHistory)
            Get
                Return GetCollection(Of MedicareClaimHistory)("MedicareClaimHistory")
            End Get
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
            InvoiceItemGUID = Guid.NewGuid()
        End Sub
        <NonPersistent()>
        Public ReadOnly Property ItemTotal() As Decimal
            Get
                ' Multiplies the unit nett price by quantity: with sell price 100, discount 10,
                ' GST 9 and quantity 2, the unit nett price is 99, so this returns 198.
                Return ItemNettPrice * ItemQuantity
            End Get
        End Property
        <NonPersistent()>
        Public ReadOnly Property InvoiceItemSellPriceTotal() As Decimal
            Get
                ' Gross sell total before discount; with the same numbers, 100 times 2 gives 200.
                Return InvoiceItemSellPrice * ItemQuantity
            End Get
        End Property
        <NonPersistent()>
        Public ReadOnly Property InvoiceItemDiscountTotal() As Decimal
            Get
                ' Discount across the whole quantity; 10 times 2 gives 20.
                Return ItemDiscount * ItemQuantity
            End Get
        End Property
        <NonPersistent()>
        Public ReadOnly Property InvoiceItemGSTTotal() As Decimal
            Get
                ' GST across the whole quantity: 9 times 2 gives 18, and 200 minus 20 plus 18
                ' matches the 198 that ItemTotal returns.
                Return ItemGSTAmount * ItemQuantity
            End Get
        End Property
        <NonPersistent()>
        Public ReadOnly Property ItemNettPrice() As Decimal
            Get
                ' GST is added after the discount is subtracted, so 100 minus 10 plus 9 gives 99.
                ' Being NonPersistent, these values have no columns and are recomputed from the
                ' stored fields on every read.
                Return InvoiceItemSellPrice - ItemDiscount + ItemGSTAmount
            End Get
        End Property
        <NonPersistent()>
        Public ReadOnly Property ItemSellPriceLessDiscount() As Decimal
            Get
                ' Unit price after discount but before GST: 100 minus 10 gives 90.
                Return InvoiceItemSellPrice - ItemDiscount
            End Get
        End Property
        Private Shared _Fields As FieldsClass
        ''' <summary>
        ''' Shadows hides MPBaseObject's Fields; the shared instance is made on first access and
        ''' reused.
        ''' </summary>
        Public Shared Shadows ReadOnly Property Fields() As FieldsClass
            Get
                If ReferenceEquals(_Fields, Nothing) Then _Fields = New FieldsClass()
                Return _Fields
            End Get
        End Property
        Public Shadows Class FieldsClass
            Inherits MPBaseObject.FieldsClass
            Public Const InvoiceItemGUIDFieldName As String = "InvoiceItemGUID"
            Public Const InvoiceItemMYOBRowIDFieldName As String = "InvoiceItemMYOBRowID"
            Public Const InvoiceItemSellPriceFieldName As String = "InvoiceItemSellPrice"
            Public Const ItemDiscountFieldName As String = "ItemDiscount"
            Public Const ItemGSTAmountFieldName As String = "ItemGSTAmount"
            Public Const ItemQuantityFieldName As String = "ItemQuantity"
            Public Const InvoiceItemCodeFieldName As String = "InvoiceItemCode"
            Public Const InvoiceItemDescriptionFieldName As String = "InvoiceItemDescription"
            Public Const AppointmentFieldName As String = "Appointment"
            Public Const GeneralLedgerFieldName As String = "GeneralLedger"
            Public Const ItemGUIDFieldName As String = "ItemGUID"
            Public Const InvoiceItemReferencedClientGUIDFieldName As String = "InvoiceItemReferencedClientGUID"
            Public Const ItemOrderFieldName As String = "ItemOrder"
            ''' <summary>
            ''' These constants also cover the collection and the computed properties, which have no
            ''' stored column behind them.
            ''' </summary>
            Public Const MedicareClaimHistoryFieldName As String = "MedicareClaimHistory"
            Public Const ItemTotalFieldName As String = "ItemTotal"
            Public Const InvoiceItemSellPriceTotalFieldName As String = "InvoiceItemSellPriceTotal"
            Public Const InvoiceItemDiscountTotalFieldName As String = "InvoiceItemDiscountTotal"
            Public Const InvoiceItemGSTTotalFieldName As String = "InvoiceItemGSTTotal"
            Public Const ItemNettPriceFieldName As String = "ItemNettPrice"
            Public Const ItemSellPriceLessDiscountFieldName As String = "ItemSellPriceLessDiscount"
            Public Sub New()
                MyBase.New()
            End Sub
            Public Sub New(ByVal propertyName As String)
                MyBase.New(propertyName)
            End Sub
            Public ReadOnly Property InvoiceItemGUID() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(InvoiceItemGUIDFieldName))
                End Get
            End Property
            Public ReadOnly Property InvoiceItemMYOBRowID() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(InvoiceItemMYOBRowIDFieldName))
                End Get
            End Property
            Public ReadOnly Property InvoiceItemSellPrice() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(InvoiceItemSellPriceFieldName))
                End Get
            End Property
            Public ReadOnly Property ItemDiscount() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(ItemDiscountFieldName))
                End Get
            End Property
            Public ReadOnly Property ItemGSTAmount() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(ItemGSTAmountFieldName))
                End Get
            End Property
            Public ReadOnly Property ItemQuantity() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(ItemQuantityFieldName))
                End Get
            End Property
            Public ReadOnly Property InvoiceItemCode() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(InvoiceItemCodeFieldName))
                End Get
            End Property
            Public ReadOnly Property InvoiceItemDescription() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(InvoiceItemDescriptionFieldName))
                End Get
            End Property
            Public ReadOnly Property Appointment() As Global.vellaLix.Data.Appointments.FieldsClass
                Get
                    ' Nests Appointments' FieldsClass under the Appointment path, so filters can
                    ' reach appointment members as Appointment dot a member name.
                    Return New Global.vellaLix.Data.Appointments.FieldsClass(GetNestedName(AppointmentFieldName))
                End Get
            End Property
            Public ReadOnly Property GeneralLedger() As Global.vellaLix.Data.GeneralLedger.FieldsClass
                Get
                    Return New Global.vellaLix.Data.GeneralLedger.FieldsClass(GetNestedName(GeneralLedgerFieldName))
                End Get
            End Property
            Public ReadOnly Property ItemGUID() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(ItemGUIDFieldName))
                End Get
            End Property
            Public ReadOnly Property InvoiceItemReferencedClientGUID() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(InvoiceItemReferencedClientGUIDFieldName))
                End Get
            End Property
            Public ReadOnly Property ItemOrder() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(ItemOrderFieldName))
                End Get
            End Property
            ''' <summary>
            ''' The collection is exposed as a plain OperandProperty rather than a nested
            ''' FieldsClass, so no typed member paths chain from it here.
            ''' </summary>
            Public ReadOnly Property MedicareClaimHistory() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(MedicareClaimHistoryFieldName))
                End Get
            End Property
            ''' <summary>
            ''' Paths also exist for the computed totals, but they name NonPersistent properties
            ''' rather than columns.
            ''' </summary>
            Public ReadOnly Property ItemTotal() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(ItemTotalFieldName))
                End Get
            End Property
            Public ReadOnly Property InvoiceItemSellPriceTotal() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(InvoiceItemSellPriceTotalFieldName))
                End Get
            End Property
            Public ReadOnly Property InvoiceItemDiscountTotal() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(InvoiceItemDiscountTotalFieldName))
                End Get
            End Property
            Public ReadOnly Property InvoiceItemGSTTotal() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(InvoiceItemGSTTotalFieldName))
                End Get
            End Property
            Public ReadOnly Property ItemNettPrice() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(ItemNettPriceFieldName))
                End Get
            End Property
            Public ReadOnly Property ItemSellPriceLessDiscount() As OperandProperty
                Get
                    ' This is the last of the computed paths, and it covers the unit price after
                    ' discount.
                    Return New OperandProperty(GetNestedName(ItemSellPriceLessDiscountFieldName))
                End Get
            End Property
        End Class
    End Class
End Namespace
