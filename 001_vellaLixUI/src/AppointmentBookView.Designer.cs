using System;
using System.Windows.Forms;

using DevExpress.XtraScheduler;
using DevExpress.XtraScheduler.Drawing;
using DevExpress.XtraScheduler.Localization;
using DevExpress.Utils.Menu;
using vellaLix.MPPresenter;

namespace vellaLix.UI
{
    public partial class AppointmentBookView : DevExpress.XtraBars.Ribbon.RibbonForm, IAppointmentBook, IAppointmentsReminders, IPractitionerSchedule
    {
        //Form overrides dispose to clean up the component list.
        [System.Diagnostics.DebuggerNonUserCode()]
        protected override void Dispose(bool disposing)
        {
            if (disposing)
            {
                if (components != null)
                {
                    components.Dispose();
                }

                if (RibbonControl2 != null)
                {
                    RibbonControl2.Dispose();
                    RibbonControl2 = null;
                }

                if (DockManager1 != null)
                {
                    DockManager1.Dispose();
                    DockManager1 = null;
                }
            }
            base.Dispose(disposing);

            MainForm.ApptBook = null;
        }

        internal virtual DevExpress.Utils.Menu.DXMenuCheckItem mnuItmClientHasArrived
        {
            get { return _mnuItmClientHasArrived; }

            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                EventHandler ClientHasArrivedEventHandler = ClientHasArrived_Click;
                if (_mnuItmClientHasArrived != null)
                {
                    _mnuItmClientHasArrived.Click -= ClientHasArrivedEventHandler;
                }

                _mnuItmClientHasArrived = value;
                if (_mnuItmClientHasArrived != null)
                {
                    _mnuItmClientHasArrived.Click += ClientHasArrivedEventHandler;
                }
            }
        }

        internal virtual DevExpress.Utils.Menu.DXMenuItem mnuItmGotoClientDetails
        {
            get { return _mnuItmGotoClientDetails; }

            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                EventHandler GotoClientDetailsEventHandler = GotoClientDetails_Click;
                if (_mnuItmGotoClientDetails != null)
                {
                    _mnuItmGotoClientDetails.Click -= GotoClientDetailsEventHandler;
                }

                _mnuItmGotoClientDetails = value;
                if (_mnuItmGotoClientDetails != null)
                {
                    _mnuItmGotoClientDetails.Click += GotoClientDetailsEventHandler;
                }
            }
        }

        internal virtual DevExpress.Utils.Menu.DXMenuItem mnuItmShowAllClientAppointments
        {
            get { return _mnuItmShowAllClientAppointments; }

            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                EventHandler ShowAllClientAppointmentsEventHandler = ShowAllClientAppointments_Click;
                if (_mnuItmShowAllClientAppointments != null)
                {
                    _mnuItmShowAllClientAppointments.Click -= ShowAllClientAppointmentsEventHandler;
                }

                _mnuItmShowAllClientAppointments = value;
                if (_mnuItmShowAllClientAppointments != null)
                {
                    _mnuItmShowAllClientAppointments.Click += ShowAllClientAppointmentsEventHandler;
                }
            }
        }

        internal virtual DevExpress.Utils.Menu.DXMenuItem mnuItmDailyApptList
        {
            get { return _mnuItmDailyApptList; }

            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                EventHandler mnuItmDailyApptList_EventHandler = mnuItmDailyApptList_Click;
                if (_mnuItmDailyApptList != null)
                {
                    _mnuItmDailyApptList.Click -= mnuItmDailyApptList_EventHandler;
                }

                _mnuItmDailyApptList = value;
                if (_mnuItmDailyApptList != null)
                {
                    _mnuItmDailyApptList.Click += mnuItmDailyApptList_EventHandler;
                }
            }
        }

        internal virtual DevExpress.Utils.Menu.DXMenuItem mnuItmEmailDailyApptList
        {
            get { return _mnuItmEmailDailyApptList; }

            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                EventHandler mnuItmEmailDailyApptList_EventHandler = mnuItmEmailDailyApptList_Click;
                if (_mnuItmEmailDailyApptList != null)
                {
                    _mnuItmEmailDailyApptList.Click -= mnuItmEmailDailyApptList_EventHandler;
                }

                _mnuItmEmailDailyApptList = value;
                if (_mnuItmEmailDailyApptList != null)
                {
                    _mnuItmEmailDailyApptList.Click += mnuItmEmailDailyApptList_EventHandler;
                }
            }
        }

        internal virtual DevExpress.Utils.Menu.DXMenuItem mnuItmFreeTime
        {
            get { return _mnuItmFreeTime; }

            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                EventHandler mnuItmFreeTime_EventHandler = mnuItmFreeTime_Click;
                if (_mnuItmFreeTime != null)
                {
                    _mnuItmFreeTime.Click -= mnuItmFreeTime_EventHandler;
                }

                _mnuItmFreeTime = value;
                if (_mnuItmFreeTime != null)
                {
                    _mnuItmFreeTime.Click += mnuItmFreeTime_EventHandler;
                }
            }
        }

        internal virtual DevExpress.Utils.Menu.DXMenuItem mnuItmUploadWebCal
        {
            get { return _mnuItmUploadWebCal; }

            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                EventHandler mnuItmUploadWebCal_EventHandler = mnuItmUploadWebCal_Click;
                if (_mnuItmUploadWebCal != null)
                {
                    _mnuItmUploadWebCal.Click -= mnuItmUploadWebCal_EventHandler;
                }

                _mnuItmUploadWebCal = value;
                if (_mnuItmUploadWebCal != null)
                {
                    _mnuItmUploadWebCal.Click += mnuItmUploadWebCal_EventHandler;
                }
            }
        }

        internal virtual DevExpress.Utils.Menu.DXMenuItem mnuItmCopyAppointment
        {
            get { return _mnuItmCopyAppointment; }

            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _mnuItmCopyAppointment = value;
            }
        }

        internal virtual DevExpress.Utils.Menu.DXMenuItem mnuItmOpenAppointment
        {
            get { return _mnuItmOpenAppointment; }

            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                EventHandler mnuItmOpenAppointment_EventHandler = mnuItmOpenAppointment_Click;
                if (_mnuItmOpenAppointment != null)
                {
                    _mnuItmOpenAppointment.Click -= mnuItmOpenAppointment_EventHandler;
                }

                _mnuItmOpenAppointment = value;
                if (_mnuItmOpenAppointment != null)
                {
                    _mnuItmOpenAppointment.Click += mnuItmOpenAppointment_EventHandler;
                }
            }
        }

        internal virtual DevExpress.Utils.Menu.DXMenuItem mnuItmSendClientSMS
        {
            get { return _mnuItmSendClientSMS; }

            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                EventHandler SendClientSMWEventHandler = SendClientSMS_Click;
                if (_mnuItmSendClientSMS != null)
                {
                    _mnuItmSendClientSMS.Click -= SendClientSMWEventHandler;
                }

                _mnuItmSendClientSMS = value;
                if (_mnuItmSendClientSMS != null)
                {
                    _mnuItmSendClientSMS.Click += SendClientSMWEventHandler;
                }
            }
        }

        internal virtual DevExpress.Utils.Menu.DXMenuItem mnuItmSendClientEmail
        {
            get { return _mnuItmSendClientEmail; }

            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                EventHandler SendClientEmailEventHandler = SendClientEmail_Click;
                if (_mnuItmSendClientEmail != null)
                {
                    _mnuItmSendClientEmail.Click -= SendClientEmailEventHandler;
                }

                _mnuItmSendClientEmail = value;
                if (_mnuItmSendClientEmail != null)
                {
                    _mnuItmSendClientEmail.Click += SendClientEmailEventHandler;
                }
            }
        }

        internal virtual DevExpress.Utils.Menu.DXMenuItem mnuItmPrintAppointmentLetter
        {
            get { return _mnuItmPrintAppointmentLetter; }

            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                EventHandler mnuItmPrintAppointmentLetter_EventHandler = mnuItmPrintAppointmentLetter_Click;
                if (_mnuItmPrintAppointmentLetter != null)
                {
                    _mnuItmPrintAppointmentLetter.Click -= mnuItmPrintAppointmentLetter_EventHandler;
                }

                _mnuItmPrintAppointmentLetter = value;
                if (_mnuItmPrintAppointmentLetter != null)
                {
                    _mnuItmPrintAppointmentLetter.Click += mnuItmPrintAppointmentLetter_EventHandler;
                }
            }
        }

        internal virtual DevExpress.Utils.Menu.DXMenuCheckItem mnuItmCreateInvoice
        {
            get { return _mnuItmCreateInvoice; }

            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                EventHandler mnuItmCreateInvoice_EventHandler = mnuItmCreateInvoice_Click;
                if (_mnuItmCreateInvoice != null)
                {
                    _mnuItmCreateInvoice.Click -= mnuItmCreateInvoice_EventHandler;
                }

                _mnuItmCreateInvoice = value;
                if (_mnuItmCreateInvoice != null)
                {
                    _mnuItmCreateInvoice.Click += mnuItmCreateInvoice_EventHandler;
                }
            }
        }

        internal virtual DevExpress.Utils.Menu.DXMenuItem mnuItmClientTasks
        {
            get { return _mnuItmClientTasks; }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _mnuItmClientTasks = value;
            }
        }

        internal virtual DevExpress.Utils.Menu.DXMenuCheckItem mnuItmCreate3rdPartyInvoice
        {
            get { return _mnuItmCreate3rdPartyInvoice; }

            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _mnuItmCreate3rdPartyInvoice = value;
            }
        }

        internal virtual DevExpress.Utils.Menu.DXMenuItem mnuItmSendClientSMSReminder
        {
            get { return _mnuItmSendClientSMSReminder; }

            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                EventHandler mnuItmSendClientSMSReminder_EventHandler = mnuItmSendClientSMSReminder_Click;
                if (_mnuItmSendClientSMSReminder != null)
                {
                    _mnuItmSendClientSMSReminder.Click -= mnuItmSendClientSMSReminder_EventHandler;
                }

                _mnuItmSendClientSMSReminder = value;
                if (_mnuItmSendClientSMSReminder != null)
                {
                    _mnuItmSendClientSMSReminder.Click += mnuItmSendClientSMSReminder_EventHandler;
                }
            }
        }

        internal virtual DevExpress.Utils.Menu.DXMenuItem mnuItmSendConfirmationSMS
        {
            get { return _mnuItmSendConfirmationSMS; }

            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                EventHandler mnuItmSendConfirmationSMS_EventHandler = mnuItmSendConfirmationSMS_Click;
                if (_mnuItmSendConfirmationSMS != null)
                {
                    _mnuItmSendConfirmationSMS.Click -= mnuItmSendConfirmationSMS_EventHandler;
                }

                _mnuItmSendConfirmationSMS = value;
                if (_mnuItmSendConfirmationSMS != null)
                {
                    _mnuItmSendConfirmationSMS.Click += mnuItmSendConfirmationSMS_EventHandler;
                }
            }
        }

        internal virtual DevExpress.Utils.Menu.DXMenuItem mnuItmSendClientEmailReminder
        {
            get { return _mnuItmSendClientEmailReminder; }

            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                EventHandler mnuItmSendClientEmailReminder_EventHandler = mnuItmSendClientEmailReminder_Click;
                if (_mnuItmSendClientEmailReminder != null)
                {
                    _mnuItmSendClientEmailReminder.Click -= mnuItmSendClientEmailReminder_EventHandler;
                }

                _mnuItmSendClientEmailReminder = value;
                if (_mnuItmSendClientEmailReminder != null)
                {
                    _mnuItmSendClientEmailReminder.Click += mnuItmSendClientEmailReminder_EventHandler;
                }
            }
        }

        internal virtual DevExpress.Utils.Menu.DXMenuCheckItem mnuItmSendClientPhoneReminder
        {
            get { return _mnuItmSendClientPhoneReminder; }

            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                EventHandler mnuItmSendClientPhoneReminder_EventHandler = mnuItmSendClientPhoneReminder_Click;
                if (_mnuItmSendClientPhoneReminder != null)
                {
                    _mnuItmSendClientPhoneReminder.Click -= mnuItmSendClientPhoneReminder_EventHandler;
                }

                _mnuItmSendClientPhoneReminder = value;
                if (_mnuItmSendClientPhoneReminder != null)
                {
                    _mnuItmSendClientPhoneReminder.Click += mnuItmSendClientPhoneReminder_EventHandler;
                }
            }
        }

        internal virtual DevExpress.Utils.Menu.DXMenuItem mnuItmRestoreOccurence
        {
            get { return _mnuItmRestoreOccurence; }

            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                EventHandler mnuItmRestoreDefault_EventHandler = mnuItmRestoreDefault_Click;
                if (_mnuItmRestoreOccurence != null)
                {
                    _mnuItmRestoreOccurence.Click -= mnuItmRestoreDefault_EventHandler;
                }

                _mnuItmRestoreOccurence = value;
                if (_mnuItmRestoreOccurence != null)
                {
                    _mnuItmRestoreOccurence.Click += mnuItmRestoreDefault_EventHandler;
                }
            }
        }

        internal virtual DevExpress.Utils.Menu.DXMenuItem mnuItmEditSeries
        {
            get { return _mnuItmEditSeries; }

            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                EventHandler mnuItmEditSeries_EventHandler = mnuItmEditSeries_Click;
                if (_mnuItmEditSeries != null)
                {
                    _mnuItmEditSeries.Click -= mnuItmEditSeries_EventHandler;
                }

                _mnuItmEditSeries = value;
                if (_mnuItmEditSeries != null)
                {
                    _mnuItmEditSeries.Click += mnuItmEditSeries_EventHandler;
                }
            }
        }

        internal virtual vellaLix.MPPresenter.MPSchedulerControl schAppointments
        {
            get { return _schAppointments; }

            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                DevExpress.XtraScheduler.ActiveViewChangingEventHandler schAppointments_ActiveViewChangingEventHandler = schAppointments_ActiveViewChanging;
                System.EventHandler schAppointments_ActiveViewChangedEventHandler = schAppointments_ActiveViewChanged;
                DevExpress.XtraScheduler.AppointmentOperationEventHandler schAppointments_AllowAppointmentChangesEventHandler = schAppointments_AllowAppointmentChanges;
                DevExpress.XtraScheduler.AppointmentOperationEventHandler schAppointments_AllowAppointmentDeletionEventHandler = schAppointments_AllowAppointmentDeletion;
                DevExpress.XtraScheduler.AppointmentFormEventHandler schAppointments_EditAppointmentFormShowingEventHandler = schAppointments_EditAppointmentFormShowing;
                DevExpress.XtraScheduler.AppointmentDisplayTextEventHandler schAppointments_InitAppointmentDisplayTextEventHandler = schAppointments_InitAppointmentDisplayText;
                DevExpress.XtraScheduler.AppointmentImagesEventHandler schAppointments_InitAppointmentImagesEventHandler = schAppointments_InitAppointmentImages;
                DevExpress.XtraScheduler.PopupMenuShowingEventHandler schAppointments_PreparePopupMenuEventHandler = schAppointments_PreparePopupMenu;
                DevExpress.XtraScheduler.AppointmentViewInfoCustomizingEventHandler schAppointments_AppointmentViewInfoCustomizingEventHandler = schAppointments_AppointmentViewInfoCustomizing;
                DevExpress.XtraScheduler.CustomDrawObjectEventHandler schAppointments_CustomDrawAppointmentBackgroundEventHandler = schAppointments_CustomDrawAppointmentBackground;
                DevExpress.XtraScheduler.QueryWorkTimeEventHandler schAppointments_QueryWorkTimeEventHandler = schAppointments_QueryWorkTime;
                DevExpress.XtraScheduler.AppointmentConflictEventHandler schAppointments_AllowAppointmentConflictsEventHandler = schAppointments_AllowAppointmentConflicts;
                DevExpress.XtraScheduler.CustomDrawObjectEventHandler schAppointments_CustomDrawDayViewAllDayAreaEventHandler = schAppointments_CustomDrawDayViewAllDayArea;
                DevExpress.XtraScheduler.CustomDrawObjectEventHandler schAppointments_CustomDrawTimeCellEventHandler = schAppointments_CustomDrawTimeCell;
                DevExpress.XtraScheduler.AppointmentDragEventHandler schAppointments_AppointmentDropEventHandler = schAppointments_AppointmentDrop;
                DevExpress.XtraScheduler.AppointmentResizeEventHandler schAppointments_AppointmentResizedEventHandler = schAppointments_AppointmentResized;
                System.Windows.Forms.KeyEventHandler schAppointments_KeyDownEventHandler = schAppointments_KeyDown;
                DevExpress.XtraScheduler.RemindersFormEventHandler schAppointments_RemindersFormShowingEventHandler = schAppointments_RemindersFormShowing;
                DevExpress.XtraScheduler.CustomDrawObjectEventHandler schAppointments_CustomDrawDayHeaderEventHandler = schAppointments_CustomDrawDayHeader;
                DevExpress.XtraScheduler.DateNavigatorQueryActiveViewTypeHandler schAppointments_DateNavigatorQueryActiveViewTypeHandler = schAppointments_DateNavigatorQueryActiveViewType;
                DevExpress.Utils.LayoutUpgradeEventHandler schAppointments_LayoutUpgradeEventHandler = schAppointments_LayoutUpgrade;
                DevExpress.XtraScheduler.AppointmentDragEventHandler schAppointments_AppointmentDragEventHandler = schAppointments_AppointmentDrag;
                DevExpress.XtraScheduler.AppointmentResizeEventHandler schAppointments_AppointmentResizingEventHandler = schAppointments_AppointmentResizing;
                System.EventHandler schAppointments_SelectionChangedEventHandler = schAppointments_SelectionChanged;
                if (_schAppointments != null)
                {
                    _schAppointments.ActiveViewChanging -= schAppointments_ActiveViewChangingEventHandler;
                    _schAppointments.ActiveViewChanged -= schAppointments_ActiveViewChangedEventHandler;
                    _schAppointments.AllowAppointmentCreate -= schAppointments_AllowAppointmentChangesEventHandler;
                    _schAppointments.AllowAppointmentDelete -= schAppointments_AllowAppointmentDeletionEventHandler;
                    _schAppointments.EditAppointmentFormShowing -= schAppointments_EditAppointmentFormShowingEventHandler;
                    _schAppointments.InitAppointmentDisplayText -= schAppointments_InitAppointmentDisplayTextEventHandler;
                    _schAppointments.InitAppointmentImages -= schAppointments_InitAppointmentImagesEventHandler;
                    _schAppointments.PopupMenuShowing -= schAppointments_PreparePopupMenuEventHandler;
                    _schAppointments.AppointmentViewInfoCustomizing -= schAppointments_AppointmentViewInfoCustomizingEventHandler;
                    _schAppointments.CustomDrawAppointmentBackground -= schAppointments_CustomDrawAppointmentBackgroundEventHandler;
                    _schAppointments.QueryWorkTime -= schAppointments_QueryWorkTimeEventHandler;
                    _schAppointments.AllowAppointmentConflicts -= schAppointments_AllowAppointmentConflictsEventHandler;
                    _schAppointments.CustomDrawDayViewAllDayArea -= schAppointments_CustomDrawDayViewAllDayAreaEventHandler;
                    _schAppointments.CustomDrawTimeCell -= schAppointments_CustomDrawTimeCellEventHandler;
                    _schAppointments.AppointmentDrop -= schAppointments_AppointmentDropEventHandler;
                    _schAppointments.AppointmentResized -= schAppointments_AppointmentResizedEventHandler;
                    _schAppointments.KeyDown -= schAppointments_KeyDownEventHandler;
                    _schAppointments.RemindersFormShowing -= schAppointments_RemindersFormShowingEventHandler;
                    _schAppointments.CustomDrawDayHeader -= schAppointments_CustomDrawDayHeaderEventHandler;
                    _schAppointments.DateNavigatorQueryActiveViewType -= schAppointments_DateNavigatorQueryActiveViewTypeHandler;
                    _schAppointments.LayoutUpgrade -= schAppointments_LayoutUpgradeEventHandler;
                    _schAppointments.AppointmentDrag -= schAppointments_AppointmentDragEventHandler;
                    _schAppointments.AppointmentResizing -= schAppointments_AppointmentResizingEventHandler;
                    _schAppointments.SelectionChanged -= schAppointments_SelectionChangedEventHandler;
                }

                _schAppointments = value;
                if (_schAppointments != null)
                {
                    _schAppointments.ActiveViewChanging += schAppointments_ActiveViewChangingEventHandler;
                    _schAppointments.ActiveViewChanged += schAppointments_ActiveViewChangedEventHandler;
                    _schAppointments.AllowAppointmentCreate += schAppointments_AllowAppointmentChangesEventHandler;
                    _schAppointments.AllowAppointmentDelete += schAppointments_AllowAppointmentDeletionEventHandler;
                    _schAppointments.EditAppointmentFormShowing += schAppointments_EditAppointmentFormShowingEventHandler;
                    _schAppointments.InitAppointmentDisplayText += schAppointments_InitAppointmentDisplayTextEventHandler;
                    _schAppointments.InitAppointmentImages += schAppointments_InitAppointmentImagesEventHandler;
                    _schAppointments.PopupMenuShowing += schAppointments_PreparePopupMenuEventHandler;
                    _schAppointments.AppointmentViewInfoCustomizing += schAppointments_AppointmentViewInfoCustomizingEventHandler;
                    _schAppointments.CustomDrawAppointmentBackground += schAppointments_CustomDrawAppointmentBackgroundEventHandler;
                    _schAppointments.QueryWorkTime += schAppointments_QueryWorkTimeEventHandler;
                    _schAppointments.AllowAppointmentConflicts += schAppointments_AllowAppointmentConflictsEventHandler;
                    _schAppointments.CustomDrawDayViewAllDayArea += schAppointments_CustomDrawDayViewAllDayAreaEventHandler;
                    _schAppointments.CustomDrawTimeCell += schAppointments_CustomDrawTimeCellEventHandler;
                    _schAppointments.AppointmentDrop += schAppointments_AppointmentDropEventHandler;
                    _schAppointments.AppointmentResized += schAppointments_AppointmentResizedEventHandler;
                    _schAppointments.KeyDown += schAppointments_KeyDownEventHandler;
                    _schAppointments.RemindersFormShowing += schAppointments_RemindersFormShowingEventHandler;
                    _schAppointments.CustomDrawDayHeader += schAppointments_CustomDrawDayHeaderEventHandler;
                    _schAppointments.DateNavigatorQueryActiveViewType += schAppointments_DateNavigatorQueryActiveViewTypeHandler;
                    _schAppointments.LayoutUpgrade += schAppointments_LayoutUpgradeEventHandler;
                    _schAppointments.AppointmentDrag += schAppointments_AppointmentDragEventHandler;
                    _schAppointments.AppointmentResizing += schAppointments_AppointmentResizingEventHandler;
                    _schAppointments.SelectionChanged += schAppointments_SelectionChangedEventHandler;
                }
            }
        }

        internal virtual DevExpress.XtraBars.BarButtonItem mnuExit
        {
            get { return _mnuExit; }

            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _mnuExit = value;
            }
        }

        internal virtual DevExpress.XtraBars.BarCheckItem barchkPractitioner
        {
            get { return _barchkPractitioner; }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _barchkPractitioner = value;
            }

        }

        internal virtual DevExpress.XtraBars.BarCheckItem barchkDate
        {
            get { return _barchkDate; }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _barchkDate = value;
            }
        }

        internal virtual DevExpress.Utils.ToolTipController ToolTipController1
        {
            get { return _ToolTipController1; }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                DevExpress.Utils.ToolTipControllerBeforeShowEventHandler ToolTipController1_BeforeShowEventHandler = ToolTipController1_BeforeShow;
                DevExpress.Utils.ToolTipControllerGetActiveObjectInfoEventHandler ToolTipController1_GetActiveObjectInfoEventHandler = ToolTipController1_GetActiveObjectInfo;
                var withBlock = _ToolTipController1;
                if (withBlock != null)
                {
                    withBlock.BeforeShow -= ToolTipController1_BeforeShowEventHandler;
                    withBlock.GetActiveObjectInfo -= ToolTipController1_GetActiveObjectInfoEventHandler;
                }
                _ToolTipController1 = value;
                withBlock = _ToolTipController1;
                if (withBlock != null)
                {
                    withBlock.BeforeShow += ToolTipController1_BeforeShowEventHandler;
                    withBlock.GetActiveObjectInfo += ToolTipController1_GetActiveObjectInfoEventHandler;
                }
            }
        }

        public static bool AppointmentSelectedFromOutside = false;
    }
}
