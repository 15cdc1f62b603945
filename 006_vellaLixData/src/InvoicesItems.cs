/*
 * Maps one stored invoice line: unit sell price, per-unit discount and GST, quantity, code and
 * description. It also references the GeneralLedger entry it belongs to and an Appointments
 * record, and owns a collection of MedicareClaimHistory rows. Only the raw per-unit amounts and
 * the quantity are stored. The totals and net prices are NonPersistent getters recomputed on every
 * read, so they always match the current field values. The Guid key is set in AfterConstruction,
 * and the static Fields helper supplies criteria operands, including nested ones that walk into
 * the appointment and ledger entry.
 */
using DevExpress.Xpo;
using System;
using DevExpress.Xpo.DB;
using DevExpress.Xpo.Metadata.Helpers;
using DevExpress.Data.Filtering;
using vellaLix.BusinessServices;
using vellaLix.BusinessObjects;

namespace vellaLix.Data
{
  /// <summary>
  /// This declares two single-column indexes: one on ItemGUID and one on the Appointment reference,
  /// which is stored in the InvoiceItemAppointmentGUID column.
  /// </summary>
  [Indices("ItemGUID", "Appointment")]
  public class InvoicesItems : MPBaseObject
  {
    Guid fInvoiceItemGUID;
    /// <summary>
    /// XPO does not generate this key. AfterConstruction fills it in for new objects.
    /// </summary>
    [Key(false)]
    public Guid InvoiceItemGUID
    {
      get { return fInvoiceItemGUID; }
      set { SetPropertyValue("InvoiceItemGUID", ref fInvoiceItemGUID, value); }
    }
    int fInvoiceItemMYOBRowID;
    public int InvoiceItemMYOBRowID
    {
      get { return fInvoiceItemMYOBRowID; }
      set { SetPropertyValue("InvoiceItemMYOBRowID", ref fInvoiceItemMYOBRowID, value); }
    }
    /// <summary>
    /// This is the sell price per unit, before discount and GST. Every derived amount below starts
    /// from it.
    /// </summary>
    decimal fInvoiceItemSellPrice;
    public decimal InvoiceItemSellPrice
    {
      get { return fInvoiceItemSellPrice; }
      set { SetPropertyValue("InvoiceItemSellPrice", ref fInvoiceItemSellPrice, value); }
    }
    /// <summary>
    /// This is an amount per unit, not a percentage: the totals multiply it by ItemQuantity, and
    /// ItemNettPrice subtracts it directly.
    /// </summary>
    decimal fItemDiscount;
    public decimal ItemDiscount
    {
      get { return fItemDiscount; }
      set { SetPropertyValue("ItemDiscount", ref fItemDiscount, value); }
    }
    /// <summary>
    /// GST is stored per unit as an amount, not a rate. The getters below add it to the price and
    /// multiply it by the quantity; none of them calculate it.
    /// </summary>
    decimal fItemGSTAmount;
    public decimal ItemGSTAmount
    {
      get { return fItemGSTAmount; }
      set { SetPropertyValue("ItemGSTAmount", ref fItemGSTAmount, value); }
    }
    /// <summary>
    /// Because this is a decimal, fractional quantities scale every total. A quantity of zero makes
    /// all totals zero while the per-unit figures keep their values.
    /// </summary>
    decimal fItemQuantity;
    public decimal ItemQuantity
    {
      get { return fItemQuantity; }
      set { SetPropertyValue("ItemQuantity", ref fItemQuantity, value); }
    }
    string fInvoiceItemCode;
    /// <summary>
    /// Size sets the length of the column XPO creates for this property to 50 characters.
    /// </summary>
    [Size(50)]
    public string InvoiceItemCode
    {
      get { return fInvoiceItemCode; }
      set { SetPropertyValue("InvoiceItemCode", ref fInvoiceItemCode, value); }
    }
    string fInvoiceItemDescription;
    [Size(250)]
    public string InvoiceItemDescription
    {
      get { return fInvoiceItemDescription; }
      set { SetPropertyValue("InvoiceItemDescription", ref fInvoiceItemDescription, value); }
    }
    Appointments fAppointment;
    /// <summary>
    /// With no Association, this is a one-way reference. It is stored as the appointment's key in
    /// the InvoiceItemAppointmentGUID column, and this mapping declares no collection end for it.
    /// </summary>
    [Persistent("InvoiceItemAppointmentGUID")]
    public Appointments Appointment
    {
      get { return fAppointment; }
      set { SetPropertyValue("Appointment", ref fAppointment, value); }
    }
    GeneralLedger fGeneralLedger;
    /// <summary>
    /// Persistent names the column GLGUID, while criteria and FieldsClass still use the property
    /// name GeneralLedger.
    /// </summary>
    [Association("GeneralLedger-InvoicesItems"), Persistent("GLGUID")]
    public GeneralLedger GeneralLedger
    {
      get { return fGeneralLedger; }
      set { SetPropertyValue("GeneralLedger", ref fGeneralLedger, value); }
    }
    Guid fItemGUID;
    /// <summary>
    /// This is a bare Guid, not an object reference, so XPO neither loads nor checks the record it
    /// identifies.
    /// </summary>
    public Guid ItemGUID
    {
      get { return fItemGUID; }
      set { SetPropertyValue("ItemGUID", ref fItemGUID, value); }
    }
    Guid fInvoiceItemReferencedClientGUID;
    public Guid InvoiceItemReferencedClientGUID
    {
      get { return fInvoiceItemReferencedClientGUID; }
      set { SetPropertyValue("InvoiceItemReferencedClientGUID", ref fInvoiceItemReferencedClientGUID, value); }
    }
    private int _itemOrder;
    public int ItemOrder
    {
      get { return _itemOrder; }
      set { SetPropertyValue("ItemOrder", ref _itemOrder, value); }
    }
    /// <summary>
    /// Aggregated makes the claim rows part of this item, so XPO deletes them along with it.
    /// GetCollection looks the collection up by the property name, which must match the string
    /// given here.
    /// </summary>
    [Aggregated, Association("InvoicesItems-MedicareClaimHistory", typeof(MedicareClaimHistory))]
    public XPCollection<MedicareClaimHistory> MedicareClaimHistory
    {
      get { return GetCollection<MedicareClaimHistory>("MedicareClaimHistory"); }
    }

    /// <summary>
    /// Worked example: sell price 100, discount 10, GST 9 and quantity 2 give ItemNettPrice 99,
    /// ItemTotal 198, sell total 200, discount total 20, GST total 18 and ItemSellPriceLessDiscount
    /// 90. ItemTotal always equals the sell total minus the discount total plus the GST total.
    /// </summary>
    [NonPersistent]
    public decimal ItemTotal
    {
      get { return ItemNettPrice * ItemQuantity; }
    }
    [NonPersistent]
    public decimal InvoiceItemSellPriceTotal
    {
      get { return InvoiceItemSellPrice * ItemQuantity; }
    }
    [NonPersistent]
    public decimal InvoiceItemDiscountTotal
    {
      get { return ItemDiscount * ItemQuantity; }
    }
    [NonPersistent]
    public decimal InvoiceItemGSTTotal
    {
      get { return ItemGSTAmount * ItemQuantity; }
    }
    /// <summary>
    /// GST is added after the discount is taken off, so this is the GST-inclusive amount per unit.
    /// ItemTotal relies on it.
    /// </summary>
    [NonPersistent]
    public decimal ItemNettPrice
    {
      get { return InvoiceItemSellPrice - ItemDiscount + ItemGSTAmount; }
    }
    /// <summary>
    /// This is ItemNettPrice without the GST: the discounted price per unit before tax.
    /// </summary>
    [NonPersistent]
    public decimal ItemSellPriceLessDiscount
    {
      get { return InvoiceItemSellPrice - ItemDiscount; }
    }
    public InvoicesItems(Session session)
        : base(session)
    {
    }
    public InvoicesItems()
        : base(Session.DefaultSession)
    {
    }
    public override void AfterConstruction()
    {
      base.AfterConstruction();

      // The Guid is assigned once for each new item. Loaded items keep their stored Guid because
      // AfterConstruction does not run for them.
      InvoiceItemGUID = System.Guid.NewGuid();
    }
    private static FieldsClass _Fields;
    public static new FieldsClass Fields
    {
      get
      {
        // The shared instance is built with the parameterless constructor, so it passes no
        // property path to the base.
        if (ReferenceEquals(_Fields, null))
          _Fields = new FieldsClass();
        return _Fields;
      }
    }
    public new class FieldsClass : MPBaseObject.FieldsClass
    {
      public const string InvoiceItemGUIDFieldName = "InvoiceItemGUID";
      public const string InvoiceItemMYOBRowIDFieldName = "InvoiceItemMYOBRowID";
      public const string InvoiceItemSellPriceFieldName = "InvoiceItemSellPrice";
      public const string ItemDiscountFieldName = "ItemDiscount";
      public const string ItemGSTAmountFieldName = "ItemGSTAmount";
      public const string ItemQuantityFieldName = "ItemQuantity";
      public const string InvoiceItemCodeFieldName = "InvoiceItemCode";
      public const string InvoiceItemDescriptionFieldName = "InvoiceItemDescription";
      public const string AppointmentFieldName = "Appointment";
      public const string GeneralLedgerFieldName = "GeneralLedger";
      public const string ItemGUIDFieldName = "ItemGUID";
      public const string InvoiceItemReferencedClientGUIDFieldName = "InvoiceItemReferencedClientGUID";
      public const string ItemOrderFieldName = "ItemOrder";
      public const string MedicareClaimHistoryFieldName = "MedicareClaimHistory";
      /// <summary>
      /// The NonPersistent totals have field-name constants as well, and these must match their
      /// getter names.
      /// </summary>
      public const string ItemTotalFieldName = "ItemTotal";
      public const string InvoiceItemSellPriceTotalFieldName = "InvoiceItemSellPriceTotal";
      public const string InvoiceItemDiscountTotalFieldName = "InvoiceItemDiscountTotal";
      public const string InvoiceItemGSTTotalFieldName = "InvoiceItemGSTTotal";
      public const string ItemNettPriceFieldName = "ItemNettPrice";
      public const string ItemSellPriceLessDiscountFieldName = "ItemSellPriceLessDiscount";
      public FieldsClass()
        : base()
      {
      }
      /// <summary>
      /// The path given here goes to the base class, and GetNestedName then uses it in every
      /// property below.
      /// </summary>
      public FieldsClass(string propertyName)
        : base(propertyName)
      {
      }
      public DevExpress.Data.Filtering.OperandProperty InvoiceItemGUID
      {
        get
        {
          return new DevExpress.Data.Filtering.OperandProperty(GetNestedName(InvoiceItemGUIDFieldName));
        }
      }
      public DevExpress.Data.Filtering.OperandProperty InvoiceItemMYOBRowID
      {
        get
        {
          return new DevExpress.Data.Filtering.OperandProperty(GetNestedName(InvoiceItemMYOBRowIDFieldName));
        }
      }
      public DevExpress.Data.Filtering.OperandProperty InvoiceItemSellPrice
      {
        get
        {
          return new DevExpress.Data.Filtering.OperandProperty(GetNestedName(InvoiceItemSellPriceFieldName));
        }
      }
      public DevExpress.Data.Filtering.OperandProperty ItemDiscount
      {
        get
        {
          return new DevExpress.Data.Filtering.OperandProperty(GetNestedName(ItemDiscountFieldName));
        }
      }
      public DevExpress.Data.Filtering.OperandProperty ItemGSTAmount
      {
        get
        {
          return new DevExpress.Data.Filtering.OperandProperty(GetNestedName(ItemGSTAmountFieldName));
        }
      }
      public DevExpress.Data.Filtering.OperandProperty ItemQuantity
      {
        get
        {
          return new DevExpress.Data.Filtering.OperandProperty(GetNestedName(ItemQuantityFieldName));
        }
      }
      public DevExpress.Data.Filtering.OperandProperty InvoiceItemCode
      {
        get
        {
          return new DevExpress.Data.Filtering.OperandProperty(GetNestedName(InvoiceItemCodeFieldName));
        }
      }
      public DevExpress.Data.Filtering.OperandProperty InvoiceItemDescription
      {
        get
        {
          return new DevExpress.Data.Filtering.OperandProperty(GetNestedName(InvoiceItemDescriptionFieldName));
        }
      }
      /// <summary>
      /// This returns Appointments.FieldsClass starting at the Appointment path, so a criterion can
      /// reach the appointment's own properties through this item.
      /// </summary>
      public Appointments.FieldsClass Appointment
      {
        get
        {
          return new Appointments.FieldsClass(GetNestedName(AppointmentFieldName));
        }
      }
      /// <summary>
      /// Like Appointment above, but this path starts at the GeneralLedger property name, not at
      /// its GLGUID column name.
      /// </summary>
      public GeneralLedger.FieldsClass GeneralLedger
      {
        get
        {
          return new GeneralLedger.FieldsClass(GetNestedName(GeneralLedgerFieldName));
        }
      }
      public DevExpress.Data.Filtering.OperandProperty ItemGUID
      {
        get
        {
          return new DevExpress.Data.Filtering.OperandProperty(GetNestedName(ItemGUIDFieldName));
        }
      }
      public DevExpress.Data.Filtering.OperandProperty InvoiceItemReferencedClientGUID
      {
        get
        {
          return new DevExpress.Data.Filtering.OperandProperty(GetNestedName(InvoiceItemReferencedClientGUIDFieldName));
        }
      }
      public DevExpress.Data.Filtering.OperandProperty ItemOrder
      {
        get
        {
          return new DevExpress.Data.Filtering.OperandProperty(GetNestedName(ItemOrderFieldName));
        }
      }
      /// <summary>
      /// The collection is exposed as a plain OperandProperty rather than a nested FieldsClass, so
      /// this helper offers no typed access to the claim rows' own fields.
      /// </summary>
      public DevExpress.Data.Filtering.OperandProperty MedicareClaimHistory
      {
        get
        {
          return new DevExpress.Data.Filtering.OperandProperty(GetNestedName(MedicareClaimHistoryFieldName));
        }
      }
      /// <summary>
      /// This operand and the ones after it name NonPersistent properties. XPO has no column for
      /// them, so they refer to the getters above rather than to stored data.
      /// </summary>
      public DevExpress.Data.Filtering.OperandProperty ItemTotal
      {
        get
        {
          return new DevExpress.Data.Filtering.OperandProperty(GetNestedName(ItemTotalFieldName));
        }
      }
      public DevExpress.Data.Filtering.OperandProperty InvoiceItemSellPriceTotal
      {
        get
        {
          return new DevExpress.Data.Filtering.OperandProperty(GetNestedName(InvoiceItemSellPriceTotalFieldName));
        }
      }
      public DevExpress.Data.Filtering.OperandProperty InvoiceItemDiscountTotal
      {
        get
        {
          return new DevExpress.Data.Filtering.OperandProperty(GetNestedName(InvoiceItemDiscountTotalFieldName));
        }
      }
      public DevExpress.Data.Filtering.OperandProperty InvoiceItemGSTTotal
      {
        get
        {
          return new DevExpress.Data.Filtering.OperandProperty(GetNestedName(InvoiceItemGSTTotalFieldName));
        }
      }
      public DevExpress.Data.Filtering.OperandProperty ItemNettPrice
      {
        get
        {
          return new DevExpress.Data.Filtering.OperandProperty(GetNestedName(ItemNettPriceFieldName));
        }
      }
      public DevExpress.Data.Filtering.OperandProperty ItemSellPriceLessDiscount
      {
        get
        {
          return new DevExpress.Data.Filtering.OperandProperty(GetNestedName(ItemSellPriceLessDiscountFieldName));
        }
      }
    }
  }
}
