/*
 * A settings panel that shows whether each of five service client certificates is present, lets
 * the user install one from a .p12/.pfx file or view it, and runs an MBS list update. Data moves
 * in a loop: LoadSettings copies the stored thumbprints from the application settings object into
 * private fields, checks each one with MPCertificateUtil.HasCertificate, records a
 * CertificateStatus and calls RefreshDisplay to colour the labels. An install button passes one of
 * those fields by ref into InstallCertificate. That runs the file and password dialogs, writes the
 * new thumbprint into the field, saves all five fields, then calls LoadSettings again. The
 * constructor only builds the controls and the MBS label, so the status labels keep their designer
 * text until LoadSettings runs.
 */
using System;
using System.Collections.Generic;
using System.ComponentModel;
using System.Diagnostics;
using System.Drawing;
using System.IO;
using System.Runtime.CompilerServices;
using System.Security.Cryptography.X509Certificates;
using System.Windows.Forms;
using DevExpress.XtraEditors;
using vellaLix.Data;
using vellaLix.MPPresenter;


namespace vellaLix.UI
{
    /// <summary>
    /// Each control sits in a private field behind an internal virtual property. For buttons, the
    /// property setter also moves the Click handler, so the handlers work only when buttons are
    /// assigned through these properties, as InitializeComponent does.
    /// </summary>
    public class Options_Certificates : XtraUserControl, IOptionsBase, IOptions_Certificates
    {
        /// <summary>
        /// Per-service state derived in LoadSettings. Installed is set only when the stored
        /// thumbprint is non-empty and the store lookup succeeds; every other case stays
        /// NotInstalled.
        /// </summary>
        internal enum CertificateStatus
        {
            NotInstalled,
            Installed
        }

        private GroupControl _grpPCEHR;

        internal virtual GroupControl grpPCEHR
        {
            get
            {
                return _grpPCEHR;
            }

            // MethodImplOptions.Synchronized makes this instance setter lock on the control
            // instance. Assignments to any of these synchronized properties on one control
            // therefore run one at a time.
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _grpPCEHR = value;
            }
        }

        private GroupControl _grpHI;

        internal virtual GroupControl grpHI
        {
            get
            {
                return _grpHI;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _grpHI = value;
            }
        }

        private LabelControl _LabelControl2;

        internal virtual LabelControl LabelControl2
        {
            get
            {
                return _LabelControl2;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _LabelControl2 = value;
            }
        }

        private LabelControl _LabelControl3;

        internal virtual LabelControl LabelControl3
        {
            get
            {
                return _LabelControl3;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _LabelControl3 = value;
            }
        }

        private SimpleButton _btnInstallHICertificate;

        internal virtual SimpleButton btnInstallHICertificate
        {
            get
            {
                return _btnInstallHICertificate;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                // The old button is unsubscribed before the field is replaced, so the handler is
                // attached to at most one button. Assigning null just removes the subscription,
                // and assigning the same button again leaves it with a single subscription.
                EventHandler eventHandler = btnInstallHICertificate_Click;
                if (_btnInstallHICertificate != null)
                {
                    _btnInstallHICertificate.Click -= eventHandler;
                }

                _btnInstallHICertificate = value;
                if (_btnInstallHICertificate != null)
                {
                    _btnInstallHICertificate.Click += eventHandler;
                }
            }
        }

        private SimpleButton _btnInstallPCEHRCertificate;

        internal virtual SimpleButton btnInstallPCEHRCertificate
        {
            get
            {
                return _btnInstallPCEHRCertificate;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                // Same detach-then-attach wiring as the HI button, bound to the PCEHR install
                // handler.
                EventHandler eventHandler = btnInstallPCEHRCertificate_Click;
                if (_btnInstallPCEHRCertificate != null)
                {
                    _btnInstallPCEHRCertificate.Click -= eventHandler;
                }

                _btnInstallPCEHRCertificate = value;
                if (_btnInstallPCEHRCertificate != null)
                {
                    _btnInstallPCEHRCertificate.Click += eventHandler;
                }
            }
        }

        private LabelControl _HICertificateStatusLabel;

        internal virtual LabelControl HICertificateStatusLabel
        {
            get
            {
                return _HICertificateStatusLabel;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _HICertificateStatusLabel = value;
            }
        }

        private LabelControl _PCEHRCertificateStatusLabel;

        internal virtual LabelControl PCEHRCertificateStatusLabel
        {
            get
            {
                return _PCEHRCertificateStatusLabel;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _PCEHRCertificateStatusLabel = value;
            }
        }

        private OpenFileDialog _OpenFileDialog;

        internal virtual OpenFileDialog OpenFileDialog
        {
            get
            {
                return _OpenFileDialog;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _OpenFileDialog = value;
            }
        }

        private GroupControl _grpMBS;

        internal virtual GroupControl grpMBS
        {
            get
            {
                return _grpMBS;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _grpMBS = value;
            }
        }

        private SimpleButton _btnMBSUpdate;

        internal virtual SimpleButton btnMBSUpdate
        {
            get
            {
                return _btnMBSUpdate;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                // Same wiring pattern. This button's Enabled state is later set from the user's
                // EditMBSItems permission in LoadSettings.
                EventHandler eventHandler = btnMBSUpdate_Click;
                if (_btnMBSUpdate != null)
                {
                    _btnMBSUpdate.Click -= eventHandler;
                }

                _btnMBSUpdate = value;
                if (_btnMBSUpdate != null)
                {
                    _btnMBSUpdate.Click += eventHandler;
                }
            }
        }

        private GroupControl _grpMedicareClaiming;

        internal virtual GroupControl grpMedicareClaiming
        {
            get
            {
                return _grpMedicareClaiming;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _grpMedicareClaiming = value;
            }
        }

        private SimpleButton _btnInstallMedicareOnlineCertificate;

        internal virtual SimpleButton btnInstallMedicareOnlineCertificate
        {
            get
            {
                return _btnInstallMedicareOnlineCertificate;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler eventHandler = btnInstallMedicareOnlineCertificate_Click;
                if (_btnInstallMedicareOnlineCertificate != null)
                {
                    _btnInstallMedicareOnlineCertificate.Click -= eventHandler;
                }

                _btnInstallMedicareOnlineCertificate = value;
                if (_btnInstallMedicareOnlineCertificate != null)
                {
                    _btnInstallMedicareOnlineCertificate.Click += eventHandler;
                }
            }
        }

        private LabelControl _MedicareOnlineCertificateLabelControl;

        internal virtual LabelControl MedicareOnlineCertificateLabelControl
        {
            get
            {
                return _MedicareOnlineCertificateLabelControl;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _MedicareOnlineCertificateLabelControl = value;
            }
        }

        private SimpleButton _btnCheckMedicareCertificate;

        internal virtual SimpleButton btnCheckMedicareCertificate
        {
            get
            {
                return _btnCheckMedicareCertificate;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                // The handler wired here is btnCheckRegistration_Click, whose name does not follow
                // the button's name. Renaming either one must keep this link.
                EventHandler eventHandler = btnCheckRegistration_Click;
                if (_btnCheckMedicareCertificate != null)
                {
                    _btnCheckMedicareCertificate.Click -= eventHandler;
                }

                _btnCheckMedicareCertificate = value;
                if (_btnCheckMedicareCertificate != null)
                {
                    _btnCheckMedicareCertificate.Click += eventHandler;
                }
            }
        }

        private GroupControl _grpReferralNet;

        internal virtual GroupControl grpReferralNet
        {
            get
            {
                return _grpReferralNet;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _grpReferralNet = value;
            }
        }

        private SimpleButton _btnReferralNetInstall;

        internal virtual SimpleButton btnReferralNetInstall
        {
            get
            {
                return _btnReferralNetInstall;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                // Same wiring pattern. The handler installs into
                // _ReferralNetCertificateThumbprint.
                EventHandler eventHandler = btnReferralNetInstall_Click;
                if (_btnReferralNetInstall != null)
                {
                    _btnReferralNetInstall.Click -= eventHandler;
                }

                _btnReferralNetInstall = value;
                if (_btnReferralNetInstall != null)
                {
                    _btnReferralNetInstall.Click += eventHandler;
                }
            }
        }

        private LabelControl _ReferralNetCertificateStatusLabel;

        internal virtual LabelControl ReferralNetCertificateStatusLabel
        {
            get
            {
                return _ReferralNetCertificateStatusLabel;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _ReferralNetCertificateStatusLabel = value;
            }
        }

        private LabelControl _LabelControl4;

        internal virtual LabelControl LabelControl4
        {
            get
            {
                return _LabelControl4;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _LabelControl4 = value;
            }
        }

        private LabelControl _LabelControl5;

        internal virtual LabelControl LabelControl5
        {
            get
            {
                return _LabelControl5;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _LabelControl5 = value;
            }
        }

        private LabelControl _lblMBSHistory;

        internal virtual LabelControl lblMBSHistory
        {
            get
            {
                return _lblMBSHistory;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _lblMBSHistory = value;
            }
        }

        private GroupControl _grpVelviTia;

        internal virtual GroupControl grpVelviTia
        {
            get
            {
                return _grpVelviTia;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _grpVelviTia = value;
            }
        }

        private SimpleButton _btnVelviTiaCertInstall;

        internal virtual SimpleButton btnVelviTiaCertInstall
        {
            get
            {
                return _btnVelviTiaCertInstall;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                // Same wiring pattern. The handler installs into _VelviTiaCertificateThumbprint.
                EventHandler eventHandler = btnVelviTiaCertInstall_Click;
                if (_btnVelviTiaCertInstall != null)
                {
                    _btnVelviTiaCertInstall.Click -= eventHandler;
                }

                _btnVelviTiaCertInstall = value;
                if (_btnVelviTiaCertInstall != null)
                {
                    _btnVelviTiaCertInstall.Click += eventHandler;
                }
            }
        }

        private LabelControl _VelviTiaCertificateStatusLabel;

        internal virtual LabelControl VelviTiaCertificateStatusLabel
        {
            get
            {
                return _VelviTiaCertificateStatusLabel;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _VelviTiaCertificateStatusLabel = value;
            }
        }

        private LabelControl _LabelControl6;

        internal virtual LabelControl LabelControl6
        {
            get
            {
                return _LabelControl6;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _LabelControl6 = value;
            }
        }

        private SimpleButton _btnViewMedicareCertificate;

        internal virtual SimpleButton btnViewMedicareCertificate
        {
            get
            {
                return _btnViewMedicareCertificate;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                // View handlers pass the thumbprint currently held in the matching private field
                // to MPCertificateUtil.ViewCertificate.
                EventHandler eventHandler = btnViewMedicareCertificate_Click;
                if (_btnViewMedicareCertificate != null)
                {
                    _btnViewMedicareCertificate.Click -= eventHandler;
                }

                _btnViewMedicareCertificate = value;
                if (_btnViewMedicareCertificate != null)
                {
                    _btnViewMedicareCertificate.Click += eventHandler;
                }
            }
        }

        private SimpleButton _btnViewHICertificate;

        internal virtual SimpleButton btnViewHICertificate
        {
            get
            {
                return _btnViewHICertificate;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler eventHandler = btnViewHICertificate_Click;
                if (_btnViewHICertificate != null)
                {
                    _btnViewHICertificate.Click -= eventHandler;
                }

                _btnViewHICertificate = value;
                if (_btnViewHICertificate != null)
                {
                    _btnViewHICertificate.Click += eventHandler;
                }
            }
        }

        private SimpleButton _btnViewMHRCertificate;

        internal virtual SimpleButton btnViewMHRCertificate
        {
            get
            {
                return _btnViewMHRCertificate;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler eventHandler = btnViewMHRCertificate_Click;
                if (_btnViewMHRCertificate != null)
                {
                    _btnViewMHRCertificate.Click -= eventHandler;
                }

                _btnViewMHRCertificate = value;
                if (_btnViewMHRCertificate != null)
                {
                    _btnViewMHRCertificate.Click += eventHandler;
                }
            }
        }

        private SimpleButton _btnViewReferralnetCertificate;

        internal virtual SimpleButton btnViewReferralnetCertificate
        {
            get
            {
                return _btnViewReferralnetCertificate;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler eventHandler = btnViewReferralnetCertificate_Click;
                if (_btnViewReferralnetCertificate != null)
                {
                    _btnViewReferralnetCertificate.Click -= eventHandler;
                }

                _btnViewReferralnetCertificate = value;
                if (_btnViewReferralnetCertificate != null)
                {
                    _btnViewReferralnetCertificate.Click += eventHandler;
                }
            }
        }

        private SimpleButton _btnViewVelviTiaCertificate;

        internal virtual SimpleButton btnViewVelviTiaCertificate
        {
            get
            {
                return _btnViewVelviTiaCertificate;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler eventHandler = btnViewVelviTiaCertificate_Click;
                if (_btnViewVelviTiaCertificate != null)
                {
                    _btnViewVelviTiaCertificate.Click -= eventHandler;
                }

                _btnViewVelviTiaCertificate = value;
                if (_btnViewVelviTiaCertificate != null)
                {
                    _btnViewVelviTiaCertificate.Click += eventHandler;
                }
            }
        }

        /// <summary>
        /// Created once in the constructor. The MBS update button calls Process on it, and the
        /// history label shows its GetHistoryInfo text.
        /// </summary>
        private ImportBase MBS;


        public Options_Certificates()
        {

            // This must run first, because it creates lblMBSHistory, which UpdateHistoryLabel
            // writes to below.
            InitializeComponent();
            // MBS must exist before UpdateHistoryLabel, which dereferences it.
            MBS = new ImportBase("MBS");
            UpdateHistoryLabel();

        }

        /// <summary>
        /// Rebuilds all status state from persisted settings and the certificate store, then
        /// repaints. Both the install flow and outside callers use it, so it must not depend on
        /// earlier field values.
        /// </summary>
        public void LoadSettings()
        {

            //default to not installed
            _hiCertificateStatus = CertificateStatus.NotInstalled;
            // Every status is reset first, so a status left at Installed from an earlier call
            // cannot survive once a thumbprint is cleared or its certificate is no longer found.
            _pcehrCertificateStatus = CertificateStatus.NotInstalled;
            _medicareOnlineCertificateStatus = CertificateStatus.NotInstalled;
            _referralNetCertificateStatus = CertificateStatus.NotInstalled;
            _velviTiaCertificateStatus = CertificateStatus.NotInstalled;

            // This settings object is the same one SaveSettings writes to, so a save followed by
            // LoadSettings reads back the values just stored.
            MPSettings settings = My.MyApplication.MPS;

            //load thumbprints
            _HIServiceCertificateThumbprint = settings.HIServiceCertificateThumbprint;
            // The stored key names differ from the field names. For example,
            // MyHealthRecordServiceCertificateThumbprint feeds the PCEHR field, and
            // MedicareCertificateThumbprint feeds _medicareCertificateThumbprint.
            _PCEHRServiceCertificateThumbprint = settings.MyHealthRecordServiceCertificateThumbprint;
            _ReferralNetCertificateThumbprint = settings.ReferralNetCertificateThumbprint;
            _medicareCertificateThumbprint = settings.MedicareCertificateThumbprint;
            _VelviTiaCertificateThumbprint = settings.VelviTiaCertificateThumbprint;

            // IsNullOrEmpty short-circuits the check. A null thumbprint never reaches
            // HasCertificate and stays NotInstalled. A stored thumbprint whose certificate
            // HasCertificate reports as absent also stays NotInstalled, so the label tracks the
            // store and not just the settings.
            if ((!string.IsNullOrEmpty(_HIServiceCertificateThumbprint) && MPCertificateUtil.HasCertificate(_HIServiceCertificateThumbprint)))
            {
                _hiCertificateStatus = CertificateStatus.Installed;
            }

            if ((!string.IsNullOrEmpty(_PCEHRServiceCertificateThumbprint) && MPCertificateUtil.HasCertificate(_PCEHRServiceCertificateThumbprint)))
            {
                _pcehrCertificateStatus = CertificateStatus.Installed;
            }

            // The same two-part test applies to the other four services, each one independent, so
            // any mix of Installed and NotInstalled is possible.
            if ((!string.IsNullOrEmpty(_medicareCertificateThumbprint) && MPCertificateUtil.HasCertificate(_medicareCertificateThumbprint)))
            {
                _medicareOnlineCertificateStatus = CertificateStatus.Installed;
            }
            if ((!string.IsNullOrEmpty(_ReferralNetCertificateThumbprint) && MPCertificateUtil.HasCertificate(_ReferralNetCertificateThumbprint)))
            {
                _referralNetCertificateStatus = CertificateStatus.Installed;
            }
            if ((!string.IsNullOrEmpty(_VelviTiaCertificateThumbprint) && MPCertificateUtil.HasCertificate(_VelviTiaCertificateThumbprint)))
            {
                _velviTiaCertificateStatus = CertificateStatus.Installed;
            }

            //they can only update their mbs info if this permission has been set for them.
            this.btnMBSUpdate.Enabled = PermissionsManager.HasPermission(UserPermissions.EditMBSItems);

            // Called last so the labels and the Medicare check button reflect the statuses just
            // computed above.
            RefreshDisplay();

        }

        /// <summary>
        /// Persists the five thumbprint fields while the main form's wait dialog is shown. The
        /// install flow calls it right after a successful install, and ApplyChanges and
        /// IOptionsBase.SaveSettings also call it.
        /// </summary>
        internal void SaveSettings()
        {
            //show waiting dialog
            My.MyProject.Forms.MainForm.ShowNewWaitDialog("Processing certificate");

            //save thumbprints
            MPSettings settings = My.MyApplication.MPS;
            // All five fields are written, not only the one that changed. After LoadSettings the
            // other four equal the stored values, so rewriting them leaves them unchanged.
            settings.HIServiceCertificateThumbprint = _HIServiceCertificateThumbprint;
            settings.MyHealthRecordServiceCertificateThumbprint = _PCEHRServiceCertificateThumbprint;
            settings.MedicareCertificateThumbprint = _medicareCertificateThumbprint;
            settings.ReferralNetCertificateThumbprint = _ReferralNetCertificateThumbprint;
            settings.VelviTiaCertificateThumbprint = _VelviTiaCertificateThumbprint;

            // Nothing is persisted until this call. Setting the properties above only changes the
            // in-memory settings object.
            settings.SaveSettings();

            // Closes the wait dialog opened at the start of this method.
            My.MyProject.Forms.MainForm.HideNewWaitDialog();
        }

        /// <summary>
        /// Explicit interface implementation, so a call through IOptionsBase runs the same internal
        /// SaveSettings path as calls made inside the class.
        /// </summary>
        void IOptionsBase.SaveSettings()
        {
            SaveSettings();
        }

        #region " certificate installation "

        /// <summary>
        /// Wraps the dialog and install flow for one service. The ref parameter is a backing field,
        /// such as _HIServiceCertificateThumbprint, so a successful install updates that field
        /// before anything is saved.
        /// </summary>
        private void InstallCertificate(ref string thumbprint)
        {
            try
            {
                // Exceptions other than the password failure handled inside
                // ProcessCertificateWithThumbprint end up in the catch below.
                ProcessCertificateWithThumbprint(ref thumbprint);
            }
            catch (Exception)
            {
            }
            finally
            {
                // Runs on success, cancel or error. It reloads thumbprints from settings and
                // re-checks the store, so the labels show what is actually persisted and
                // installed, not what was attempted.
                LoadSettings();
            }
        }

        /// <summary>
        /// Prompts for a certificate file, then a password, and installs it. Cancelling either
        /// dialog returns with the thumbprint unchanged and nothing saved.
        /// </summary>
        private void ProcessCertificateWithThumbprint(ref string thumbprint)
        {

            // Reuses the one OpenFileDialog created in InitializeComponent. Title and Filter are
            // set again on every call.
            OpenFileDialog fileDialog = OpenFileDialog;
            fileDialog.Title = "Select certificate file";
            // The filter has a description and a pattern list split by '|'. A single entry offers
            // both .p12 and .pfx files.
            fileDialog.Filter = "PKI Certificate (*.p12;*.pfx)|*.p12;*.pfx";

            // Any result other than OK skips the whole install, and the caller still runs
            // LoadSettings.
            if (fileDialog.ShowDialog() == System.Windows.Forms.DialogResult.OK)
            {
                FileInfo file = new FileInfo((fileDialog.FileName));
                // A new password dialog is created on each install attempt.
                PasswordDialog passwordForm = new PasswordDialog();

                //ignore process if its cancelled by the user
                if (passwordForm.ShowDialog() == System.Windows.Forms.DialogResult.OK)
                {
                    // The passcode goes straight into MPCertificateUtil.InstallCertificate and is
                    // not kept in any field.
                    string password = passwordForm.Passcode;
                    try
                    {
                        // The returned X509Certificate2 supplies the thumbprint that identifies
                        // the installed certificate in later HasCertificate and ViewCertificate
                        // calls.
                        X509Certificate2 certificate = MPCertificateUtil.InstallCertificate((file), password);

                        // Writing through the ref updates the chosen backing field. This must
                        // happen before SaveSettings, which copies the fields into settings; in
                        // the other order the old thumbprint would be persisted.
                        thumbprint = certificate.Thumbprint;

                        //immediately save certificate
                        SaveSettings();
                    }
                    catch (System.Security.Cryptography.CryptographicException)
                    {
                        // A CryptographicException from the install is reported as a wrong
                        // password. The thumbprint is left as it was and nothing is saved.
                        XtraMessageBox.Show("The password entered was incorrect.", "Installation failed", MessageBoxButtons.OK, MessageBoxIcon.Exclamation);
                    }
                }
            }
        }
        #endregion

        /// <summary>
        /// The status fields are written only by LoadSettings and read only by RefreshDisplay.
        /// </summary>
        CertificateStatus _hiCertificateStatus;
        CertificateStatus _pcehrCertificateStatus;
        CertificateStatus _medicareOnlineCertificateStatus;
        internal CertificateStatus _referralNetCertificateStatus;
        internal CertificateStatus _velviTiaCertificateStatus;

        /// <summary>
        /// Maps each status to label text and colour: Installed is green and anything else is "Not
        /// installed" in red. Only the Medicare branch also changes a button.
        /// </summary>
        private void RefreshDisplay()
        {
            //hi service
            if ((_hiCertificateStatus == CertificateStatus.Installed))
            {
                HICertificateStatusLabel.Text = "Installed";
                HICertificateStatusLabel.Appearance.ForeColor = Color.Green;
            }
            else
            {
                HICertificateStatusLabel.Text = "Not installed";
                HICertificateStatusLabel.Appearance.ForeColor = Color.Red;
            }

            //pcehr
            if ((_pcehrCertificateStatus == CertificateStatus.Installed))
            {
                PCEHRCertificateStatusLabel.Text = "Installed";
                PCEHRCertificateStatusLabel.Appearance.ForeColor = Color.Green;
            }
            else
            {
                PCEHRCertificateStatusLabel.Text = "Not installed";
                PCEHRCertificateStatusLabel.Appearance.ForeColor = Color.Red;
            }

            //medicare online
            if ((_medicareOnlineCertificateStatus == CertificateStatus.Installed))
            {
                MedicareOnlineCertificateLabelControl.Text = "Installed";
                MedicareOnlineCertificateLabelControl.Appearance.ForeColor = Color.Green;
                // The check button is usable only while the Medicare certificate is found. Its
                // handler calls WhoAmI and shows the returned HTML.
                btnCheckMedicareCertificate.Enabled = true;
            }
            else
            {
                MedicareOnlineCertificateLabelControl.Text = "Not installed";
                MedicareOnlineCertificateLabelControl.Appearance.ForeColor = Color.Red;
                btnCheckMedicareCertificate.Enabled = false;
            }

            if ((_referralNetCertificateStatus == CertificateStatus.Installed))
            {
                ReferralNetCertificateStatusLabel.Text = "Installed";
                ReferralNetCertificateStatusLabel.Appearance.ForeColor = Color.Green;
            }
            else
            {
                ReferralNetCertificateStatusLabel.Text = "Not installed";
                ReferralNetCertificateStatusLabel.Appearance.ForeColor = Color.Red;
            }



            //velvitia
            if ((_velviTiaCertificateStatus == CertificateStatus.Installed))
            {
                VelviTiaCertificateStatusLabel.Text = "Installed";
                VelviTiaCertificateStatusLabel.Appearance.ForeColor = Color.Green;
            }
            else
            {
                VelviTiaCertificateStatusLabel.Text = "Not installed";
                VelviTiaCertificateStatusLabel.Appearance.ForeColor = Color.Red;
            }
        }

        private string _HIServiceCertificateThumbprint;

        /// <summary>
        /// Public access to the same field that the HI install handler passes by ref, so a value
        /// set here is what SaveSettings persists, unless LoadSettings reloads it first.
        /// </summary>
        public string HIServiceCertificateThumbprint
        {
            get
            {
                return _HIServiceCertificateThumbprint;
            }
            set
            {
                _HIServiceCertificateThumbprint = value;
            }
        }

        private string _PCEHRServiceCertificateThumbprint;

        public string PCEHRServiceCertificateThumbprint
        {
            get
            {
                return _PCEHRServiceCertificateThumbprint;
            }
            set
            {
                _PCEHRServiceCertificateThumbprint = value;
            }
        }

        private string _medicareCertificateThumbprint;

        /// <summary>
        /// This property gets and sets _medicareCertificateThumbprint, the same value SaveSettings
        /// stores as MedicareCertificateThumbprint and the Medicare view button passes to
        /// ViewCertificate.
        /// </summary>
        public string MedicareOnlineCertificateLocation
        {
            get
            {
                return _medicareCertificateThumbprint;
            }
            set
            {
                _medicareCertificateThumbprint = value;
            }
        }

        private string _MedicareCertificateFileName;

        public string MedicareOnlineCertificateFileName
        {
            get
            {
                return _MedicareCertificateFileName;
            }
            set
            {
                _MedicareCertificateFileName = value;
            }
        }

        private string _MedicareCertificatePassword;

        public string MedicareOnlineCertificatePassword
        {
            get
            {
                return _MedicareCertificatePassword;
            }
            set
            {
                _MedicareCertificatePassword = value;
            }
        }

        private string _ReferralNetCertificateThumbprint;
        /// <summary>
        /// Backs the ReferralNet install and view buttons and the ReferralNetCertificateThumbprint
        /// setting.
        /// </summary>
        public string ReferralNetCertificateThumbprint
        {
            get
            {
                return _ReferralNetCertificateThumbprint;
            }
            set
            {
                _ReferralNetCertificateThumbprint = value;
            }
        }

        private string _VelviTiaCertificateThumbprint;
        /// <summary>
        /// Backs the VelviTia install and view buttons and the VelviTiaCertificateThumbprint
        /// setting.
        /// </summary>
        public string VelviTiaCertificateThumbprint
        {
            get
            {
                return _VelviTiaCertificateThumbprint;
            }
            set
            {
                _VelviTiaCertificateThumbprint = value;
            }
        }

        /// <summary>
        /// Builds the panel and stacks the groups vertically. Medicare is at y=10, with the HI
        /// group at 102 (10+86 plus a 6-pixel gap), then PCEHR at 194, ReferralNet at 286, VelviTia
        /// at 382 and MBS at 468. The HI and PCEHR groups and their buttons start disabled. Buttons
        /// sit at x=366 with width 126, ending at 492 inside a group 506 wide. They are anchored
        /// Top|Right, so they follow the right edge when the group stretches. BeginInit and
        /// SuspendLayout defer layout until every property is set.
        /// </summary>
        private void InitializeComponent()
        {
            grpHI = new GroupControl();
            btnViewHICertificate = new SimpleButton();
            btnInstallHICertificate = new SimpleButton();
            HICertificateStatusLabel = new LabelControl();
            LabelControl3 = new LabelControl();
            grpPCEHR = new GroupControl();
            btnViewMHRCertificate = new SimpleButton();
            btnInstallPCEHRCertificate = new SimpleButton();
            PCEHRCertificateStatusLabel = new LabelControl();
            LabelControl2 = new LabelControl();
            OpenFileDialog = new System.Windows.Forms.OpenFileDialog();
            grpMBS = new GroupControl();
            lblMBSHistory = new LabelControl();
            btnMBSUpdate = new SimpleButton();
            grpMedicareClaiming = new GroupControl();
            btnViewMedicareCertificate = new SimpleButton();
            btnCheckMedicareCertificate = new SimpleButton();
            btnInstallMedicareOnlineCertificate = new SimpleButton();
            MedicareOnlineCertificateLabelControl = new LabelControl();
            LabelControl5 = new LabelControl();
            grpReferralNet = new GroupControl();
            btnViewReferralnetCertificate = new SimpleButton();
            btnReferralNetInstall = new SimpleButton();
            ReferralNetCertificateStatusLabel = new LabelControl();
            LabelControl4 = new LabelControl();
            grpVelviTia = new GroupControl();
            btnViewVelviTiaCertificate = new SimpleButton();
            btnVelviTiaCertInstall = new SimpleButton();
            VelviTiaCertificateStatusLabel = new LabelControl();
            LabelControl6 = new LabelControl();
            ((ISupportInitialize)grpHI).BeginInit();
            grpHI.SuspendLayout();
            ((ISupportInitialize)grpPCEHR).BeginInit();
            grpPCEHR.SuspendLayout();
            ((ISupportInitialize)grpMBS).BeginInit();
            grpMBS.SuspendLayout();
            ((ISupportInitialize)grpMedicareClaiming).BeginInit();
            grpMedicareClaiming.SuspendLayout();
            ((ISupportInitialize)grpReferralNet).BeginInit();
            grpReferralNet.SuspendLayout();
            ((ISupportInitialize)grpVelviTia).BeginInit();
            grpVelviTia.SuspendLayout();
            SuspendLayout();
            //
            // grpHI
            //
            grpHI.Anchor = AnchorStyles.Top | AnchorStyles.Left | AnchorStyles.Right;
            grpHI.Controls.Add(btnViewHICertificate);
            grpHI.Controls.Add(btnInstallHICertificate);
            grpHI.Controls.Add(HICertificateStatusLabel);
            grpHI.Controls.Add(LabelControl3);
            grpHI.Enabled = false;
            grpHI.Location = new System.Drawing.Point(11, 102);
            grpHI.Name = "grpHI";
            grpHI.Size = new System.Drawing.Size(506, 86);
            grpHI.TabIndex = 27;
            grpHI.Text = "Health Identifier Service (Not available)";
            //
            // btnViewHICertificate
            //
            btnViewHICertificate.Anchor = AnchorStyles.Top | AnchorStyles.Right;
            btnViewHICertificate.Enabled = false;
            btnViewHICertificate.Location = new System.Drawing.Point(366, 52);
            btnViewHICertificate.Name = "btnViewHICertificate";
            btnViewHICertificate.Size = new System.Drawing.Size(126, 23);
            btnViewHICertificate.TabIndex = 34;
            btnViewHICertificate.Text = "View Certificate";
            //
            // btnInstallHICertificate
            //
            btnInstallHICertificate.Anchor = AnchorStyles.Top | AnchorStyles.Right;
            btnInstallHICertificate.Enabled = false;
            btnInstallHICertificate.Location = new System.Drawing.Point(366, 23);
            btnInstallHICertificate.Name = "btnInstallHICertificate";
            btnInstallHICertificate.Size = new System.Drawing.Size(126, 23);
            btnInstallHICertificate.TabIndex = 28;
            btnInstallHICertificate.Text = "Install Certificate";
            //
            // HICertificateStatusLabel
            //
            HICertificateStatusLabel.Location = new System.Drawing.Point(112, 33);
            HICertificateStatusLabel.Name = "HICertificateStatusLabel";
            HICertificateStatusLabel.Size = new System.Drawing.Size(41, 13);
            HICertificateStatusLabel.TabIndex = 27;
            HICertificateStatusLabel.Text = "Installed";
            //
            // LabelControl3
            //
            LabelControl3.Appearance.Options.UseTextOptions = true;
            LabelControl3.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap;
            LabelControl3.AutoSizeMode = LabelAutoSizeMode.None;
            LabelControl3.Location = new System.Drawing.Point(11, 28);
            LabelControl3.Name = "LabelControl3";
            LabelControl3.Size = new System.Drawing.Size(95, 24);
            LabelControl3.TabIndex = 25;
            LabelControl3.Text = "Certificate status:";
            //
            // grpPCEHR
            //
            grpPCEHR.Anchor = AnchorStyles.Top | AnchorStyles.Left | AnchorStyles.Right;
            grpPCEHR.Controls.Add(btnViewMHRCertificate);
            grpPCEHR.Controls.Add(btnInstallPCEHRCertificate);
            grpPCEHR.Controls.Add(PCEHRCertificateStatusLabel);
            grpPCEHR.Controls.Add(LabelControl2);
            grpPCEHR.Enabled = false;
            grpPCEHR.Location = new System.Drawing.Point(11, 194);
            grpPCEHR.Name = "grpPCEHR";
            grpPCEHR.Size = new System.Drawing.Size(506, 86);
            grpPCEHR.TabIndex = 29;
            grpPCEHR.TabStop = true;
            grpPCEHR.Text = "My Health Record Service (Not available)";
            //
            // btnViewMHRCertificate
            //
            btnViewMHRCertificate.Anchor = AnchorStyles.Top | AnchorStyles.Right;
            btnViewMHRCertificate.Enabled = false;
            btnViewMHRCertificate.Location = new System.Drawing.Point(366, 52);
            btnViewMHRCertificate.Name = "btnViewMHRCertificate";
            btnViewMHRCertificate.Size = new System.Drawing.Size(126, 23);
            btnViewMHRCertificate.TabIndex = 34;
            btnViewMHRCertificate.Text = "View Certificate";
            //
            // btnInstallPCEHRCertificate
            //
            btnInstallPCEHRCertificate.Anchor = AnchorStyles.Top | AnchorStyles.Right;
            btnInstallPCEHRCertificate.Enabled = false;
            btnInstallPCEHRCertificate.Location = new System.Drawing.Point(366, 23);
            btnInstallPCEHRCertificate.Name = "btnInstallPCEHRCertificate";
            btnInstallPCEHRCertificate.Size = new System.Drawing.Size(126, 23);
            btnInstallPCEHRCertificate.TabIndex = 28;
            btnInstallPCEHRCertificate.Text = "Install Certificate";
            //
            // PCEHRCertificateStatusLabel
            //
            PCEHRCertificateStatusLabel.Location = new System.Drawing.Point(112, 33);
            PCEHRCertificateStatusLabel.Name = "PCEHRCertificateStatusLabel";
            PCEHRCertificateStatusLabel.Size = new System.Drawing.Size(41, 13);
            PCEHRCertificateStatusLabel.TabIndex = 27;
            PCEHRCertificateStatusLabel.Text = "Installed";
            //
            // LabelControl2
            //
            LabelControl2.Appearance.Options.UseTextOptions = true;
            LabelControl2.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap;
            LabelControl2.AutoSizeMode = LabelAutoSizeMode.None;
            LabelControl2.Location = new System.Drawing.Point(11, 28);
            LabelControl2.Name = "LabelControl2";
            LabelControl2.Size = new System.Drawing.Size(95, 24);
            LabelControl2.TabIndex = 25;
            LabelControl2.Text = "Certificate status:";
            //
            // grpMBS
            //
            grpMBS.Anchor = AnchorStyles.Top | AnchorStyles.Left | AnchorStyles.Right;
            grpMBS.Controls.Add(lblMBSHistory);
            grpMBS.Controls.Add(btnMBSUpdate);
            grpMBS.Location = new System.Drawing.Point(11, 468);
            grpMBS.Name = "grpMBS";
            grpMBS.Size = new System.Drawing.Size(506, 86);
            grpMBS.TabIndex = 30;
            grpMBS.TabStop = true;
            grpMBS.Text = "MBS (Medical Benefits Scheme)";
            //
            // lblMBSHistory
            //
            lblMBSHistory.Location = new System.Drawing.Point(11, 29);
            lblMBSHistory.Name = "lblMBSHistory";
            lblMBSHistory.Size = new System.Drawing.Size(83, 13);
            lblMBSHistory.TabIndex = 29;
            lblMBSHistory.Text = "No History Found";
            //
            // btnMBSUpdate
            //
            btnMBSUpdate.Anchor = AnchorStyles.Top | AnchorStyles.Right;
            btnMBSUpdate.Location = new System.Drawing.Point(366, 29);
            btnMBSUpdate.Name = "btnMBSUpdate";
            btnMBSUpdate.Size = new System.Drawing.Size(126, 23);
            btnMBSUpdate.TabIndex = 28;
            btnMBSUpdate.Text = "Update MBS List";
            //
            // grpMedicareClaiming
            //
            grpMedicareClaiming.Anchor = AnchorStyles.Top | AnchorStyles.Left | AnchorStyles.Right;
            grpMedicareClaiming.Controls.Add(btnViewMedicareCertificate);
            grpMedicareClaiming.Controls.Add(btnCheckMedicareCertificate);
            grpMedicareClaiming.Controls.Add(btnInstallMedicareOnlineCertificate);
            grpMedicareClaiming.Controls.Add(MedicareOnlineCertificateLabelControl);
            grpMedicareClaiming.Controls.Add(LabelControl5);
            grpMedicareClaiming.Location = new System.Drawing.Point(11, 10);
            grpMedicareClaiming.Name = "grpMedicareClaiming";
            grpMedicareClaiming.Size = new System.Drawing.Size(506, 86);
            grpMedicareClaiming.TabIndex = 31;
            grpMedicareClaiming.TabStop = true;
            grpMedicareClaiming.Text = "Medicare Online Claiming";
            //
            // btnViewMedicareCertificate
            //
            btnViewMedicareCertificate.Anchor = AnchorStyles.Top | AnchorStyles.Right;
            btnViewMedicareCertificate.Location = new System.Drawing.Point(366, 50);
            btnViewMedicareCertificate.Name = "btnViewMedicareCertificate";
            btnViewMedicareCertificate.Size = new System.Drawing.Size(126, 23);
            btnViewMedicareCertificate.TabIndex = 34;
            btnViewMedicareCertificate.Text = "View Certificate";
            //
            // btnCheckMedicareCertificate
            //
            btnCheckMedicareCertificate.Anchor = AnchorStyles.Top | AnchorStyles.Right;
            btnCheckMedicareCertificate.Location = new System.Drawing.Point(234, 50);
            btnCheckMedicareCertificate.Name = "btnCheckMedicareCertificate";
            btnCheckMedicareCertificate.Size = new System.Drawing.Size(126, 23);
            btnCheckMedicareCertificate.TabIndex = 34;
            btnCheckMedicareCertificate.Text = "Check Certificate";
            //
            // btnInstallMedicareOnlineCertificate
            //
            btnInstallMedicareOnlineCertificate.Anchor = AnchorStyles.Top | AnchorStyles.Right;
            btnInstallMedicareOnlineCertificate.Location = new System.Drawing.Point(366, 21);
            btnInstallMedicareOnlineCertificate.Name = "btnInstallMedicareOnlineCertificate";
            btnInstallMedicareOnlineCertificate.Size = new System.Drawing.Size(126, 23);
            btnInstallMedicareOnlineCertificate.TabIndex = 33;
            btnInstallMedicareOnlineCertificate.Text = "Install Certificate";
            //
            // MedicareOnlineCertificateLabelControl
            //
            MedicareOnlineCertificateLabelControl.Location = new System.Drawing.Point(112, 41);
            MedicareOnlineCertificateLabelControl.Name = "MedicareOnlineCertificateLabelControl";
            MedicareOnlineCertificateLabelControl.Size = new System.Drawing.Size(41, 13);
            MedicareOnlineCertificateLabelControl.TabIndex = 32;
            MedicareOnlineCertificateLabelControl.Text = "Installed";
            //
            // LabelControl5
            //
            LabelControl5.Appearance.Options.UseTextOptions = true;
            LabelControl5.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap;
            LabelControl5.AutoSizeMode = LabelAutoSizeMode.None;
            LabelControl5.Location = new System.Drawing.Point(11, 36);
            LabelControl5.Name = "LabelControl5";
            LabelControl5.Size = new System.Drawing.Size(95, 24);
            LabelControl5.TabIndex = 31;
            LabelControl5.Text = "Certificate status:";
            //
            // grpReferralNet
            //
            grpReferralNet.Anchor = AnchorStyles.Top | AnchorStyles.Left | AnchorStyles.Right;
            grpReferralNet.Controls.Add(btnViewReferralnetCertificate);
            grpReferralNet.Controls.Add(btnReferralNetInstall);
            grpReferralNet.Controls.Add(ReferralNetCertificateStatusLabel);
            grpReferralNet.Controls.Add(LabelControl4);
            grpReferralNet.Location = new System.Drawing.Point(11, 286);
            grpReferralNet.Name = "grpReferralNet";
            grpReferralNet.Size = new System.Drawing.Size(506, 78);
            grpReferralNet.TabIndex = 29;
            grpReferralNet.TabStop = true;
            grpReferralNet.Text = "ReferralNet Secure Messaging";
            //
            // btnViewReferralnetCertificate
            //
            btnViewReferralnetCertificate.Anchor = AnchorStyles.Top | AnchorStyles.Right;
            btnViewReferralnetCertificate.Location = new System.Drawing.Point(366, 46);
            btnViewReferralnetCertificate.Name = "btnViewReferralnetCertificate";
            btnViewReferralnetCertificate.Size = new System.Drawing.Size(126, 23);
            btnViewReferralnetCertificate.TabIndex = 34;
            btnViewReferralnetCertificate.Text = "View Certificate";
            //
            // btnReferralNetInstall
            //
            btnReferralNetInstall.Anchor = AnchorStyles.Top | AnchorStyles.Right;
            btnReferralNetInstall.Location = new System.Drawing.Point(366, 20);
            btnReferralNetInstall.Name = "btnReferralNetInstall";
            btnReferralNetInstall.Size = new System.Drawing.Size(126, 23);
            btnReferralNetInstall.TabIndex = 28;
            btnReferralNetInstall.Text = "Install Certificate";
            //
            // ReferralNetCertificateStatusLabel
            //
            ReferralNetCertificateStatusLabel.Location = new System.Drawing.Point(112, 33);
            ReferralNetCertificateStatusLabel.Name = "ReferralNetCertificateStatusLabel";
            ReferralNetCertificateStatusLabel.Size = new System.Drawing.Size(41, 13);
            ReferralNetCertificateStatusLabel.TabIndex = 27;
            ReferralNetCertificateStatusLabel.Text = "Installed";
            //
            // LabelControl4
            //
            LabelControl4.Appearance.Options.UseTextOptions = true;
            LabelControl4.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap;
            LabelControl4.AutoSizeMode = LabelAutoSizeMode.None;
            LabelControl4.Location = new System.Drawing.Point(11, 28);
            LabelControl4.Name = "LabelControl4";
            LabelControl4.Size = new System.Drawing.Size(95, 24);
            LabelControl4.TabIndex = 25;
            LabelControl4.Text = "Certificate status:";
            //
            // grpVelviTia
            //
            grpVelviTia.Anchor = AnchorStyles.Top | AnchorStyles.Left | AnchorStyles.Right;
            grpVelviTia.Controls.Add(btnViewVelviTiaCertificate);
            grpVelviTia.Controls.Add(btnVelviTiaCertInstall);
            grpVelviTia.Controls.Add(VelviTiaCertificateStatusLabel);
            grpVelviTia.Controls.Add(LabelControl6);
            grpVelviTia.Location = new System.Drawing.Point(11, 382);
            grpVelviTia.Name = "grpVelviTia";
            grpVelviTia.Size = new System.Drawing.Size(506, 78);
            grpVelviTia.TabIndex = 32;
            grpVelviTia.TabStop = true;
            grpVelviTia.Text = "VelviTia Secure Messaging";
            //
            // btnViewVelviTiaCertificate
            //
            btnViewVelviTiaCertificate.Anchor = AnchorStyles.Top | AnchorStyles.Right;
            btnViewVelviTiaCertificate.Location = new System.Drawing.Point(366, 47);
            btnViewVelviTiaCertificate.Name = "btnViewVelviTiaCertificate";
            btnViewVelviTiaCertificate.Size = new System.Drawing.Size(126, 23);
            btnViewVelviTiaCertificate.TabIndex = 34;
            btnViewVelviTiaCertificate.Text = "View Certificate";
            //
            // btnVelviTiaCertInstall
            //
            btnVelviTiaCertInstall.Anchor = AnchorStyles.Top | AnchorStyles.Right;
            btnVelviTiaCertInstall.Location = new System.Drawing.Point(366, 21);
            btnVelviTiaCertInstall.Name = "btnVelviTiaCertInstall";
            btnVelviTiaCertInstall.Size = new System.Drawing.Size(126, 23);
            btnVelviTiaCertInstall.TabIndex = 28;
            btnVelviTiaCertInstall.Text = "Install Certificate";
            //
            // VelviTiaCertificateStatusLabel
            //
            VelviTiaCertificateStatusLabel.Location = new System.Drawing.Point(112, 33);
            VelviTiaCertificateStatusLabel.Name = "VelviTiaCertificateStatusLabel";
            VelviTiaCertificateStatusLabel.Size = new System.Drawing.Size(41, 13);
            VelviTiaCertificateStatusLabel.TabIndex = 27;
            VelviTiaCertificateStatusLabel.Text = "Installed";
            //
            // LabelControl6
            //
            LabelControl6.Appearance.Options.UseTextOptions = true;
            LabelControl6.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap;
            LabelControl6.AutoSizeMode = LabelAutoSizeMode.None;
            LabelControl6.Location = new System.Drawing.Point(11, 28);
            LabelControl6.Name = "LabelControl6";
            LabelControl6.Size = new System.Drawing.Size(95, 24);
            LabelControl6.TabIndex = 25;
            LabelControl6.Text = "Certificate status:";
            //
            // Options_Certificates
            //
            Controls.Add(grpVelviTia);
            Controls.Add(grpMedicareClaiming);
            Controls.Add(grpMBS);
            Controls.Add(grpReferralNet);
            Controls.Add(grpPCEHR);
            Controls.Add(grpHI);
            Name = "Options_Certificates";
            Size = new System.Drawing.Size(528, 562);
            ((ISupportInitialize)grpHI).EndInit();
            grpHI.ResumeLayout(false);
            grpHI.PerformLayout();
            ((ISupportInitialize)grpPCEHR).EndInit();
            grpPCEHR.ResumeLayout(false);
            grpPCEHR.PerformLayout();
            ((ISupportInitialize)grpMBS).EndInit();
            grpMBS.ResumeLayout(false);
            grpMBS.PerformLayout();
            ((ISupportInitialize)grpMedicareClaiming).EndInit();
            grpMedicareClaiming.ResumeLayout(false);
            grpMedicareClaiming.PerformLayout();
            ((ISupportInitialize)grpReferralNet).EndInit();
            grpReferralNet.ResumeLayout(false);
            grpReferralNet.PerformLayout();
            ((ISupportInitialize)grpVelviTia).EndInit();
            grpVelviTia.ResumeLayout(false);
            grpVelviTia.PerformLayout();
            ResumeLayout(false);
        }

        #region " methods "

        /// <summary>
        /// Passes the backing field itself, not the property, so the ref write in the install flow
        /// lands directly on it.
        /// </summary>
        private void btnInstallHICertificate_Click(System.Object sender, System.EventArgs e)
        {
            InstallCertificate(ref _HIServiceCertificateThumbprint);
        }

        private void btnInstallPCEHRCertificate_Click(System.Object sender, System.EventArgs e)
        {
            InstallCertificate(ref _PCEHRServiceCertificateThumbprint);
        }

        /// <summary>
        /// Update runs first, then the label is refreshed, so it shows the history that exists
        /// after Process.
        /// </summary>
        private void btnMBSUpdate_Click(System.Object sender, System.EventArgs e)
        {
            MBS.Process();
            UpdateHistoryLabel();
        }

        private void UpdateHistoryLabel()
        {
            // Called by both the constructor and the update handler, so the label always shows the
            // most recent history text.
            lblMBSHistory.Text = MBS.GetHistoryInfo();
        }

        #endregion

        /// <summary>
        /// Installs into the Medicare thumbprint field. A success sets its status to Installed on
        /// reload, which enables the check button.
        /// </summary>
        private void btnInstallMedicareOnlineCertificate_Click(System.Object sender, System.EventArgs e)
        {
            InstallCertificate(ref _medicareCertificateThumbprint);
        }

        /// <summary>
        /// Wired to btnCheckMedicareCertificate. WhoAmI is called with -1 and its result is treated
        /// as HTML.
        /// </summary>
        private void btnCheckRegistration_Click(System.Object sender, System.EventArgs e)
        {

            string html = PelvaRio.Main.WhoAmI(-1);

            // A null or empty result shows nothing. Otherwise the HTML is displayed in a modal
            // browser dialog.
            if (!string.IsNullOrEmpty(html))
            {

                MPGCal.MPBrowser browser = new MPGCal.MPBrowser();
                browser.WebBrowser1.DocumentText = html;
                browser.ShowDialog();
            }
        }

        /// <summary>
        /// Same install flow, targeting _ReferralNetCertificateThumbprint.
        /// </summary>
        private void btnReferralNetInstall_Click(System.Object sender, System.EventArgs e)
        {
            InstallCertificate(ref _ReferralNetCertificateThumbprint);
        }

        /// <summary>
        /// Persists every thumbprint through SaveSettings and always returns false to its caller.
        /// </summary>
        public bool ApplyChanges()
        {

            SaveSettings();
            return false;

        }

        /// <summary>
        /// Same install flow, targeting _VelviTiaCertificateThumbprint.
        /// </summary>
        private void btnVelviTiaCertInstall_Click(System.Object sender, System.EventArgs e)
        {
            InstallCertificate(ref _VelviTiaCertificateThumbprint);
        }

        private void btnViewMedicareCertificate_Click(System.Object sender, System.EventArgs e)
        {
            // The thumbprint comes through MedicareOnlineCertificateLocation, which reads
            // _medicareCertificateThumbprint.
            MPCertificateUtil.ViewCertificate(this.MedicareOnlineCertificateLocation);
        }

        private void btnViewHICertificate_Click(System.Object sender, System.EventArgs e)
        {
            // Passes whatever is held in the HI field, which LoadSettings refreshes from settings.
            MPCertificateUtil.ViewCertificate(this.HIServiceCertificateThumbprint);
        }

        private void btnViewMHRCertificate_Click(System.Object sender, System.EventArgs e)
        {
            MPCertificateUtil.ViewCertificate(this.PCEHRServiceCertificateThumbprint);
        }

        private void btnViewReferralnetCertificate_Click(System.Object sender, System.EventArgs e)
        {
            // Passes the ReferralNet thumbprint currently held in the field.
            MPCertificateUtil.ViewCertificate(this.ReferralNetCertificateThumbprint);
        }

        private void btnViewVelviTiaCertificate_Click(System.Object sender, System.EventArgs e)
        {
            // Passes the VelviTia thumbprint currently held in the field.
            MPCertificateUtil.ViewCertificate(VelviTiaCertificateThumbprint);
        }
    }
}
