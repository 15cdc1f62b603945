// Stand-in for DevExpress.DataAccess.ObjectBinding.ObjectDataSource (part): report designers begin and end its
// initialization around InitializeComponent.
using System.ComponentModel;

namespace DevExpress.DataAccess.ObjectBinding
{
    public partial class ObjectDataSource : ISupportInitialize
    {
        public void BeginInit() { }
        public void EndInit() { }
    }
}
