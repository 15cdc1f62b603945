/*
 * Maps a stored XPO record that links an amount paid, its GST part and an integer MYOB row ID to
 * two GeneralLedger entries, GLGUID and GLPaymentForGLGUID, through two separate associations. The
 * key is a Guid set in AfterConstruction rather than generated by XPO. Setters go through
 * SetPropertyValue so changes are tracked. The static Fields helper returns
 * GeneralLedger.FieldsClass for both references, so criteria can reach into either linked ledger
 * entry.
 */
using DevExpress.Xpo;
using System;
using DevExpress.Xpo.DB;
using DevExpress.Xpo.Metadata.Helpers;
using vellaLix.BusinessServices;
using vellaLix.BusinessObjects;

namespace vellaLix.Data
{
  /// <summary>
  /// This declares two indexes, separated by the comma. The first covers GLPaymentForGLGUID alone.
  /// The second, with its columns joined by the semicolon, covers GLGUID followed by
  /// GLPaymentForGLGUID.
  /// </summary>
  [Indices("GLPaymentForGLGUID", "GLGUID;GLPaymentForGLGUID")]
  public class GeneralLedgerPayment : MPBaseObject
  {
    Guid fGeneralLedgerPaymentGUID;
    /// <summary>
    /// Key(false) means XPO will not generate this value, so AfterConstruction must assign it
    /// before the object is saved.
    /// </summary>
    [Key(false)]
    public Guid GeneralLedgerPaymentGUID
    {
      get { return fGeneralLedgerPaymentGUID; }
      set { SetPropertyValue("GeneralLedgerPaymentGUID", ref fGeneralLedgerPaymentGUID, value); }
    }
    GeneralLedger fGLGUID;
    /// <summary>
    /// The association name pairs this reference with the association end of the same name, which
    /// keeps the two GeneralLedger references apart. NoForeignKey stops XPO from creating a
    /// database foreign-key constraint for the column.
    /// </summary>
    [Association("GeneralLedgerInvoices-GeneralLedgerPayment"), NoForeignKey()]
    public GeneralLedger GLGUID
    {
      get { return fGLGUID; }
      set { SetPropertyValue("GLGUID", ref fGLGUID, value); }
    }
    decimal fAmountPaid;
    public decimal AmountPaid
    {
      get { return fAmountPaid; }
      set { SetPropertyValue("AmountPaid", ref fAmountPaid, value); }
    }
    GeneralLedger fGLPaymentForGLGUID;
    /// <summary>
    /// This is the second, separately named association to GeneralLedger. Both references may point
    /// to different ledger entries, or to the same one.
    /// </summary>
    [Association("GeneralLedgerPayments-GeneralLedgerPayment"), NoForeignKey()]
    public GeneralLedger GLPaymentForGLGUID
    {
      get { return fGLPaymentForGLGUID; }
      set { SetPropertyValue("GLPaymentForGLGUID", ref fGLPaymentForGLGUID, value); }
    }
    decimal fGeneralLedgerPaymentGST;
    public decimal GeneralLedgerPaymentGST
    {
      get { return fGeneralLedgerPaymentGST; }
      set { SetPropertyValue("GeneralLedgerPaymentGST", ref fGeneralLedgerPaymentGST, value); }
    }
    int fGeneralLedgerPaymentMYOBRowID;
    public int GeneralLedgerPaymentMYOBRowID
    {
      get { return fGeneralLedgerPaymentMYOBRowID; }
      set { SetPropertyValue("GeneralLedgerPaymentMYOBRowID", ref fGeneralLedgerPaymentMYOBRowID, value); }
    }
    public GeneralLedgerPayment(Session session)
        : base(session)
    {
    }
    public GeneralLedgerPayment()
        : base(Session.DefaultSession)
    {
    }
    public override void AfterConstruction()
    {
      base.AfterConstruction();

      // XPO runs AfterConstruction for newly created objects, not for objects loaded from the
      // database, so a stored key is never replaced. A payment made with either constructor gets a
      // fresh Guid here.
      GeneralLedgerPaymentGUID = System.Guid.NewGuid();
    }
    private static FieldsClass _Fields;
    public static new FieldsClass Fields
    {
      get
      {
        if (ReferenceEquals(_Fields, null))
          _Fields = new FieldsClass();
        return _Fields;
      }
    }
    public new class FieldsClass : MPBaseObject.FieldsClass
    {
      public const string GeneralLedgerPaymentGUIDFieldName = "GeneralLedgerPaymentGUID";
      public const string GLGUIDFieldName = "GLGUID";
      public const string AmountPaidFieldName = "AmountPaid";
      public const string GLPaymentForGLGUIDFieldName = "GLPaymentForGLGUID";
      public const string GeneralLedgerPaymentGSTFieldName = "GeneralLedgerPaymentGST";
      public const string GeneralLedgerPaymentMYOBRowIDFieldName = "GeneralLedgerPaymentMYOBRowID";
      public FieldsClass()
        : base()
      {
      }
      public FieldsClass(string propertyName)
        : base(propertyName)
      {
      }
      public DevExpress.Data.Filtering.OperandProperty GeneralLedgerPaymentGUID
      {
        get
        {
          return new DevExpress.Data.Filtering.OperandProperty(GetNestedName(GeneralLedgerPaymentGUIDFieldName));
        }
      }
      /// <summary>
      /// This returns a nested FieldsClass built from GetNestedName of "GLGUID". Its own operands
      /// then name paths under this reference, such as a GeneralLedger property reached through
      /// GLGUID.
      /// </summary>
      public GeneralLedger.FieldsClass GLGUID
      {
        get
        {
          return new GeneralLedger.FieldsClass(GetNestedName(GLGUIDFieldName));
        }
      }
      public DevExpress.Data.Filtering.OperandProperty AmountPaid
      {
        get
        {
          return new DevExpress.Data.Filtering.OperandProperty(GetNestedName(AmountPaidFieldName));
        }
      }
      /// <summary>
      /// This works the same as GLGUID above, but its path starts at the GLPaymentForGLGUID
      /// reference, so conditions can target the other linked ledger entry.
      /// </summary>
      public GeneralLedger.FieldsClass GLPaymentForGLGUID
      {
        get
        {
          return new GeneralLedger.FieldsClass(GetNestedName(GLPaymentForGLGUIDFieldName));
        }
      }
      public DevExpress.Data.Filtering.OperandProperty GeneralLedgerPaymentGST
      {
        get
        {
          return new DevExpress.Data.Filtering.OperandProperty(GetNestedName(GeneralLedgerPaymentGSTFieldName));
        }
      }
      public DevExpress.Data.Filtering.OperandProperty GeneralLedgerPaymentMYOBRowID
      {
        get
        {
          return new DevExpress.Data.Filtering.OperandProperty(GetNestedName(GeneralLedgerPaymentMYOBRowIDFieldName));
        }
      }
    }
  }
}
