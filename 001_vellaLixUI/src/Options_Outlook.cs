/*
 * Provides an options page where the user picks an Outlook calendar folder and how many past and
 * future days to export to it. LoadSettings fills the combo box from a list of calendar paths and
 * copies the stored values from MyApplication.MPS into the editors. SaveSettings converts the
 * editor values and writes them back, and ApplyChanges writes the path when it is not DBNull
 * before calling SaveSettings. The path list is fetched once and kept in a static field that every
 * instance of the control shares.
 */
using System;
using DevExpress.XtraScheduler.Outlook;
using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;
using vellaLix.MPPresenter;
using vellaLix.UI.My;

namespace vellaLix.UI
{
    /// <summary>
    /// A DevExpress user control built from a layout control that holds a wrapped label, the
    /// calendar combo box, and two spin editors grouped under a days-to-export caption; settings
    /// move through the IOptionsBase methods LoadSettings, SaveSettings and ApplyChanges.
    /// </summary>
    [Microsoft.VisualBasic.CompilerServices.DesignerGenerated()]
    public class Options_Outlook : DevExpress.XtraEditors.XtraUserControl, IOptionsBase
    {
        /// <summary>
        /// InitializeComponent gives the spin editors starting values of 7 past days and 30 future
        /// days, and LoadSettings later replaces them with the stored settings.
        /// </summary>
        public Options_Outlook()
        {
            //This call is required by the designer.
            InitializeComponent();
        }

        //UserControl overrides dispose to clean up the component list.
        [System.Diagnostics.DebuggerNonUserCode()]
        protected override void Dispose(bool disposing)
        {
            try
            {
                if (disposing && components != null)
                    components.Dispose();
            }
            finally
            {
                // Runs in finally so the base control is disposed even if disposing the component
                // container throws.
                base.Dispose(disposing);
            }
        }

        //Required by the Windows Form Designer
        private System.ComponentModel.IContainer components;

        //NOTE: The following procedure is required by the Windows Form Designer
        //It can be modified using the Windows Form Designer.  
        //Do not modify it using the code editor.
        [System.Diagnostics.DebuggerStepThrough()]
        private void InitializeComponent()
        {
            LayoutControl1 = new DevExpress.XtraLayout.LayoutControl();
            txtDaysAfter = new DevExpress.XtraEditors.SpinEdit();
            txtDaysBefore = new DevExpress.XtraEditors.SpinEdit();
            cbCalendarFolderPaths = new DevExpress.XtraEditors.ComboBoxEdit();
            LabelControl1 = new DevExpress.XtraEditors.LabelControl();
            LayoutControlGroup1 = new DevExpress.XtraLayout.LayoutControlGroup();
            LayoutControlItem2 = new DevExpress.XtraLayout.LayoutControlItem();
            LayoutControlItem1 = new DevExpress.XtraLayout.LayoutControlItem();
            LayoutControlGroup2 = new DevExpress.XtraLayout.LayoutControlGroup();
            LayoutControlItem3 = new DevExpress.XtraLayout.LayoutControlItem();
            EmptySpaceItem1 = new DevExpress.XtraLayout.EmptySpaceItem();
            LayoutControlItem4 = new DevExpress.XtraLayout.LayoutControlItem();
            ((System.ComponentModel.ISupportInitialize)LayoutControl1).BeginInit();
            LayoutControl1.SuspendLayout();
            ((System.ComponentModel.ISupportInitialize)txtDaysAfter.Properties).BeginInit();
            ((System.ComponentModel.ISupportInitialize)txtDaysBefore.Properties).BeginInit();
            ((System.ComponentModel.ISupportInitialize)cbCalendarFolderPaths.Properties).BeginInit();
            ((System.ComponentModel.ISupportInitialize)LayoutControlGroup1).BeginInit();
            ((System.ComponentModel.ISupportInitialize)LayoutControlItem2).BeginInit();
            ((System.ComponentModel.ISupportInitialize)LayoutControlItem1).BeginInit();
            ((System.ComponentModel.ISupportInitialize)LayoutControlGroup2).BeginInit();
            ((System.ComponentModel.ISupportInitialize)LayoutControlItem3).BeginInit();
            ((System.ComponentModel.ISupportInitialize)EmptySpaceItem1).BeginInit();
            ((System.ComponentModel.ISupportInitialize)LayoutControlItem4).BeginInit();
            SuspendLayout();
            // 
            // LayoutControl1
            // 
            LayoutControl1.Controls.Add(txtDaysAfter);
            LayoutControl1.Controls.Add(txtDaysBefore);
            LayoutControl1.Controls.Add(cbCalendarFolderPaths);
            LayoutControl1.Controls.Add(LabelControl1);
            LayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill;
            LayoutControl1.Location = new System.Drawing.Point(0, 0);
            LayoutControl1.Name = "LayoutControl1";
            LayoutControl1.Root = LayoutControlGroup1;
            LayoutControl1.Size = new System.Drawing.Size(361, 297);
            LayoutControl1.TabIndex = 0;
            LayoutControl1.Text = "LayoutControl1";
            // 
            // txtDaysAfter
            // 
            txtDaysAfter.EditValue = new decimal(new int[] { 30, 0, 0, 0 });
            txtDaysAfter.Location = new System.Drawing.Point(287, 122);
            txtDaysAfter.Name = "txtDaysAfter";
            txtDaysAfter.Properties.Buttons.AddRange(new DevExpress.XtraEditors.Controls.EditorButton[] { new DevExpress.XtraEditors.Controls.EditorButton() });
            txtDaysAfter.Size = new System.Drawing.Size(50, 20);
            txtDaysAfter.StyleController = LayoutControl1;
            txtDaysAfter.TabIndex = 103;
            // 
            // txtDaysBefore
            // 
            txtDaysBefore.EditValue = new decimal(new int[] { 7, 0, 0, 0 });
            txtDaysBefore.Location = new System.Drawing.Point(116, 122);
            txtDaysBefore.Name = "txtDaysBefore";
            txtDaysBefore.Properties.Buttons.AddRange(new DevExpress.XtraEditors.Controls.EditorButton[] { new DevExpress.XtraEditors.Controls.EditorButton() });
            txtDaysBefore.Size = new System.Drawing.Size(75, 20);
            txtDaysBefore.StyleController = LayoutControl1;
            txtDaysBefore.TabIndex = 102;
            // 
            // cbCalendarFolderPaths
            // 
            cbCalendarFolderPaths.Location = new System.Drawing.Point(104, 68);
            cbCalendarFolderPaths.Name = "cbCalendarFolderPaths";
            cbCalendarFolderPaths.Properties.Buttons.AddRange(new DevExpress.XtraEditors.Controls.EditorButton[] { new DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo) });
            cbCalendarFolderPaths.Size = new System.Drawing.Size(245, 20);
            cbCalendarFolderPaths.StyleController = LayoutControl1;
            cbCalendarFolderPaths.TabIndex = 100;
            // 
            // LabelControl1
            // 
            LabelControl1.Appearance.Options.UseTextOptions = true;
            LabelControl1.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap;
            LabelControl1.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical;
            LabelControl1.Location = new System.Drawing.Point(12, 12);
            LabelControl1.Name = "LabelControl1";
            LabelControl1.Size = new System.Drawing.Size(337, 52);
            LabelControl1.StyleController = LayoutControl1;
            LabelControl1.TabIndex = 101;
            LabelControl1.Text = "The list shows the Outlook Calendars found on your computer.\r\n\r\nPlease select the Outlook Calendar to export your Appointments to.\r\n\r\n";
            // 
            // LayoutControlGroup1
            // 
            LayoutControlGroup1.CustomizationFormText = "LayoutControlGroup1";
            LayoutControlGroup1.Items.AddRange(new DevExpress.XtraLayout.BaseLayoutItem[] { LayoutControlItem2, LayoutControlItem1, LayoutControlGroup2 });
            LayoutControlGroup1.Location = new System.Drawing.Point(0, 0);
            LayoutControlGroup1.Name = "LayoutControlGroup1";
            LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5;
            LayoutControlGroup1.Size = new System.Drawing.Size(361, 297);
            LayoutControlGroup1.TextVisible = false;
            // 
            // LayoutControlItem2
            // 
            LayoutControlItem2.Control = cbCalendarFolderPaths;
            LayoutControlItem2.CustomizationFormText = "Outlook Calendar:";
            LayoutControlItem2.Location = new System.Drawing.Point(0, 56);
            LayoutControlItem2.Name = "LayoutControlItem2";
            LayoutControlItem2.Size = new System.Drawing.Size(341, 24);
            LayoutControlItem2.Text = "Outlook Calendar:";
            LayoutControlItem2.TextSize = new System.Drawing.Size(87, 13);
            // 
            // LayoutControlItem1
            // 
            LayoutControlItem1.Control = LabelControl1;
            LayoutControlItem1.CustomizationFormText = "LayoutControlItem1";
            LayoutControlItem1.Location = new System.Drawing.Point(0, 0);
            LayoutControlItem1.Name = "LayoutControlItem1";
            LayoutControlItem1.Size = new System.Drawing.Size(341, 56);
            LayoutControlItem1.TextSize = new System.Drawing.Size(0, 0);
            LayoutControlItem1.TextVisible = false;
            // 
            // LayoutControlGroup2
            // 
            LayoutControlGroup2.CustomizationFormText = "Number of Days to Export to Outlook";
            LayoutControlGroup2.Items.AddRange(new DevExpress.XtraLayout.BaseLayoutItem[] { LayoutControlItem3, EmptySpaceItem1, LayoutControlItem4 });
            LayoutControlGroup2.Location = new System.Drawing.Point(0, 80);
            LayoutControlGroup2.Name = "LayoutControlGroup2";
            LayoutControlGroup2.OptionsItemText.TextToControlDistance = 5;
            LayoutControlGroup2.Size = new System.Drawing.Size(341, 197);
            LayoutControlGroup2.Text = "Number of Days to Export to Outlook";
            // 
            // LayoutControlItem3
            // 
            LayoutControlItem3.Control = txtDaysBefore;
            LayoutControlItem3.CustomizationFormText = "Past";
            LayoutControlItem3.Location = new System.Drawing.Point(0, 0);
            LayoutControlItem3.Name = "LayoutControlItem3";
            LayoutControlItem3.Size = new System.Drawing.Size(171, 24);
            LayoutControlItem3.Text = "Past";
            LayoutControlItem3.TextSize = new System.Drawing.Size(87, 13);
            // 
            // EmptySpaceItem1
            // 
            EmptySpaceItem1.AllowHotTrack = false;
            EmptySpaceItem1.CustomizationFormText = "EmptySpaceItem1";
            EmptySpaceItem1.Location = new System.Drawing.Point(0, 24);
            EmptySpaceItem1.Name = "EmptySpaceItem1";
            EmptySpaceItem1.Size = new System.Drawing.Size(317, 131);
            EmptySpaceItem1.TextSize = new System.Drawing.Size(0, 0);
            // 
            // LayoutControlItem4
            // 
            LayoutControlItem4.Control = txtDaysAfter;
            LayoutControlItem4.CustomizationFormText = "No of Days in the Future";
            LayoutControlItem4.Location = new System.Drawing.Point(171, 0);
            LayoutControlItem4.Name = "LayoutControlItem4";
            LayoutControlItem4.Size = new System.Drawing.Size(146, 24);
            LayoutControlItem4.Text = "Future";
            LayoutControlItem4.TextSize = new System.Drawing.Size(87, 13);
            // 
            // Options_Outlook
            // 
            AutoScaleDimensions = new System.Drawing.SizeF(6F, 13F);
            AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font;
            Controls.Add(LayoutControl1);
            Name = "Options_Outlook";
            Size = new System.Drawing.Size(361, 297);
            ((System.ComponentModel.ISupportInitialize)LayoutControl1).EndInit();
            LayoutControl1.ResumeLayout(false);
            ((System.ComponentModel.ISupportInitialize)txtDaysAfter.Properties).EndInit();
            ((System.ComponentModel.ISupportInitialize)txtDaysBefore.Properties).EndInit();
            ((System.ComponentModel.ISupportInitialize)cbCalendarFolderPaths.Properties).EndInit();
            ((System.ComponentModel.ISupportInitialize)LayoutControlGroup1).EndInit();
            ((System.ComponentModel.ISupportInitialize)LayoutControlItem2).EndInit();
            ((System.ComponentModel.ISupportInitialize)LayoutControlItem1).EndInit();
            ((System.ComponentModel.ISupportInitialize)LayoutControlGroup2).EndInit();
            ((System.ComponentModel.ISupportInitialize)LayoutControlItem3).EndInit();
            ((System.ComponentModel.ISupportInitialize)EmptySpaceItem1).EndInit();
            ((System.ComponentModel.ISupportInitialize)LayoutControlItem4).EndInit();
            ResumeLayout(false);
        }

        /// <summary>
        /// Each designer control is held in a private field behind a property, and the Synchronized
        /// setter takes a lock on this instance while the field is replaced.
        /// </summary>
        internal virtual DevExpress.XtraLayout.LayoutControl LayoutControl1
        {
            get
            {
                return _LayoutControl1;
            }

            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _LayoutControl1 = value;
            }
        }

        private DevExpress.XtraLayout.LayoutControl _LayoutControl1;

        internal virtual DevExpress.XtraLayout.LayoutControlGroup LayoutControlGroup1
        {
            get
            {
                return _LayoutControlGroup1;
            }

            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _LayoutControlGroup1 = value;
            }
        }

        private DevExpress.XtraLayout.LayoutControlGroup _LayoutControlGroup1;

        internal virtual DevExpress.XtraEditors.LabelControl LabelControl1
        {
            get
            {
                return _LabelControl1;
            }

            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _LabelControl1 = value;
            }
        }

        private DevExpress.XtraEditors.LabelControl _LabelControl1;

        internal virtual DevExpress.XtraLayout.LayoutControlItem LayoutControlItem2
        {
            get
            {
                return _LayoutControlItem2;
            }

            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _LayoutControlItem2 = value;
            }
        }

        private DevExpress.XtraLayout.LayoutControlItem _LayoutControlItem2;

        internal virtual DevExpress.XtraLayout.LayoutControlItem LayoutControlItem1
        {
            get
            {
                return _LayoutControlItem1;
            }

            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _LayoutControlItem1 = value;
            }
        }

        private DevExpress.XtraLayout.LayoutControlItem _LayoutControlItem1;

        public virtual DevExpress.XtraEditors.ComboBoxEdit cbCalendarFolderPaths
        {
            get
            {
                return _cbCalendarFolderPaths;
            }

            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                // A new delegate is built on each set, and removing it from the old combo still
                // works because delegates compare equal by target and method.
                var eventHandler = new EventHandler(cbCalendarFolderPaths_BeforePopup);
                if (_cbCalendarFolderPaths != null)
                {
                    // Unhooks the outgoing combo first, so a replaced control no longer raises
                    // BeforePopup into this instance.
                    _cbCalendarFolderPaths.BeforePopup -= eventHandler;
                }

                _cbCalendarFolderPaths = value;
                if (_cbCalendarFolderPaths != null)
                {
                    // The handler is attached only when the new value is not null, so setting the
                    // property to null just clears it.
                    _cbCalendarFolderPaths.BeforePopup += eventHandler;
                }
            }
        }

        private DevExpress.XtraEditors.ComboBoxEdit _cbCalendarFolderPaths;

        /// <summary>
        /// Replaces the combo's item list with the cached calendar paths, and the first call may
        /// trigger the Outlook lookup behind OutlookCalendarPaths.
        /// </summary>
        private void FillCalendarNamesCombo()
        {
            // BeginUpdate batches the clear and the add into one repaint, and the finally block
            // makes sure EndUpdate runs even if AddRange throws.
            cbCalendarFolderPaths.Properties.BeginUpdate();
            try
            {
                // Clearing first keeps repeated LoadSettings calls from adding the same paths
                // twice.
                cbCalendarFolderPaths.Properties.Items.Clear();
                cbCalendarFolderPaths.Properties.Items.AddRange(OutlookCalendarPaths);
            }
            finally
            {
                cbCalendarFolderPaths.Properties.EndUpdate();
            }
        }

        internal virtual DevExpress.XtraEditors.SpinEdit txtDaysAfter
        {
            get
            {
                return _txtDaysAfter;
            }

            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _txtDaysAfter = value;
            }
        }

        private DevExpress.XtraEditors.SpinEdit _txtDaysAfter;

        internal virtual DevExpress.XtraEditors.SpinEdit txtDaysBefore
        {
            get
            {
                return _txtDaysBefore;
            }

            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _txtDaysBefore = value;
            }
        }

        private DevExpress.XtraEditors.SpinEdit _txtDaysBefore;

        internal virtual DevExpress.XtraLayout.LayoutControlGroup LayoutControlGroup2
        {
            get
            {
                return _LayoutControlGroup2;
            }

            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _LayoutControlGroup2 = value;
            }
        }

        private DevExpress.XtraLayout.LayoutControlGroup _LayoutControlGroup2;

        internal virtual DevExpress.XtraLayout.LayoutControlItem LayoutControlItem3
        {
            get
            {
                return _LayoutControlItem3;
            }

            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _LayoutControlItem3 = value;
            }
        }

        private DevExpress.XtraLayout.LayoutControlItem _LayoutControlItem3;

        internal virtual DevExpress.XtraLayout.EmptySpaceItem EmptySpaceItem1
        {
            get
            {
                return _EmptySpaceItem1;
            }

            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _EmptySpaceItem1 = value;
            }
        }

        private DevExpress.XtraLayout.EmptySpaceItem _EmptySpaceItem1;

        internal virtual DevExpress.XtraLayout.LayoutControlItem LayoutControlItem4
        {
            get
            {
                return _LayoutControlItem4;
            }

            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _LayoutControlItem4 = value;
            }
        }

        private DevExpress.XtraLayout.LayoutControlItem _LayoutControlItem4;
        /// <summary>
        /// Static cache in which null means not loaded yet, and it is shared by every
        /// Options_Outlook instance in the process.
        /// </summary>
        private static string[] outlookPaths = null;
        public static string[] OutlookCalendarPaths
        {
            get
            {
                // Once a lookup has run, whether it succeeded or failed, the stored array is
                // returned without asking Outlook again.
                if (outlookPaths != null)
                    return outlookPaths;
                try
                {
                    outlookPaths = OutlookExchangeHelper.GetOutlookCalendarPaths();
                }
                catch (Exception)
                {
                    // An empty array is cached on any exception, so the combo shows no items and
                    // later reads do not retry the lookup.
                    outlookPaths = new string[0];
                }

                return outlookPaths;
            }
        }

        public void LoadSettings()
        {
            FillCalendarNamesCombo();
            // Called after the combo is filled so the stored path can match one of the listed
            // items, though a path not in the list is still assigned as the edit value.
            cbCalendarFolderPaths.EditValue = MyApplication.MPS.OutlookCalendarPath;
            txtDaysBefore.EditValue = MyApplication.MPS.OutlookSyncDaysBefore;
            txtDaysAfter.EditValue = MyApplication.MPS.OutlookSyncDaysAfter;
        }

        public void SaveSettings()
        {
            MyApplication.MPS.OutlookCalendarPath = Conversions.ToString(cbCalendarFolderPaths.EditValue);
            // Convert.ToInt32 on a decimal rounds to the nearest even integer at halves, so 2.5
            // becomes 2 and 3.5 becomes 4 if the spin editor holds a fraction.
            MyApplication.MPS.OutlookSyncDaysBefore = Convert.ToInt32(txtDaysBefore.EditValue);
            MyApplication.MPS.OutlookSyncDaysAfter = Convert.ToInt32(txtDaysAfter.EditValue);
        }

        public bool ApplyChanges()
        {
            // A combo with no selection can report DBNull, and this guard skips the direct path
            // assignment in that case.
            if (!Information.IsDBNull(cbCalendarFolderPaths.EditValue))
            {
                MyApplication.MPS.OutlookCalendarPath = Conversions.ToString(cbCalendarFolderPaths.EditValue);
            }

            // SaveSettings then writes the path, past days and future days again from the current
            // editor values.
            SaveSettings();
            return default;
        }

        private void cbCalendarFolderPaths_BeforePopup(object sender, EventArgs e)
        {
        }
    }
}
