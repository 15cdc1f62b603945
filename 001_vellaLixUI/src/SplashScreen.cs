/*
 * Splash form that shows the application version and can run a startup sync while reporting
 * progress text. It serves as the sync view: StartSync creates an MPSync.Main engine and hands it
 * this form, and UpdateUI and SyncCompleted handle the reports that come back. Most other view
 * members return defaults or do nothing.
 */
using System;
using System.Runtime.CompilerServices;
using System.Windows.Forms;
using DevExpress.Skins;

using Microsoft.VisualBasic.CompilerServices;
using Microsoft.VisualBasic;
using MPSync;

namespace vellaLix.UI
{
    public partial class SplashScreen : DevExpress.XtraSplashScreen.SplashScreen, ISyncView
    {
        #region FIELDS

        // for this sample we just use one command
        // that has the numeric value 0.
        public enum SplashScreenCommand
        {
            SomeCommandId
        }

        public delegate void SetTextCallback(string Message);

        public delegate void SyncProcessComplete();

        private MPSync.Main _mpSync;

        #endregion FIELDS

        #region METHODS

        public SplashScreen()
        {
            InitializeComponent();

            // Fills the four placeholders in the designer's label text with the running
            // application's major, minor, build and revision numbers.
            Version.Text = string.Format(Version.Text, My.MyProject.Application.Info.Version.Major, My.MyProject.Application.Info.Version.Minor,
                                                       My.MyProject.Application.Info.Version.Build, My.MyProject.Application.Info.Version.Revision);
        }

        /// <summary>
        /// Needs StartSync to have run first, since _mpSync is created there.
        /// </summary>
        void ISyncView.SyncCompleted()
        {
            _mpSync.CreateDBVersionTable();
            My.MyApplication.StartupSynch = false;
        }

        public override void ProcessCommand(Enum cmd, object arg)
        {
            base.ProcessCommand(cmd, RuntimeHelpers.GetObjectValue(arg));
        }

        private void SetText(string Message)
        {
            labelControl2.Text = Message;

            // Pumps pending window messages so the new text is painted while the calling thread
            // stays busy.
            Application.DoEvents();
        }

        public void FileSyncCompleted(string message, bool success)
        {
        }

        /// <summary>
        /// Stub view members: getters return defaults and setters discard the value.
        /// </summary>
        public DateTime NextApptCheckStartTime
        {
            get { return default(DateTime); }
            set { }
        }

        public DateTime NextFullSyncStartTime
        {
            get { return default(DateTime); }
            set { }
        }

        public MPPresenter.MPSettings Settings { get { return My.MyApplication.MPS; } }

        public bool SyncInProgress
        {
            get { return default(bool); }
            set { }
        }

        public bool IsOnline => My.MyApplication.Online;

        public void UpdateSyncUI(bool SyncRequired) { }

        /// <summary>
        /// Can be called from any thread; off the UI thread it goes through Invoke to SetText,
        /// which waits until the label is updated.
        /// </summary>
        public void UpdateUI(string message)
        {
            if (labelControl2.InvokeRequired)
            {
                SetTextCallback callback = new SetTextCallback(SetText);

                Invoke(callback, message);
            }
            else
                labelControl2.Text = message;
        }

        public void StartSync()
        {
            marqueeProgressBarControl1.Visible = true;
            SetText("Starting sync process... please wait...");
            marqueeProgressBarControl1.Properties.Stopped = false;
            // Lets other windows cover the splash while the sync runs.
            this.TopMost = false;
            Application.DoEvents();

            _mpSync = new MPSync.Main();
            // Passes this form to the engine as its view; SyncCompleted later uses this same
            // _mpSync instance.
            _mpSync.Startup(this, true);
        }

        #endregion METHODS
    }
}
