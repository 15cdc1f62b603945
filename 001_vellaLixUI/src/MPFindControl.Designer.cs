using DevExpress.DataAccess;
using DevExpress.Utils;
using DevExpress.XtraBars.Navigation;
using DevExpress.XtraEditors;
using DevExpress.XtraEditors.Controls;
using DevExpress.XtraEditors.DXErrorProvider;
using DevExpress.XtraEditors.ViewInfo;
using DevExpress.XtraGrid;
using DevExpress.XtraGrid.Columns;
using DevExpress.XtraGrid.Views.Grid;
using DevExpress.XtraLayout;
using DevExpress.XtraRichEdit;
using DevExpress.XtraScheduler;
using DevExpress.XtraTreeList;
using DevExpress.XtraTreeList.Columns;
using Microsoft.VisualBasic;
using System;
using System.Diagnostics;

namespace vellaLix.UI
{
    public partial class MPFindControl : DevExpress.XtraGrid.Controls.FindControl
    {
        private DevExpress.XtraLayout.LayoutControlItem _LayoutControlItem1;

        internal virtual DevExpress.XtraLayout.LayoutControlItem LayoutControlItem1
        {
            [System.Diagnostics.DebuggerNonUserCode()]
            get
            {
                return _LayoutControlItem1;
            }
            [System.Diagnostics.DebuggerNonUserCode()]
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _LayoutControlItem1 = value;
            }
        }

        private DevExpress.XtraEditors.SimpleButton _btnAddReferrer;

        internal virtual DevExpress.XtraEditors.SimpleButton btnAddReferrer
        {
            [System.Diagnostics.DebuggerNonUserCode()]
            get
            {
                return _btnAddReferrer;
            }
            [System.Diagnostics.DebuggerNonUserCode()]
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                System.EventHandler objEventHandler = new System.EventHandler(btnAddReferrer_Click);
                DevExpress.XtraEditors.SimpleButton tmp = _btnAddReferrer;
                if (tmp != null)
                {
                    tmp.Click -= objEventHandler;
                }

                _btnAddReferrer = value;
                tmp = _btnAddReferrer;
                if (tmp != null)
                {
                    tmp.Click += objEventHandler;
                }
            }
        }
    }
}
