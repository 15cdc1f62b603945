using System;
using Microsoft.VisualBasic;
using System.Windows.Forms;
using System.Runtime.CompilerServices;

namespace vellaLix.UI
{
    [global::Microsoft.VisualBasic.CompilerServices.DesignerGenerated()]
    public partial class MainForm : DevExpress.XtraBars.Ribbon.RibbonForm, MPPresenter.IMain, MPSync.ISyncView, MPGCal.IGCal, TelriRa.ITyro
    {
        internal virtual DevExpress.XtraEditors.Repository.RepositoryItemHyperLinkEdit CheckForUpdatesHyperlink
        {
            get
            {
                return _CheckForUpdatesHyperlink;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                DevExpress.XtraEditors.Controls.OpenLinkEventHandler value_OpenLink = CheckForUpdatesHyperlink_OpenLink;
                var withEventsField__CheckForUpdatesHyperlink = _CheckForUpdatesHyperlink;
                if (withEventsField__CheckForUpdatesHyperlink != null)
                {
                    withEventsField__CheckForUpdatesHyperlink.OpenLink -= value_OpenLink;
                }

                _CheckForUpdatesHyperlink = value;
                withEventsField__CheckForUpdatesHyperlink = _CheckForUpdatesHyperlink;
                if (withEventsField__CheckForUpdatesHyperlink != null)
                {
                    withEventsField__CheckForUpdatesHyperlink.OpenLink += value_OpenLink;
                }
            }
        }

        internal virtual DevExpress.XtraScheduler.DateNavigator DateNavigator1
        {
            get
            {
                return _DateNavigator1;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler value_EditValueChanged = DateNavigator1_EditValueChanged;
                MouseEventHandler value_MouseDown = DateNavigator1_MouseDown;
                MouseEventHandler value_MouseUp = DateNavigator1_MouseUp;
                var withEventsField__DateNavigator1 = _DateNavigator1;
                if (withEventsField__DateNavigator1 != null)
                {
                    withEventsField__DateNavigator1.EditValueChanged -= value_EditValueChanged;
                    withEventsField__DateNavigator1.MouseDown -= value_MouseDown;
                    withEventsField__DateNavigator1.MouseUp -= value_MouseUp;
                }

                _DateNavigator1 = value;
                withEventsField__DateNavigator1 = _DateNavigator1;
                if (withEventsField__DateNavigator1 != null)
                {
                    withEventsField__DateNavigator1.EditValueChanged += value_EditValueChanged;
                    withEventsField__DateNavigator1.MouseDown += value_MouseDown;
                    withEventsField__DateNavigator1.MouseUp += value_MouseUp;
                }
            }
        }

        internal virtual DevExpress.XtraBars.BarEditItem statBarNetworkMode
        {
            get
            {
                return _statBarNetworkMode;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _statBarNetworkMode = value;
            }
        }

        internal virtual DevExpress.XtraEditors.Repository.RepositoryItemTextEdit txtNetworkMode
        {
            get
            {
                return _txtNetworkMode;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _txtNetworkMode = value;
            }
        }

        internal virtual DevExpress.XtraBars.BarEditItem statBarLastUpdate1
        {
            get
            {
                return _statBarLastUpdate1;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _statBarLastUpdate1 = value;
            }
        }

        internal virtual DevExpress.XtraEditors.Repository.RepositoryItemTextEdit txtLastUpdate
        {
            get
            {
                return _txtLastUpdate;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler value_DoubleClick = txtLastUpdate_DoubleClick;
                var withEventsField__txtLastUpdate = _txtLastUpdate;
                if (withEventsField__txtLastUpdate != null)
                {
                    withEventsField__txtLastUpdate.DoubleClick -= value_DoubleClick;
                }

                _txtLastUpdate = value;
                withEventsField__txtLastUpdate = _txtLastUpdate;
                if (withEventsField__txtLastUpdate != null)
                {
                    withEventsField__txtLastUpdate.DoubleClick += value_DoubleClick;
                }
            }
        }

        internal virtual DevExpress.XtraTab.XtraTabControl tbpClientNav
        {
            get
            {
                return _tbpClientNav;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _tbpClientNav = value;
            }
        }

        internal virtual DevExpress.XtraTab.XtraTabPage tbpClientMRU
        {
            get
            {
                return _tbpClientMRU;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _tbpClientMRU = value;
            }
        }

        internal virtual DevExpress.XtraTab.XtraTabPage tbpPrevAppt
        {
            get
            {
                return _tbpPrevAppt;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _tbpPrevAppt = value;
            }
        }

        internal virtual DevExpress.XtraGrid.GridControl grdClientAppt
        {
            get
            {
                return _grdClientAppt;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _grdClientAppt = value;
            }
        }

        internal virtual DevExpress.XtraGrid.Views.Grid.GridView gvClientAppts
        {
            get
            {
                return _gvClientAppts;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler value_DoubleClick = gvClientAppts_DoubleClick;
                var withEventsField__gvClientAppts = _gvClientAppts;
                if (withEventsField__gvClientAppts != null)
                {
                    withEventsField__gvClientAppts.DoubleClick -= value_DoubleClick;
                }

                _gvClientAppts = value;
                withEventsField__gvClientAppts = _gvClientAppts;
                if (withEventsField__gvClientAppts != null)
                {
                    withEventsField__gvClientAppts.DoubleClick += value_DoubleClick;
                }
            }
        }

        internal virtual DevExpress.XtraGrid.Columns.GridColumn colAppointmentGUID
        {
            get
            {
                return _colAppointmentGUID;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _colAppointmentGUID = value;
            }
        }

        internal virtual DevExpress.XtraGrid.Columns.GridColumn colApptDate
        {
            get
            {
                return _colApptDate;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _colApptDate = value;
            }
        }

        internal virtual DevExpress.XtraGrid.Columns.GridColumn colConsultType
        {
            get
            {
                return _colConsultType;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _colConsultType = value;
            }
        }

        internal virtual DevExpress.XtraGrid.Columns.GridColumn colClientGUID
        {
            get
            {
                return _colClientGUID;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _colClientGUID = value;
            }
        }

        internal virtual DevExpress.XtraNavBar.NavBarGroup navgrpDataMaintenance
        {
            get
            {
                return _navgrpDataMaintenance;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _navgrpDataMaintenance = value;
            }
        }

        internal virtual DevExpress.XtraBars.BarEditItem baredtitmGettingStarted
        {
            get
            {
                return _baredtitmGettingStarted;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _baredtitmGettingStarted = value;
            }
        }

        internal virtual DevExpress.XtraEditors.Repository.RepositoryItemHyperLinkEdit GettingStartedHyperLinkEdit
        {
            get
            {
                return _GettingStartedHyperLinkEdit;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                DevExpress.XtraEditors.Controls.OpenLinkEventHandler value_OpenLink = GettingStartedHyperLinkEdit_OpenLink;
                var withEventsField__GettingStartedHyperLinkEdit = _GettingStartedHyperLinkEdit;
                if (withEventsField__GettingStartedHyperLinkEdit != null)
                {
                    withEventsField__GettingStartedHyperLinkEdit.OpenLink -= value_OpenLink;
                }

                _GettingStartedHyperLinkEdit = value;
                withEventsField__GettingStartedHyperLinkEdit = _GettingStartedHyperLinkEdit;
                if (withEventsField__GettingStartedHyperLinkEdit != null)
                {
                    withEventsField__GettingStartedHyperLinkEdit.OpenLink += value_OpenLink;
                }
            }
        }

        internal virtual DevExpress.XtraBars.BarButtonItem barbtnitemClientImport
        {
            get
            {
                return _barbtnitemClientImport;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                DevExpress.XtraBars.ItemClickEventHandler value_ItemClick = barbtnitemClientImport_ItemClick;
                var withEventsField__barbtnitemClientImport = _barbtnitemClientImport;
                if (withEventsField__barbtnitemClientImport != null)
                {
                    withEventsField__barbtnitemClientImport.ItemClick -= value_ItemClick;
                }

                _barbtnitemClientImport = value;
                withEventsField__barbtnitemClientImport = _barbtnitemClientImport;
                if (withEventsField__barbtnitemClientImport != null)
                {
                    withEventsField__barbtnitemClientImport.ItemClick += value_ItemClick;
                }
            }
        }

        internal virtual DevExpress.XtraBars.BarButtonItem barbtnitmGettingStarted
        {
            get
            {
                return _barbtnitmGettingStarted;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                DevExpress.XtraBars.ItemClickEventHandler value_ItemClick = barbtnitmGettingStarted_ItemClick;
                var withEventsField__barbtnitmGettingStarted = _barbtnitmGettingStarted;
                if (withEventsField__barbtnitmGettingStarted != null)
                {
                    withEventsField__barbtnitmGettingStarted.ItemClick -= value_ItemClick;
                }

                _barbtnitmGettingStarted = value;
                withEventsField__barbtnitmGettingStarted = _barbtnitmGettingStarted;
                if (withEventsField__barbtnitmGettingStarted != null)
                {
                    withEventsField__barbtnitmGettingStarted.ItemClick += value_ItemClick;
                }
            }
        }

        internal virtual DevExpress.XtraNavBar.NavBarGroup navgrpReminders
        {
            get
            {
                return _navgrpReminders;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _navgrpReminders = value;
            }
        }

        internal virtual DevExpress.XtraNavBar.NavBarGroupControlContainer NavBarGroupControlContainer3
        {
            get
            {
                return _NavBarGroupControlContainer3;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _NavBarGroupControlContainer3 = value;
            }
        }

        internal virtual DevExpress.XtraRichEdit.RichEditControl RichEditControl1
        {
            get
            {
                return _RichEditControl1;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _RichEditControl1 = value;
            }
        }

        internal virtual DevExpress.XtraBars.Ribbon.RibbonPageCategory SystemRibbonPageCategory
        {
            get
            {
                return _SystemRibbonPageCategory;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _SystemRibbonPageCategory = value;
            }
        }

        internal virtual DevExpress.XtraBars.BarButtonItem barbtnitmPermissions
        {
            get
            {
                return _barbtnitmPermissions;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                DevExpress.XtraBars.ItemClickEventHandler value_ItemClick = barbtnitmPermissions_ItemClick;
                var withEventsField__barbtnitmPermissions = _barbtnitmPermissions;
                if (withEventsField__barbtnitmPermissions != null)
                {
                    withEventsField__barbtnitmPermissions.ItemClick -= value_ItemClick;
                }

                _barbtnitmPermissions = value;
                withEventsField__barbtnitmPermissions = _barbtnitmPermissions;
                if (withEventsField__barbtnitmPermissions != null)
                {
                    withEventsField__barbtnitmPermissions.ItemClick += value_ItemClick;
                }
            }
        }

        internal virtual DevExpress.XtraBars.Ribbon.RibbonPageGroup pgegrpPermissions
        {
            get
            {
                return _pgegrpPermissions;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _pgegrpPermissions = value;
            }
        }

        internal virtual DevExpress.XtraEditors.SplitterControl SplitterControl1
        {
            get
            {
                return _SplitterControl1;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _SplitterControl1 = value;
            }
        }

        internal virtual DevExpress.XtraNavBar.NavBarGroup navgrpReports
        {
            get
            {
                return _navgrpReports;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _navgrpReports = value;
            }
        }

        internal virtual DevExpress.XtraNavBar.NavBarGroupControlContainer navbargrpReportsControlContainer
        {
            get
            {
                return _navbargrpReportsControlContainer;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _navbargrpReportsControlContainer = value;
            }
        }

        internal virtual DevExpress.XtraTreeList.TreeList treelistReports
        {
            get
            {
                return _treelistReports;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                MouseEventHandler value_MouseDown = treelistReports_MouseDown;
                var withEventsField__treelistReports = _treelistReports;
                if (withEventsField__treelistReports != null)
                {
                    withEventsField__treelistReports.MouseDown -= value_MouseDown;
                }

                _treelistReports = value;
                withEventsField__treelistReports = _treelistReports;
                if (withEventsField__treelistReports != null)
                {
                    withEventsField__treelistReports.MouseDown += value_MouseDown;
                }
            }
        }

        internal virtual DevExpress.XtraTreeList.Columns.TreeListColumn treelistcolReports
        {
            get
            {
                return _treelistcolReports;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _treelistcolReports = value;
            }
        }

        internal virtual DevExpress.XtraTreeList.Columns.TreeListColumn treelistcolReportInfo
        {
            get
            {
                return _treelistcolReportInfo;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _treelistcolReportInfo = value;
            }
        }

        internal virtual DevExpress.Utils.SharedImageCollection sharedImageColl16
        {
            get
            {
                return _sharedImageColl16;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _sharedImageColl16 = value;
            }
        }

        internal virtual DevExpress.XtraBars.SkinRibbonGalleryBarItem SkinRibbonGalleryBarItem1
        {
            get
            {
                return _SkinRibbonGalleryBarItem1;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _SkinRibbonGalleryBarItem1 = value;
            }
        }

        internal virtual DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit ddLocationsAll
        {
            get
            {
                return _ddLocationsAll;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _ddLocationsAll = value;
            }
        }

        internal virtual DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit ddLocationsActive
        {
            get
            {
                return _ddLocationsActive;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _ddLocationsActive = value;
            }
        }

        internal virtual DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit ddUsersAll
        {
            get
            {
                return _ddUsersAll;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _ddUsersAll = value;
            }
        }

        internal virtual DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit ddUsersActive
        {
            get
            {
                return _ddUsersActive;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _ddUsersActive = value;
            }
        }

        public virtual DevExpress.XtraEditors.Repository.PersistentRepository mpPersistentRepository
        {
            get
            {
                return _mpPersistentRepository;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _mpPersistentRepository = value;
            }
        }

        internal virtual DevExpress.XtraNavBar.NavBarGroupControlContainer NavBarGroupControlContainer4
        {
            get
            {
                return _NavBarGroupControlContainer4;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _NavBarGroupControlContainer4 = value;
            }
        }

        internal virtual DevExpress.XtraTreeList.TreeList treelistDataMaintenance
        {
            get
            {
                return _treelistDataMaintenance;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                MouseEventHandler value_MouseDown = treelistDataMaintenance_MouseDown;
                DevExpress.XtraTreeList.GetSelectImageEventHandler value_GetSelectImage = treelistDataMaintenance_GetSelectImage;
                var withEventsField__treelistDataMaintenance = _treelistDataMaintenance;
                if (withEventsField__treelistDataMaintenance != null)
                {
                    withEventsField__treelistDataMaintenance.MouseDown -= value_MouseDown;
                    withEventsField__treelistDataMaintenance.GetSelectImage -= value_GetSelectImage;
                }

                _treelistDataMaintenance = value;
                withEventsField__treelistDataMaintenance = _treelistDataMaintenance;
                if (withEventsField__treelistDataMaintenance != null)
                {
                    withEventsField__treelistDataMaintenance.MouseDown += value_MouseDown;
                    withEventsField__treelistDataMaintenance.GetSelectImage += value_GetSelectImage;
                }
            }
        }

        internal virtual DevExpress.XtraTreeList.Columns.TreeListColumn treelistcolMaintenance
        {
            get
            {
                return _treelistcolMaintenance;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _treelistcolMaintenance = value;
            }
        }

        internal virtual DevExpress.XtraTreeList.Columns.TreeListColumn treelistcolMaintenanceItemID
        {
            get
            {
                return _treelistcolMaintenanceItemID;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _treelistcolMaintenanceItemID = value;
            }
        }

        internal virtual DevExpress.XtraTreeList.Columns.TreeListColumn treelistcolImageIndex
        {
            get
            {
                return _treelistcolImageIndex;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _treelistcolImageIndex = value;
            }
        }

        internal virtual DevExpress.XtraTreeList.Columns.TreeListColumn treelistcolMaintenanceItem
        {
            get
            {
                return _treelistcolMaintenanceItem;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _treelistcolMaintenanceItem = value;
            }
        }

        internal virtual DevExpress.XtraNavBar.NavBarGroupControlContainer NavBarGroupControlContainer5
        {
            get
            {
                return _NavBarGroupControlContainer5;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _NavBarGroupControlContainer5 = value;
            }
        }

        internal virtual DevExpress.XtraTreeList.TreeList treelistLetters
        {
            get
            {
                return _treelistLetters;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                MouseEventHandler value_MouseDown = treelistLetters_MouseDown;
                DevExpress.XtraTreeList.GetSelectImageEventHandler value_GetSelectImage = treelistLetters_GetSelectImage;
                var withEventsField__treelistLetters = _treelistLetters;
                if (withEventsField__treelistLetters != null)
                {
                    withEventsField__treelistLetters.MouseDown -= value_MouseDown;
                    withEventsField__treelistLetters.GetSelectImage -= value_GetSelectImage;
                }

                _treelistLetters = value;
                withEventsField__treelistLetters = _treelistLetters;
                if (withEventsField__treelistLetters != null)
                {
                    withEventsField__treelistLetters.MouseDown += value_MouseDown;
                    withEventsField__treelistLetters.GetSelectImage += value_GetSelectImage;
                }
            }
        }

        internal virtual DevExpress.XtraTreeList.Columns.TreeListColumn treelistcolLetters
        {
            get
            {
                return _treelistcolLetters;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _treelistcolLetters = value;
            }
        }

        internal virtual DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit ddConsulationPermissions
        {
            get
            {
                return _ddConsulationPermissions;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _ddConsulationPermissions = value;
            }
        }

        internal virtual DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit ddHistoryPermissions
        {
            get
            {
                return _ddHistoryPermissions;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _ddHistoryPermissions = value;
            }
        }

        internal virtual DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit ddDocumentPermissions
        {
            get
            {
                return _ddDocumentPermissions;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _ddDocumentPermissions = value;
            }
        }

        internal virtual DevExpress.XtraBars.BarButtonItem barBtnItmAuditLog
        {
            get
            {
                return _barBtnItmAuditLog;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                DevExpress.XtraBars.ItemClickEventHandler value_ItemClick = barBtnItmAuditLog_ItemClick;
                var withEventsField__barBtnItmAuditLog = _barBtnItmAuditLog;
                if (withEventsField__barBtnItmAuditLog != null)
                {
                    withEventsField__barBtnItmAuditLog.ItemClick -= value_ItemClick;
                }

                _barBtnItmAuditLog = value;
                withEventsField__barBtnItmAuditLog = _barBtnItmAuditLog;
                if (withEventsField__barBtnItmAuditLog != null)
                {
                    withEventsField__barBtnItmAuditLog.ItemClick += value_ItemClick;
                }
            }
        }
    }
}
