using Microsoft.VisualBasic.CompilerServices;
using vellaLix.MPPresenter;
using DevExpress.XtraEditors;
using System.Runtime.CompilerServices;
using System.Windows.Forms;
using DevExpress.XtraBars;

namespace vellaLix.UI
{
	[global::Microsoft.VisualBasic.CompilerServices.DesignerGenerated()]
	public partial class MainForm : DevExpress.XtraBars.Ribbon.RibbonForm, IMain, MPSync.ISyncView, MPGCal.IGCal, TelriRa.ITyro
	{
        internal virtual BarButtonItem barbtnitmSetupWizard
        {
            get { return _barbtnitmSetupWizard; }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                ItemClickEventHandler value2 = new ItemClickEventHandler(barbtnitmSetupWizard_ItemClick);
                if (_barbtnitmSetupWizard != null)
                {
                    _barbtnitmSetupWizard.ItemClick -= value2;
                }
                _barbtnitmSetupWizard = value;
                if (_barbtnitmSetupWizard != null)
                {
                    _barbtnitmSetupWizard.ItemClick += value2;
                }
            }
        }
        internal virtual BarButtonItem barbtnitmActivateLicense
        {
            get { return _barbtnitmActivateLicense; }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                ItemClickEventHandler value2 = new ItemClickEventHandler(barbtnitmActivateLicense_ItemClick);
                if (_barbtnitmActivateLicense != null)
                {
                    _barbtnitmActivateLicense.ItemClick -= value2;
                }
                _barbtnitmActivateLicense = value;
                if (_barbtnitmActivateLicense != null)
                {
                    _barbtnitmActivateLicense.ItemClick += value2;
                }
            }
        }

        internal virtual BarSubItem baritmLetters
        {
            get { return _baritmLetters; }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _baritmLetters = value;
            }
        }
        internal virtual BarButtonItem baritmLetterEditor
        {
            get { return _baritmLetterEditor; }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _baritmLetterEditor = value;
            }
        }
        internal virtual BarButtonItem baritmTemplateEditor
        {
            get { return _baritmTemplateEditor; }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                ItemClickEventHandler value2 = new ItemClickEventHandler(baritmTemplateEditorDX_ItemClick);
                if (_baritmTemplateEditor != null)
                {
                    _baritmTemplateEditor.ItemClick -= value2;
                }
                _baritmTemplateEditor = value;
                if (_baritmTemplateEditor != null)
                {
                    _baritmTemplateEditor.ItemClick += value2;
                }
            }
        }
        internal virtual BarLargeButtonItem barbtnitmAppointments
        {
            get { return _barbtnitmAppointments; }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                ItemClickEventHandler value2 = new ItemClickEventHandler(barbtnitmAppointments_ItemClick);
                if (_barbtnitmAppointments != null)
                {
                    _barbtnitmAppointments.ItemClick -= value2;
                }
                _barbtnitmAppointments = value;
                if (_barbtnitmAppointments != null)
                {
                    _barbtnitmAppointments.ItemClick += value2;
                }
            }
        }
        internal virtual BarLargeButtonItem barbtnitmClients
        {
            get { return _barbtnitmClients; }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                ItemClickEventHandler value2 = new ItemClickEventHandler(barbtnitmClients_Click);
                if (_barbtnitmClients != null)
                {
                    _barbtnitmClients.ItemClick -= value2;
                }
                _barbtnitmClients = value;
                if (_barbtnitmClients != null)
                {
                    _barbtnitmClients.ItemClick += value2;
                }
            }
        }
        internal virtual BarLargeButtonItem barbtnitmOptions
        {
            get { return _barbtnitmOptions; }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                ItemClickEventHandler value2 = new ItemClickEventHandler(OptionsView_Open);
                if (_barbtnitmOptions != null)
                {
                    _barbtnitmOptions.ItemClick -= value2;
                }
                _barbtnitmOptions = value;
                if (_barbtnitmOptions != null)
                {
                    _barbtnitmOptions.ItemClick += value2;
                }
            }
        }
        internal virtual BarLargeButtonItem barbtnExitApp
        {
            get { return _barbtnExitApp; }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                ItemClickEventHandler value2 = new ItemClickEventHandler(ExitApplication);
                if (_barbtnExitApp != null)
                {
                    _barbtnExitApp.ItemClick -= value2;
                }
                _barbtnExitApp = value;
                if (_barbtnExitApp != null)
                {
                    _barbtnExitApp.ItemClick += value2;
                }
            }
        }

        internal virtual BarLargeButtonItem barbtnitmReports
        {
            get { return _barbtnitmReports; }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _barbtnitmReports = value;
            }
        }
        internal virtual BarLargeButtonItem barbtnitmReminders
        {
            get { return _barbtnitmReminders; }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                ItemClickEventHandler value2 = new ItemClickEventHandler(barbtnitmReminders_ItemClick);
                if (_barbtnitmReminders != null)
                {
                    _barbtnitmReminders.ItemClick -= value2;
                }
                _barbtnitmReminders = value;
                if (_barbtnitmReminders != null)
                {
                    _barbtnitmReminders.ItemClick += value2;
                }
            }
        }
        internal virtual BarLargeButtonItem barbtnitmLetters
        {
            get { return _barbtnitmLetters; }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                ItemClickEventHandler value2 = new ItemClickEventHandler(barbtnitmLetters_ItemClick);
                if (_barbtnitmLetters != null)
                {
                    _barbtnitmLetters.ItemClick -= value2;
                }
                _barbtnitmLetters = value;
                if (_barbtnitmLetters != null)
                {
                    _barbtnitmLetters.ItemClick += value2;
                }
            }
        }
        internal virtual BarEditItem SMSBalance
        {
            get { return _SMSBalance; }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _SMSBalance = value;

            }
        }

        internal virtual BarButtonItem barbtnitmFullClientExport
        {
            get { return _barbtnitmFullClientExport; }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                ItemClickEventHandler value2 = new ItemClickEventHandler(barbtnitmFullClientExport_ItemClick);
                if (_barbtnitmFullClientExport != null)
                {
                    _barbtnitmFullClientExport.ItemClick -= value2;
                }
                _barbtnitmFullClientExport = value;
                if (_barbtnitmFullClientExport != null)
                {
                    _barbtnitmFullClientExport.ItemClick += value2;
                }
            }
        }

        internal virtual BarButtonItem barbtnitmMergeClientRecords
        {
            get { return _barbtnitmMergeClientRecords; }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                ItemClickEventHandler value2 = new ItemClickEventHandler(barbtnitmMergeClientRecords_ItemClick);
                if (_barbtnitmMergeClientRecords != null)
                {
                    _barbtnitmMergeClientRecords.ItemClick -= value2;
                }
                _barbtnitmMergeClientRecords = value;
                if (_barbtnitmMergeClientRecords != null)
                {
                    _barbtnitmMergeClientRecords.ItemClick += value2;
                }
            }
        }
        internal virtual BarButtonItem baritmSyncEverything
        {
            get { return _baritmSyncEverything; }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                ItemClickEventHandler value2 = new ItemClickEventHandler(baritmSyncEverything_ItemClick);
                if (_baritmSyncEverything != null)
                {
                    _baritmSyncEverything.ItemClick -= value2;
                }
                _baritmSyncEverything = value;
                if (_baritmSyncEverything != null)
                {
                    _baritmSyncEverything.ItemClick += value2;
                }
            }
        }
        internal virtual BarButtonItem barbtnItmResetTransactions
        {
            get { return _barbtnItmResetTransactions; }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _barbtnItmResetTransactions = value;
            }
        }
        internal virtual BarLargeButtonItem barbtnitmSync
        {
            get { return _barbtnitmSync; }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                ItemClickEventHandler value2 = new ItemClickEventHandler(barbtnitmSynch_ItemClick);
                if (_barbtnitmSync != null)
                {
                    _barbtnitmSync.ItemClick -= value2;
                }
                _barbtnitmSync = value;
                if (_barbtnitmSync != null)
                {
                    _barbtnitmSync.ItemClick += value2;
                }
            }
        }

        internal virtual BarButtonItem barbtnitmReferralReport
        {
            get { return _barbtnitmReferralReport; }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                ItemClickEventHandler value2 = new ItemClickEventHandler(barbtnitmReferralReport_ItemClick);
                if (_barbtnitmReferralReport != null)
                {
                    _barbtnitmReferralReport.ItemClick -= value2;
                }
                _barbtnitmReferralReport = value;
                if (_barbtnitmReferralReport != null)
                {
                    _barbtnitmReferralReport.ItemClick += value2;
                }
            }
        }

        internal virtual BarLargeButtonItem barbtnitmFindClient
        {
            get { return _barbtnitmFindClient; }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                ItemClickEventHandler value2 = new ItemClickEventHandler(barbtnitmFindClient_ItemClick);
                if (_barbtnitmFindClient != null)
                {
                    _barbtnitmFindClient.ItemClick -= value2;
                }
                _barbtnitmFindClient = value;
                if (_barbtnitmFindClient != null)
                {
                    _barbtnitmFindClient.ItemClick += value2;
                }
            }
        }
        internal virtual BarButtonItem barbtnitmSyncFiles
        {
            get { return _barbtnitmSyncFiles; }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                ItemClickEventHandler value2 = new ItemClickEventHandler(barbtnitmSyncFiles_ItemClick);
                if (_barbtnitmSyncFiles != null)
                {
                    _barbtnitmSyncFiles.ItemClick -= value2;
                }
                _barbtnitmSyncFiles = value;
                if (_barbtnitmSyncFiles != null)
                {
                    _barbtnitmSyncFiles.ItemClick += value2;
                }
            }
        }
        internal virtual BarLargeButtonItem barbtnitmDataMaintenance
        {
            get { return _barbtnitmDataMaintenance; }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                ItemClickEventHandler value2 = new ItemClickEventHandler(barbtnitmMaintenance_ItemClick);
                if (_barbtnitmDataMaintenance != null)
                {
                    _barbtnitmDataMaintenance.ItemClick -= value2;
                }
                _barbtnitmDataMaintenance = value;
                if (_barbtnitmDataMaintenance != null)
                {
                    _barbtnitmDataMaintenance.ItemClick += value2;
                }
            }
        }

        internal virtual DevExpress.XtraBars.Alerter.AlertControl AlertControl1
        {
            get { return _AlertControl1; }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                DevExpress.XtraBars.Alerter.AlertClickEventHandler value2 = new DevExpress.XtraBars.Alerter.AlertClickEventHandler(AlertControl1_AlertClick);
                DevExpress.XtraBars.Alerter.AlertFormEventHandler value3 = new DevExpress.XtraBars.Alerter.AlertFormEventHandler(AlertControl1_BeforeFormShow);
                DevExpress.XtraBars.Alerter.AlertButtonClickEventHandler value4 = new DevExpress.XtraBars.Alerter.AlertButtonClickEventHandler(AlertControl1_ButtonClick);
                DevExpress.XtraBars.Alerter.AlertFormClosingEventHandler value5 = new DevExpress.XtraBars.Alerter.AlertFormClosingEventHandler(AlertControl1_FormClosing);
                if (_AlertControl1 != null)
                {
                    _AlertControl1.AlertClick -= value2;
                    _AlertControl1.BeforeFormShow -= value3;
                    _AlertControl1.ButtonClick -= value4;
                    _AlertControl1.FormClosing -= value5;
                }
                _AlertControl1 = value;
                if (_AlertControl1 != null)
                {
                    _AlertControl1.AlertClick += value2;
                    _AlertControl1.BeforeFormShow += value3;
                    _AlertControl1.ButtonClick += value4;
                    _AlertControl1.FormClosing += value5;
                }
            }
        }
        internal virtual BarLargeButtonItem barbtnitmInvoices
        {
            get { return _barbtnitmInvoices; }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                ItemClickEventHandler value2 = new ItemClickEventHandler(barbtnitemInvoices_ItemClick);
                if (_barbtnitmInvoices != null)
                {
                    _barbtnitmInvoices.ItemClick -= value2;
                }
                _barbtnitmInvoices = value;
                if (_barbtnitmInvoices != null)
                {
                    _barbtnitmInvoices.ItemClick += value2;
                }
            }
        }


        internal virtual BarEditItem baredtitmSuggestions
        {
            get { return _baredtitmSuggestions; }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _baredtitmSuggestions = value;
            }
        }

        internal virtual DevExpress.XtraEditors.Repository.RepositoryItemHyperLinkEdit SuggestionsHyperlink
        {
            get { return _SuggestionsHyperlink; }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _SuggestionsHyperlink = value;

            }
        }
        internal virtual BarButtonItem barbtnitmSyncDBNow
        {
            get { return _barbtnitmSyncDBNow; }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                ItemClickEventHandler value2 = new ItemClickEventHandler(barbtnitmSyncStatus_ItemClick);
                if (_barbtnitmSyncDBNow != null)
                {
                    _barbtnitmSyncDBNow.ItemClick -= value2;
                }
                _barbtnitmSyncDBNow = value;
                if (_barbtnitmSyncDBNow != null)
                {
                    _barbtnitmSyncDBNow.ItemClick += value2;
                }
            }
        }
        internal virtual BarButtonItem barbtnitmRecreateAppointments
        {
            get { return _barbtnitmRecreateAppointments; }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                ItemClickEventHandler value2 = new ItemClickEventHandler(barbtnitmRecreateAppointments_ItemClick);
                if (_barbtnitmRecreateAppointments != null)
                {
                    _barbtnitmRecreateAppointments.ItemClick -= value2;
                }
                _barbtnitmRecreateAppointments = value;
                if (_barbtnitmRecreateAppointments != null)
                {
                    _barbtnitmRecreateAppointments.ItemClick += value2;
                }
            }
        }


        internal virtual BarEditItem baredtitmRemoteSupport
        {
            get { return _baredtitmRemoteSupport; }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _baredtitmRemoteSupport = value;
            }
        }

        internal virtual DevExpress.XtraEditors.Repository.RepositoryItemHyperLinkEdit SuggestionsHyperLinkEdit1
        {
            get { return _SuggestionsHyperLinkEdit1; }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                DevExpress.XtraEditors.Controls.OpenLinkEventHandler value2 = new DevExpress.XtraEditors.Controls.OpenLinkEventHandler(SuggestionsHyperLinkEdit1_OpenLink);
                if (_SuggestionsHyperLinkEdit1 != null)
                {
                    _SuggestionsHyperLinkEdit1.OpenLink -= value2;
                }
                _SuggestionsHyperLinkEdit1 = value;
                if (_SuggestionsHyperLinkEdit1 != null)
                {
                    _SuggestionsHyperLinkEdit1.OpenLink += value2;
                }
            }
        }

        internal virtual DevExpress.XtraEditors.Repository.RepositoryItemHyperLinkEdit RemoteSupportHyperlink
        {
            get { return _RemoteSupportHyperlink; }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                DevExpress.XtraEditors.Controls.OpenLinkEventHandler value2 = new DevExpress.XtraEditors.Controls.OpenLinkEventHandler(RemoteSupportHyperlink_Click);
                if (_RemoteSupportHyperlink != null)
                {
                    _RemoteSupportHyperlink.OpenLink -= value2;
                }
                _RemoteSupportHyperlink = value;
                if (_RemoteSupportHyperlink != null)
                {
                    _RemoteSupportHyperlink.OpenLink += value2;
                }
            }
        }
        internal virtual DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit LocationLookupEdit
        {
            get { return _LocationLookupEdit; }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _LocationLookupEdit = value;
            }
        }

        internal virtual DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit btnRefreshSMSBalance
        {
            get { return _btnRefreshSMSBalance; }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                DevExpress.XtraEditors.Controls.ButtonPressedEventHandler value2 = new DevExpress.XtraEditors.Controls.ButtonPressedEventHandler(RepositoryItemButtonEdit1_ButtonClick);
                if (_btnRefreshSMSBalance != null)
                {
                    _btnRefreshSMSBalance.ButtonClick -= value2;
                }
                _btnRefreshSMSBalance = value;
                if (_btnRefreshSMSBalance != null)
                {
                    _btnRefreshSMSBalance.ButtonClick += value2;
                }
            }
        }

        internal virtual DevExpress.XtraBars.Ribbon.RibbonControl RibbonControl1
        {
            get { return _RibbonControl1; }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _RibbonControl1 = value;
            }
        }

        internal virtual DevExpress.XtraBars.Ribbon.RibbonPage pgeAppointments
        {
            get { return _pgeAppointments; }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _pgeAppointments = value;
            }
        }
        internal virtual DevExpress.XtraBars.Ribbon.RibbonPageGroup pgegrpAppointments
        {
            get { return _pgegrpAppointments; }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _pgegrpAppointments = value;
            }
        }
        internal virtual DevExpress.XtraBars.Ribbon.RibbonPageGroup pgegrpClients
        {
            get { return _pgegrpClients; }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _pgegrpClients = value;
            }
        }
        internal virtual DevExpress.XtraBars.Ribbon.RibbonPageGroup pgegrpFinancial
        {
            get { return _pgegrpFinancial; }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _pgegrpFinancial = value;
            }
        }
        internal virtual DevExpress.XtraBars.Ribbon.RibbonPageGroup pgegrpHelp
        {
            get { return _pgegrpHelp; }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _pgegrpHelp = value;
            }
        }


    }
}
