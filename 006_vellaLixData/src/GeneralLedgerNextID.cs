/*
 * Maps a stored XPO record that holds an integer counter, GLNextID, for one pair of transaction
 * type ID and location ID. A static Fields helper turns property names into criteria operands. XPO
 * fills the Guid key itself. Every setter goes through SetPropertyValue, so XPO sees each change.
 * A composite index over the type and location columns serves lookups of the counter row for a
 * given pair.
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
  /// The semicolon joins the two columns into one composite index, not two separate indexes. The
  /// attribute declares no uniqueness.
  /// </summary>
  [Indices("GLNextIDTransactionTypeID;GLNextIDLocationID")]
  public class GeneralLedgerNextID : MPBaseObject
  {
    Guid fPKGLNextID;
    /// <summary>
    /// Key(true) lets XPO generate this Guid when the object is first saved. That is why no
    /// AfterConstruction code assigns it here, unlike the payment and invoice item classes.
    /// </summary>
    [Key(true)]
    public Guid PKGLNextID
    {
      get { return fPKGLNextID; }
      set { SetPropertyValue("PKGLNextID", ref fPKGLNextID, value); }
    }
    int fGLNextIDTransactionTypeID;
    public int GLNextIDTransactionTypeID
    {
      get { return fGLNextIDTransactionTypeID; }
      set { SetPropertyValue("GLNextIDTransactionTypeID", ref fGLNextIDTransactionTypeID, value); }
    }
    int fGLNextIDLocationID;
    public int GLNextIDLocationID
    {
      get { return fGLNextIDLocationID; }
      set { SetPropertyValue("GLNextIDLocationID", ref fGLNextIDLocationID, value); }
    }
    int fGLNextID;
    /// <summary>
    /// This is the counter value itself. Nothing in this class reads or increments it, so any code
    /// that hands out numbers must load it, change it and save it.
    /// </summary>
    public int GLNextID
    {
      get { return fGLNextID; }
      set { SetPropertyValue("GLNextID", ref fGLNextID, value); }
    }
    public GeneralLedgerNextID(Session session)
        : base(session)
    {
    }
    /// <summary>
    /// This constructor binds the object to Session.DefaultSession rather than a session the caller
    /// picks.
    /// </summary>
    public GeneralLedgerNextID()
        : base(Session.DefaultSession)
    {
    }
    public override void AfterConstruction()
    {
      base.AfterConstruction();
    }
    private static FieldsClass _Fields;
    /// <summary>
    /// The instance is created on first read and reused after that. The new modifier hides the base
    /// class's Fields, so GeneralLedgerNextID.Fields returns this subclass's members.
    /// </summary>
    public static new FieldsClass Fields
    {
      get
      {
        if (ReferenceEquals(_Fields, null))
          _Fields = new FieldsClass();
        return _Fields;
      }
    }
    /// <summary>
    /// Each property passes its field-name constant through GetNestedName and wraps the result in
    /// an OperandProperty. The constants must therefore stay equal to the property names XPO maps.
    /// </summary>
    public new class FieldsClass : MPBaseObject.FieldsClass
    {
      public const string PKGLNextIDFieldName = "PKGLNextID";
      public const string GLNextIDTransactionTypeIDFieldName = "GLNextIDTransactionTypeID";
      public const string GLNextIDLocationIDFieldName = "GLNextIDLocationID";
      public const string GLNextIDFieldName = "GLNextID";
      public FieldsClass()
        : base()
      {
      }
      public FieldsClass(string propertyName)
        : base(propertyName)
      {
      }
      public DevExpress.Data.Filtering.OperandProperty PKGLNextID
      {
        get
        {
          return new DevExpress.Data.Filtering.OperandProperty(GetNestedName(PKGLNextIDFieldName));
        }
      }
      public DevExpress.Data.Filtering.OperandProperty GLNextIDTransactionTypeID
      {
        get
        {
          return new DevExpress.Data.Filtering.OperandProperty(GetNestedName(GLNextIDTransactionTypeIDFieldName));
        }
      }
      public DevExpress.Data.Filtering.OperandProperty GLNextIDLocationID
      {
        get
        {
          return new DevExpress.Data.Filtering.OperandProperty(GetNestedName(GLNextIDLocationIDFieldName));
        }
      }
      public DevExpress.Data.Filtering.OperandProperty GLNextID
      {
        get
        {
          return new DevExpress.Data.Filtering.OperandProperty(GetNestedName(GLNextIDFieldName));
        }
      }
    }
  }
}
