// Stand-in for DevExpress.XtraEditors.BaseControl / BaseStyleControl and IStyleController: the common base of the editors.
using System;
using System.ComponentModel;
using System.Drawing;
using System.Windows.Forms;
using DevExpress.Utils;
using DevExpress.LookAndFeel;
using DevExpress.XtraEditors.Controls;

namespace DevExpress.XtraEditors
{
    public partial interface IStyleController
    {
        AppearanceObject Appearance { get; }
    }

    public partial class BaseControl : Control, ISupportInitialize
    {
        public BaseControl() { }
        public UserLookAndFeel LookAndFeel { get; } = new UserLookAndFeel();
        public virtual IStyleController StyleController { get; set; }
        public virtual ToolTipController ToolTipController { get; set; }
        SuperToolTip _superTip;
        string _toolTip;
        public SuperToolTip SuperTip { get { return _superTip; } set { _superTip = value; UpdateTip(); } }
        public string ToolTip { get { return _toolTip; } set { _toolTip = value; UpdateTip(); } }
        public string ToolTipTitle { get; set; }
        public ToolTipIconType ToolTipIconType { get; set; }
        public DefaultBoolean AllowHtmlTextInToolTip { get; set; }
        public DevExpress.Utils.Menu.IDXMenuManager MenuManager { get; set; }
        public bool AutoSizeInLayoutControl { get; set; }
        public virtual void BeginInit() { }
        public virtual void EndInit() { }

        void UpdateTip()
        {
            var c = ToolTipController ?? ToolTipController.DefaultController;
            // This stub shows a SuperTip only as its ToString text and never uses ToolTipTitle or
            // ToolTipIconType. The library shows the super tip's formatted content and the title.
            string text = !string.IsNullOrEmpty(_toolTip) ? _toolTip : _superTip?.ToString();
            c.SetToolTip(this, text);
            foreach (Control child in Controls) c.SetToolTip(child, text);
        }
    }

    public partial class BaseStyleControl : BaseControl
    {
        public AppearanceObject Appearance { get; } = new AppearanceObject();
        public BorderStyles BorderStyle { get; set; }
    }
}
