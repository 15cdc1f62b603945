// Stand-in for DevExpress.Utils.LayoutUpgradeEventArgs: raised when a restored layout has another version.
using System;

namespace DevExpress.Utils
{
    public partial class LayoutUpgradeEventArgs : EventArgs
    {
        public LayoutUpgradeEventArgs(string previousVersion) { PreviousVersion = previousVersion; }
        public string PreviousVersion { get; }
        public string NewVersion { get; set; }
    }
    public delegate void LayoutUpgradeEventHandler(object sender, LayoutUpgradeEventArgs e);

    public partial class LayoutAllowEventArgs : LayoutUpgradeEventArgs
    {
        public LayoutAllowEventArgs(string previousVersion) : base(previousVersion) { }
        public bool Allow { get; set; } = true;
    }
    public delegate void LayoutAllowEventHandler(object sender, LayoutAllowEventArgs e);
}
