// Stand-in for DevExpress.XtraPrinting.PrintingSystemBase (part): form designers begin and end a printing system's
// initialization around InitializeComponent.
using System.ComponentModel;

namespace DevExpress.XtraPrinting
{
    public partial class PrintingSystemBase : ISupportInitialize
    {
        public void BeginInit() { }
        public void EndInit() { }
    }
}
