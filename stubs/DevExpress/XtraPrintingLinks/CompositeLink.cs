// Stand-in for DevExpress.XtraPrintingLinks.CompositeLink (DevExpress Printing Library): prints its links one after another in one document.
using System.Collections.Generic;
using System.ComponentModel;
using DevExpress.XtraPrinting;

namespace DevExpress.XtraPrintingLinks
{
    public partial class CompositeLink : LinkBase
    {
        public CompositeLink() { }
        public CompositeLink(PrintingSystemBase ps) : base(ps) { }
        public CompositeLink(IContainer container) { if (container != null) container.Add(this); }

        public List<LinkBase> Links { get; } = new List<LinkBase>();

        internal override void BeforeCreateAreas(PrintingSystemBase ps)
        {
            foreach (var l in Links) l.BeforeCreateAreas(ps);
        }

        internal override void AddAreas(DocumentLayout layout)
        {
            base.AddAreas(layout);
            foreach (var l in Links) l.AddAreas(layout);
        }
    }
}
