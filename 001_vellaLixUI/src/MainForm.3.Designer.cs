using DevExpress.Utils;
using DevExpress.XtraBars;

namespace vellaLix.UI
{
    using Microsoft.VisualBasic.CompilerServices;
    public partial class MainForm : DevExpress.XtraBars.Ribbon.RibbonForm, vellaLix.MPPresenter.IMain, MPSync.ISyncView, MPGCal.IGCal, TelriRa.ITyro
    {
        private DevExpress.XtraBars.BarButtonItem _barbtnitmExit;
        internal virtual DevExpress.XtraBars.BarButtonItem barbtnitmExit
        {
            get
            {
                return this._barbtnitmExit;
            }

            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                DevExpress.XtraBars.ItemClickEventHandler value2 = new DevExpress.XtraBars.ItemClickEventHandler(ExitApplication);
                if (this._barbtnitmExit != null)
                {
                    this._barbtnitmExit.ItemClick -= value2;
                }

                this._barbtnitmExit = value;
                if (this._barbtnitmExit != null)
                {
                    this._barbtnitmExit.ItemClick += value2;
                }
            }
        }

        private DevExpress.XtraBars.BarSubItem _baritmSystem;
        internal virtual DevExpress.XtraBars.BarSubItem baritmSystem
        {
            get
            {
                return this._baritmSystem;
            }

            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                this._baritmSystem = value;
            }
        }

        private DevExpress.XtraBars.BarSubItem _baritmWindows;
        internal virtual DevExpress.XtraBars.BarSubItem baritmWindows
        {
            get
            {
                return this._baritmWindows;
            }

            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                this._baritmWindows = value;
            }
        }

        private DevExpress.XtraBars.BarMdiChildrenListItem _MDIForms;
        internal virtual DevExpress.XtraBars.BarMdiChildrenListItem MDIForms
        {
            get
            {
                return this._MDIForms;
            }

            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                this._MDIForms = value;
            }
        }

        private DevExpress.Utils.DefaultToolTipController _DefaultToolTipController1;
        internal virtual DevExpress.Utils.DefaultToolTipController DefaultToolTipController1
        {
            get
            {
                return this._DefaultToolTipController1;
            }

            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                DevExpress.Utils.ToolTipControllerBeforeShowEventHandler value2 = new DevExpress.Utils.ToolTipControllerBeforeShowEventHandler(DefaultToolTipController1_DefaultController_BeforeShow);
                if (this._DefaultToolTipController1 != null)
                {
                    this._DefaultToolTipController1.DefaultController.BeforeShow -= value2;
                }

                this._DefaultToolTipController1 = value;
                if (this._DefaultToolTipController1 != null)
                {
                    this._DefaultToolTipController1.DefaultController.BeforeShow += value2;
                }
            }
        }

        private DevExpress.LookAndFeel.DefaultLookAndFeel _DefaultLookAndFeel1;
        internal virtual DevExpress.LookAndFeel.DefaultLookAndFeel DefaultLookAndFeel1
        {
            get
            {
                return this._DefaultLookAndFeel1;
            }

            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                this._DefaultLookAndFeel1 = value;
            }
        }

        private DevExpress.XtraBars.BarSubItem _baritmHelp;
        internal virtual DevExpress.XtraBars.BarSubItem baritmHelp
        {
            get
            {
                return this._baritmHelp;
            }

            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                this._baritmHelp = value;
            }
        }

        private DevExpress.XtraBars.BarButtonItem _barbtnitmSendScreenshot;
        internal virtual DevExpress.XtraBars.BarButtonItem barbtnitmSendScreenshot
        {
            get
            {
                return this._barbtnitmSendScreenshot;
            }

            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                this._barbtnitmSendScreenshot = value;
            }
        }

        private DevExpress.XtraBars.BarButtonItem _barbtnitmOnlineHelp;
        internal virtual DevExpress.XtraBars.BarButtonItem barbtnitmOnlineHelp
        {
            get
            {
                return this._barbtnitmOnlineHelp;
            }

            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                DevExpress.XtraBars.ItemClickEventHandler value2 = new DevExpress.XtraBars.ItemClickEventHandler(this.barbtnitmOnlineHelp_ItemClick);
                if (this._barbtnitmOnlineHelp != null)
                {
                    this._barbtnitmOnlineHelp.ItemClick -= value2;
                }

                this._barbtnitmOnlineHelp = value;
                if (this._barbtnitmOnlineHelp != null)
                {
                    this._barbtnitmOnlineHelp.ItemClick += value2;
                }
            }
        }

        private DevExpress.XtraBars.BarButtonItem _barbtnitmAbout;
        internal virtual DevExpress.XtraBars.BarButtonItem barbtnitmAbout
        {
            get
            {
                return this._barbtnitmAbout;
            }

            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                DevExpress.XtraBars.ItemClickEventHandler value2 = new DevExpress.XtraBars.ItemClickEventHandler(this.barbtnitmAbout_ItemClick);
                if (this._barbtnitmAbout != null)
                {
                    this._barbtnitmAbout.ItemClick -= value2;
                }

                this._barbtnitmAbout = value;
                if (this._barbtnitmAbout != null)
                {
                    this._barbtnitmAbout.ItemClick += value2;
                }
            }
        }

        private DevExpress.XtraBars.BarButtonItem _barbtnitmHelpSmall;
        internal virtual DevExpress.XtraBars.BarButtonItem barbtnitmHelpSmall
        {
            get
            {
                return this._barbtnitmHelpSmall;
            }

            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                DevExpress.XtraBars.ItemClickEventHandler value2 = new DevExpress.XtraBars.ItemClickEventHandler(this.mnuSearchHelp_ItemClick);
                if (this._barbtnitmHelpSmall != null)
                {
                    this._barbtnitmHelpSmall.ItemClick -= value2;
                }

                this._barbtnitmHelpSmall = value;
                if (this._barbtnitmHelpSmall != null)
                {
                    this._barbtnitmHelpSmall.ItemClick += value2;
                }
            }
        }

        private DevExpress.XtraBars.BarButtonItem _barbtnmnuOptions;
        internal virtual DevExpress.XtraBars.BarButtonItem barbtnmnuOptions
        {
            get
            {
                return this._barbtnmnuOptions;
            }

            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                DevExpress.XtraBars.ItemClickEventHandler value2 = new DevExpress.XtraBars.ItemClickEventHandler(this.OptionsView_Open);
                if (this._barbtnmnuOptions != null)
                {
                    this._barbtnmnuOptions.ItemClick -= value2;
                }

                this._barbtnmnuOptions = value;
                if (this._barbtnmnuOptions != null)
                {
                    this._barbtnmnuOptions.ItemClick += value2;
                }
            }
        }

        private DevExpress.XtraBars.BarStaticItem _statBarLeft;
        internal virtual DevExpress.XtraBars.BarStaticItem statBarLeft
        {
            get
            {
                return this._statBarLeft;
            }

            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                this._statBarLeft = value;
            }
        }

        private DevExpress.XtraBars.BarStaticItem _statusBarRight;
        internal virtual DevExpress.XtraBars.BarStaticItem statusBarRight
        {
            get
            {
                return this._statusBarRight;
            }

            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                this._statusBarRight = value;
            }
        }

        private DevExpress.XtraBars.BarButtonItem _barbtnUsers;
        internal virtual DevExpress.XtraBars.BarButtonItem barbtnUsers
        {
            get
            {
                return this._barbtnUsers;
            }

            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                this._barbtnUsers = value;
            }
        }

        private DevExpress.XtraBars.BarSubItem _baritmView;
        internal virtual DevExpress.XtraBars.BarSubItem baritmView
        {
            get
            {
                return this._baritmView;
            }

            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                this._baritmView = value;
            }
        }

        private DevExpress.XtraBars.BarButtonItem _barbtnWeekCal;
        internal virtual DevExpress.XtraBars.BarButtonItem barbtnWeekCal
        {
            get
            {
                return this._barbtnWeekCal;
            }

            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                this._barbtnWeekCal = value;
            }
        }

        private DevExpress.XtraBars.BarButtonItem _barbtnMonthCal;
        internal virtual DevExpress.XtraBars.BarButtonItem barbtnMonthCal
        {
            get
            {
                return this._barbtnMonthCal;
            }

            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                this._barbtnMonthCal = value;
            }
        }

        private DevExpress.XtraBars.BarButtonItem _barbtnitmToday;
        internal virtual DevExpress.XtraBars.BarButtonItem barbtnitmToday
        {
            get
            {
                return this._barbtnitmToday;
            }

            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                this._barbtnitmToday = value;
            }
        }

        private DevExpress.XtraBars.BarButtonItem _barbtnitmDay;
        internal virtual DevExpress.XtraBars.BarButtonItem barbtnitmDay
        {
            get
            {
                return this._barbtnitmDay;
            }

            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                this._barbtnitmDay = value;
            }
        }

        private DevExpress.XtraBars.BarButtonItem _barbtnitmWorkWeek;
        internal virtual DevExpress.XtraBars.BarButtonItem barbtnitmWorkWeek
        {
            get
            {
                return this._barbtnitmWorkWeek;
            }

            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                this._barbtnitmWorkWeek = value;
            }
        }

        private DevExpress.XtraBars.BarButtonItem _barbtnitmWeek;
        internal virtual DevExpress.XtraBars.BarButtonItem barbtnitmWeek
        {
            get
            {
                return this._barbtnitmWeek;
            }

            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                this._barbtnitmWeek = value;
            }
        }

        private DevExpress.XtraBars.BarButtonItem _barbtnitmMonth;
        internal virtual DevExpress.XtraBars.BarButtonItem barbtnitmMonth
        {
            get
            {
                return this._barbtnitmMonth;
            }

            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                this._barbtnitmMonth = value;
            }
        }

        private DevExpress.XtraBars.BarSubItem _BarSubItem8;
        internal virtual DevExpress.XtraBars.BarSubItem BarSubItem8
        {
            get
            {
                return this._BarSubItem8;
            }

            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                this._BarSubItem8 = value;
            }
        }

        private DevExpress.XtraBars.BarButtonItem _barbtnitmMenuNewAppointment;
        internal virtual DevExpress.XtraBars.BarButtonItem barbtnitmMenuNewAppointment
        {
            get
            {
                return this._barbtnitmMenuNewAppointment;
            }

            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                DevExpress.XtraBars.ItemClickEventHandler value2 = new DevExpress.XtraBars.ItemClickEventHandler(barbtnitmAppointmentNew_ItemClick);
                if (this._barbtnitmMenuNewAppointment != null)
                {
                    this._barbtnitmMenuNewAppointment.ItemClick -= value2;
                }

                this._barbtnitmMenuNewAppointment = value;
                if (this._barbtnitmMenuNewAppointment != null)
                {
                    this._barbtnitmMenuNewAppointment.ItemClick += value2;
                }
            }
        }

        private DevExpress.XtraBars.BarButtonItem _barbtnitmMenuNewPatient;
        internal virtual DevExpress.XtraBars.BarButtonItem barbtnitmMenuNewPatient
        {
            get
            {
                return this._barbtnitmMenuNewPatient;
            }

            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                DevExpress.XtraBars.ItemClickEventHandler value2 = new DevExpress.XtraBars.ItemClickEventHandler(barbtnitmMenuNewClient_ItemClick);
                if (this._barbtnitmMenuNewPatient != null)
                {
                    this._barbtnitmMenuNewPatient.ItemClick -= value2;
                }

                this._barbtnitmMenuNewPatient = value;
                if (this._barbtnitmMenuNewPatient != null)
                {
                    this._barbtnitmMenuNewPatient.ItemClick += value2;
                }
            }
        }

        private DevExpress.XtraBars.BarAndDockingController _BarAndDockingController1;
        internal virtual DevExpress.XtraBars.BarAndDockingController BarAndDockingController1
        {
            get
            {
                return this._BarAndDockingController1;
            }

            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                this._BarAndDockingController1 = value;
            }
        }

        private DevExpress.XtraBars.BarButtonItem _barbtnitmTemplates;
        internal virtual DevExpress.XtraBars.BarButtonItem barbtnitmTemplates
        {
            get
            {
                return this._barbtnitmTemplates;
            }

            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                this._barbtnitmTemplates = value;
            }
        }

        private DevExpress.XtraBars.BarButtonItem _barbtnitmMaintenance;
        internal virtual DevExpress.XtraBars.BarButtonItem barbtnitmMaintenance
        {
            get
            {
                return this._barbtnitmMaintenance;
            }

            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                DevExpress.XtraBars.ItemClickEventHandler value2 = new DevExpress.XtraBars.ItemClickEventHandler(barbtnitmMaintenance_ItemClick);
                if (this._barbtnitmMaintenance != null)
                {
                    this._barbtnitmMaintenance.ItemClick -= value2;
                }

                this._barbtnitmMaintenance = value;
                if (this._barbtnitmMaintenance != null)
                {
                    this._barbtnitmMaintenance.ItemClick += value2;
                }
            }
        }

        private System.Windows.Forms.BindingSource _AppointmentsBindingSource;
        internal virtual System.Windows.Forms.BindingSource AppointmentsBindingSource
        {
            get
            {
                return this._AppointmentsBindingSource;
            }

            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                this._AppointmentsBindingSource = value;
            }
        }

        private DevExpress.XtraTabbedMdi.XtraTabbedMdiManager _XtraTabbedMdiManager1;
        internal virtual DevExpress.XtraTabbedMdi.XtraTabbedMdiManager XtraTabbedMdiManager1
        {
            get
            {
                return this._XtraTabbedMdiManager1;
            }

            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                DevExpress.XtraTabbedMdi.MdiTabPageEventHandler value2 = new DevExpress.XtraTabbedMdi.MdiTabPageEventHandler(XtraTabbedMdiManager1_PageAdded);
                System.EventHandler value3 = new System.EventHandler(XtraTabbedMdiManager1_SelectedPageChanged);
                DevExpress.XtraTabbedMdi.MdiTabPageEventHandler value4 = new DevExpress.XtraTabbedMdi.MdiTabPageEventHandler(XtraTabbedMdiManager1_PageRemoved);
                if (this._XtraTabbedMdiManager1 != null)
                {
                    this._XtraTabbedMdiManager1.PageAdded -= value2;
                    this._XtraTabbedMdiManager1.SelectedPageChanged -= value3;
                    this._XtraTabbedMdiManager1.PageRemoved -= value4;
                }

                this._XtraTabbedMdiManager1 = value;
                if (this._XtraTabbedMdiManager1 != null)
                {
                    this._XtraTabbedMdiManager1.PageAdded += value2;
                    this._XtraTabbedMdiManager1.SelectedPageChanged += value3;
                    this._XtraTabbedMdiManager1.PageRemoved += value4;
                }
            }
        }

        private DevExpress.XtraBars.BarButtonItem _barbtnitmTestForm;
        internal virtual DevExpress.XtraBars.BarButtonItem barbtnitmTestForm
        {
            get
            {
                return this._barbtnitmTestForm;
            }

            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                DevExpress.XtraBars.ItemClickEventHandler value2 = new DevExpress.XtraBars.ItemClickEventHandler(barbtnitmTestForm_ItemClick);
                if (this._barbtnitmTestForm != null)
                {
                    this._barbtnitmTestForm.ItemClick -= value2;
                }

                this._barbtnitmTestForm = value;
                if (this._barbtnitmTestForm != null)
                {
                    this._barbtnitmTestForm.ItemClick += value2;
                }
            }
        }

        private DevExpress.XtraBars.BarButtonItem _barbtnitmClientBirthdays;
        internal virtual DevExpress.XtraBars.BarButtonItem barbtnitmClientBirthdays
        {
            get
            {
                return this._barbtnitmClientBirthdays;
            }

            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                DevExpress.XtraBars.ItemClickEventHandler value2 = new DevExpress.XtraBars.ItemClickEventHandler(barbtnitmClientBirthdays_ItemClick);
                if (this._barbtnitmClientBirthdays != null)
                {
                    this._barbtnitmClientBirthdays.ItemClick -= value2;
                }

                this._barbtnitmClientBirthdays = value;
                if (this._barbtnitmClientBirthdays != null)
                {
                    this._barbtnitmClientBirthdays.ItemClick += value2;
                }
            }
        }

        private DevExpress.XtraBars.BarButtonItem _barbtnitmClientExport;
        internal virtual DevExpress.XtraBars.BarButtonItem barbtnitmClientExport
        {
            get
            {
                return this._barbtnitmClientExport;
            }

            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                DevExpress.XtraBars.ItemClickEventHandler value2 = new DevExpress.XtraBars.ItemClickEventHandler(barbtnitmClientExport_ItemClick);
                if (this._barbtnitmClientExport != null)
                {
                    this._barbtnitmClientExport.ItemClick -= value2;
                }

                this._barbtnitmClientExport = value;
                if (this._barbtnitmClientExport != null)
                {
                    this._barbtnitmClientExport.ItemClick += value2;
                }
            }
        }

        private DevExpress.XtraBars.BarSubItem _baritmReports;
        internal virtual DevExpress.XtraBars.BarSubItem baritmReports
        {
            get
            {
                return this._baritmReports;
            }

            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                this._baritmReports = value;
            }
        }

        private DevExpress.XtraBars.BarSubItem _baritmFile;
        internal virtual DevExpress.XtraBars.BarSubItem baritmFile
        {
            get
            {
                return this._baritmFile;
            }

            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                this._baritmFile = value;
            }
        }

        private DevExpress.XtraBars.BarButtonItem _barbtnitmExitSmall;
        internal virtual DevExpress.XtraBars.BarButtonItem barbtnitmExitSmall
        {
            get
            {
                return this._barbtnitmExitSmall;
            }

            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                DevExpress.XtraBars.ItemClickEventHandler value2 = new DevExpress.XtraBars.ItemClickEventHandler(ExitApplication);
                if (this._barbtnitmExitSmall != null)
                {
                    this._barbtnitmExitSmall.ItemClick -= value2;
                }

                this._barbtnitmExitSmall = value;
                if (this._barbtnitmExitSmall != null)
                {
                    this._barbtnitmExitSmall.ItemClick += value2;
                }
            }
        }

        private DevExpress.XtraBars.BarLargeButtonItem _barbtnitmHelp;
        internal virtual DevExpress.XtraBars.BarLargeButtonItem barbtnitmHelp
        {
            get
            {
                return this._barbtnitmHelp;
            }

            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                DevExpress.XtraBars.ItemClickEventHandler value2 = new DevExpress.XtraBars.ItemClickEventHandler(this.mnuSearchHelp_ItemClick);
                if (this._barbtnitmHelp != null)
                {
                    this._barbtnitmHelp.ItemClick -= value2;
                }

                this._barbtnitmHelp = value;
                if (this._barbtnitmHelp != null)
                {
                    this._barbtnitmHelp.ItemClick += value2;
                }
            }
        }

        private DevExpress.XtraBars.BarEditItem _baritmLocation;
        internal virtual DevExpress.XtraBars.BarEditItem baritmLocation
        {
            get
            {
                return this._baritmLocation;
            }

            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                this._baritmLocation = value;
            }
        }

        private DevExpress.XtraBars.BarButtonItem _barbtnitmNewClient;
        internal virtual DevExpress.XtraBars.BarButtonItem barbtnitmNewClient
        {
            get
            {
                return this._barbtnitmNewClient;
            }

            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                DevExpress.XtraBars.ItemClickEventHandler value2 = new DevExpress.XtraBars.ItemClickEventHandler(barbtnitmMenuNewClient_ItemClick);
                if (this._barbtnitmNewClient != null)
                {
                    this._barbtnitmNewClient.ItemClick -= value2;
                }

                this._barbtnitmNewClient = value;
                if (this._barbtnitmNewClient != null)
                {
                    this._barbtnitmNewClient.ItemClick += value2;
                }
            }
        }

        private DevExpress.XtraBars.BarButtonItem _barbtnitmNewAppointment;
        internal virtual DevExpress.XtraBars.BarButtonItem barbtnitmNewAppointment
        {
            get
            {
                return this._barbtnitmNewAppointment;
            }

            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                DevExpress.XtraBars.ItemClickEventHandler value2 = new DevExpress.XtraBars.ItemClickEventHandler(barbtnitmAppointmentNew_ItemClick);
                if (this._barbtnitmNewAppointment != null)
                {
                    this._barbtnitmNewAppointment.ItemClick -= value2;
                }

                this._barbtnitmNewAppointment = value;
                if (this._barbtnitmNewAppointment != null)
                {
                    this._barbtnitmNewAppointment.ItemClick += value2;
                }
            }
        }

        private DevExpress.XtraBars.BarButtonItem _barbtnitmTransactionSummary;
        internal virtual DevExpress.XtraBars.BarButtonItem barbtnitmTransactionSummary
        {
            get
            {
                return this._barbtnitmTransactionSummary;
            }

            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                DevExpress.XtraBars.ItemClickEventHandler value2 = new DevExpress.XtraBars.ItemClickEventHandler(barbtnitmTransactionSummary_ItemClick);
                if (this._barbtnitmTransactionSummary != null)
                {
                    this._barbtnitmTransactionSummary.ItemClick -= value2;
                }

                this._barbtnitmTransactionSummary = value;
                if (this._barbtnitmTransactionSummary != null)
                {
                    this._barbtnitmTransactionSummary.ItemClick += value2;
                }
            }
        }

        private DevExpress.XtraBars.BarButtonItem _barbtnitmRemindersSmall;
        internal virtual DevExpress.XtraBars.BarButtonItem barbtnitmRemindersSmall
        {
            get
            {
                return this._barbtnitmRemindersSmall;
            }

            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                DevExpress.XtraBars.ItemClickEventHandler value2 = new DevExpress.XtraBars.ItemClickEventHandler(barbtnitmReminders_ItemClick);
                if (this._barbtnitmRemindersSmall != null)
                {
                    this._barbtnitmRemindersSmall.ItemClick -= value2;
                }

                this._barbtnitmRemindersSmall = value;
                if (this._barbtnitmRemindersSmall != null)
                {
                    this._barbtnitmRemindersSmall.ItemClick += value2;
                }
            }
        }

        private DevExpress.XtraBars.BarButtonItem _barbtnitmPaymentDetails;
        internal virtual DevExpress.XtraBars.BarButtonItem barbtnitmPaymentDetails
        {
            get
            {
                return this._barbtnitmPaymentDetails;
            }

            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                DevExpress.XtraBars.ItemClickEventHandler value2 = new DevExpress.XtraBars.ItemClickEventHandler(barbtnitmPaymentDetails_ItemClick);
                if (this._barbtnitmPaymentDetails != null)
                {
                    this._barbtnitmPaymentDetails.ItemClick -= value2;
                }

                this._barbtnitmPaymentDetails = value;
                if (this._barbtnitmPaymentDetails != null)
                {
                    this._barbtnitmPaymentDetails.ItemClick += value2;
                }
            }
        }
    }
}
