/*
 * Part of the ClientView control that loads a chosen appointment, draws referral cards, shows
 * empty-grid messages, confirms row deletes, and works out BMI and waist-hip ratio from
 * measurement spin edits. Picking an appointment in the lookup saves the client, stores the new
 * GUID and calls LoadAppointment. LoadAppointment asks the presenter to load the appointment, then
 * enables or disables the consultation tabs by history visibility. The list properties each keep
 * an XPCollection and bind it to an editor as a data source. LoadLayout restores the client layout
 * from an XML file and calls ResetLayout when there is no path, no file, or unreadable XML.
 */
using System;
using System.Data;
using System.Windows.Forms;
using System.Xml;
using DevExpress.XtraEditors;
using DevExpress.XtraGrid;
using DevExpress.XtraGrid.Views.Base;
using DevExpress.XtraGrid.Views.Grid;
using DevExpress.XtraGrid.Views.Layout;
using DevExpress.XtraLayout;
using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;
using vellaLix.Data;
using vellaLix.MPPresenter;
using vellaLix.UI.My;

namespace vellaLix.UI
{
    public partial class ClientView : XtraUserControl, IClient, IClientAccess
    {
        /// <summary>
        /// A null EditValue means the lookup was cleared, so nothing is saved or loaded. SaveClient
        /// runs before AppointmentGUID is replaced, so it runs while the previous appointment is
        /// still current.
        /// </summary>
        private void AppointmentsLookupEdit_EditValueChanged(object sender, EventArgs e)
        {
            if (AppointmentLookUpEdit.EditValue is not null)
            {
                MyProject.Forms.MainForm.ShowNewWaitDialog("Loading Appointment Details...");
                SaveClient(false, true);
                AppointmentGUID = (Guid)AppointmentLookUpEdit.EditValue;
                LoadAppointment();
                MyProject.Forms.MainForm.HideNewWaitDialog();
            }
        }

        /// <summary>
        /// Clears consultationLoaded first, then takes the GUID from the lookup if it has one;
        /// otherwise the AppointmentGUID already set is used.
        /// </summary>
        public void LoadAppointment()
        {
            tbpAppointments.Enabled = true;
            consultationLoaded = false;
            if (AppointmentLookUpEdit.EditValue is not null)
            {
                AppointmentGUID = (Guid)AppointmentLookUpEdit.EditValue;
            }

            var EmptyGUID = Guid.Empty;
            // Loads only when the GUID is not empty, the client has an appointment with that GUID,
            // and that appointment is not cancelled. The && short-circuits, so
            // AppointmentCancelled is read only after the lookup has found the appointment.
            if (!EmptyGUID.Equals(AppointmentGUID) && Client.Appointments.Lookup(AppointmentGUID) is not null && !Client.Appointments.Lookup(AppointmentGUID).AppointmentCancelled)
            {
                // A false return from the presenter resets AppointmentGUID to empty and disables
                // the consultation tabs, and the method returns before any tab is enabled.
                if (!presenter.LoadAppointment())
                {
                    // there is a problem loading appointment... 
                    // unload current and pretend none selected
                    EmptyGUID = Guid.Empty;
                    AppointmentGUID = EmptyGUID;
                    DisableConsulationTabControl();
                    return;
                }

                // Only Editable and Confidential are handled here; any other visibility leaves the
                // tabs as they were.
                switch (presenter.ClientHistoryVisibility)
                {
                    case ClientPermissions.ClientHistoryVisibility.Editable:
                        {
                            // All notes
                            int lastTab = grpConsultationLayout.TabPages.Count - 1;
                            // The loop runs from 0 to Count - 1 inclusive, so with no tab pages it
                            // does nothing.
                            for (int i = 0; i <= lastTab; i++)
                                grpConsultationLayout.TabPages[i].Enabled = true;

                            // Go back to first tab
                            if (grpConsultationLayout.TabPages.Count > 0)
                                grpConsultationLayout.SelectedTabPageIndex = 0;
                            // Called only in the Editable case, after every tab is enabled and the
                            // first one is selected.
                            SetupNonEditableControls();
                            break;
                        }
                    case ClientPermissions.ClientHistoryVisibility.Confidential:
                        {
                            // No notes
                            int lastTab = grpConsultationLayout.TabPages.Count - 1;
                            for (int i = 0; i <= lastTab; i++)
                                grpConsultationLayout.TabPages[i].Enabled = false;
                            break;
                        }
                }
            }
            else
            {
                // Do not load appointment
                Consultation = null;
                // The else branch covers an empty GUID, an unknown GUID and a cancelled
                // appointment alike: the consultation data is cleared and every tab is disabled.
                MostPreviousAppointment = null;
                int lastTab = grpConsultationLayout.TabPages.Count - 1;
                for (int i = 0; i <= lastTab; i++)
                    grpConsultationLayout.TabPages[i].Enabled = false;
            }
        }

        /// <summary>
        /// The parameter hides the AppointmentGUID member. It is written to the lookup, and
        /// LoadAppointment() then reads it back into the member. Nothing happens unless visibility
        /// is Confidential or Editable. The appointments tab is selected only after loading.
        /// </summary>
        public void LoadAppointment(Guid AppointmentGUID)
        {
            if (presenter.ClientHistoryVisibility == ClientPermissions.ClientHistoryVisibility.Confidential | presenter.ClientHistoryVisibility == ClientPermissions.ClientHistoryVisibility.Editable)
            {
                AppointmentLookUpEdit.EditValue = AppointmentGUID;
                LoadAppointment();
                tbcClient.SelectedTabPage = tbpAppointments;
            }
        }

        private void DeceasedCheckEdit_CheckedChanged(object sender, EventArgs e)
        {
            // A change to the deceased checkbox re-runs CheckInactive.
            CheckInactive();
        }


        /// <summary>
        /// Only the referrer field is redrawn. It holds a referrer GUID, which is resolved to a
        /// Referrers row through ReferrerID1LookupEdit.
        /// </summary>
        private void gvReferral2_CustomDrawCardFieldValue(object sender, RowCellCustomDrawEventArgs e)
        {
            if (e.Column.Equals(colReferrer))
            {
                object referrerGuid = gvReferral2.GetRowCellValue(e.RowHandle, e.Column);
                if (!(referrerGuid is null))
                {
                    // Guid.Empty stands for no referrer, so the card keeps its default text.
                    if (!(referrerGuid is null) && !referrerGuid.Equals(Guid.Empty))
                    {
                        var referrer = ReferrerID1LookupEdit.GetRowByKeyValue(referrerGuid) as Referrers;
                        if (!(referrer is null))
                        {
                            bool inactive = false;
                            if (referrer.ReferrerInactive.Equals(true))
                            {
                                // Inactive referrers get a light red background (255, 192, 192)
                                // and an " (Inactive)" suffix on the text.
                                e.Appearance.BackColor = System.Drawing.Color.FromArgb(255, 192, 192);
                                e.Appearance.Options.UseBackColor = true;
                                inactive = true;
                            }
                            else
                            {
                                // UseBackColor is switched off for active referrers, so the card
                                // does not keep the red colour.
                                e.Appearance.Options.UseBackColor = false;
                            }

                            string ReferrerName = "";
                            // The name order follows the ClientNameLastFirst setting, the same one
                            // used for client names.
                            if (MyApplication.MPS.ClientNameLastFirst)
                            {
                                ReferrerName = referrer.ReferrerLastFirstName;
                            }
                            else
                            {
                                ReferrerName = referrer.ReferrerFirstLastName;
                            }

                            // The non-short-circuit & evaluates both DBNull checks. If either
                            // value is DBNull the display text is left as drawn, e.g. "Name -
                            // ProviderID" otherwise.
                            if (!Information.IsDBNull(referrer.ReferrerProviderID) & !Information.IsDBNull(ReferrerName))
                            {
                                if (inactive)
                                    e.DisplayText = $"{ReferrerName} - {referrer.ReferrerProviderID} (Inactive)";
                                else
                                    e.DisplayText = $"{ReferrerName} - {referrer.ReferrerProviderID}";
                            }

                        }
                    }
                }
            }
        }

        private void gvReferral1_CustomDrawEmptyForeground(object sender, CustomDrawEventArgs e)
        {
            // Referral cards are in a layout view, so the layout variant of the empty-data message
            // is used.
            ProcessEmptyDataGrid_Layout(sender, e, "referrals");
        }
        /// <summary>
        /// A new referral card is marked current and linked to the open client's GUID before the
        /// user types anything.
        /// </summary>
        private void gvReferral2_InitNewRow(object sender, InitNewRowEventArgs e)
        {
            ((LayoutView)sender).SetFocusedRowCellValue(colIsCurrentReferral, true);
            ((LayoutView)sender).SetFocusedRowCellValue(colClientGUIDx, ClientGUID);
        }
        private void gvClientMedicalConditions_CustomDrawEmptyForeground(object sender, CustomDrawEventArgs e)
        {
            // Each grid passes its own caption to the shared empty-data drawing routine.
            ProcessEmptyDataGrid(sender, e, "Medical Conditions");
        }
        private void gvClientSupplements_CustomDrawEmptyForeground(object sender, CustomDrawEventArgs e)
        {
            ProcessEmptyDataGrid(sender, e, "Supplements");
        }
        private void gvMedication_CustomDrawEmptyForeground(object sender, CustomDrawEventArgs e)
        {
            ProcessEmptyDataGrid(sender, e, "Medications");
        }

        /// <summary>
        /// Shared Delete-key handler. Any answer other than OK leaves the row. The sender must be a
        /// GridView, otherwise the cast throws.
        /// </summary>
        private void gridview_KeyDown(object sender, KeyEventArgs e)
        {
            if (e.KeyCode == Keys.Delete)
            {
                var deleteResult = XtraMessageBox.Show("Delete Record?", "Confirm Delete", MessageBoxButtons.OKCancel);
                if (deleteResult != DialogResult.OK)
                    return;
                var gv = (GridView)sender;
                gv.DeleteRow(gv.FocusedRowHandle);
            }
        }

        /// <summary>
        /// BMI is read from height (CNumeric2) and weight (CNumeric1) and written to CNumeric3.
        /// Nothing is written unless both values are present and non-empty.
        /// </summary>
        private void HeightWeight_EditValueChanged(object sender, EventArgs e)
        {
            object Height = ((SpinEdit)ClientLayout.Controls["CNumeric2SpinEdit"]).EditValue;
            object Weight = ((SpinEdit)ClientLayout.Controls["CNumeric1SpinEdit"]).EditValue;
            // & binds tighter than &&, so some checks pair up and are both evaluated. Any missing
            // value skips the calculation.
            if (!Information.IsDBNull(Height) & Height is not null && Conversions.ToString(Height) != "" & !Information.IsDBNull(Weight) && Weight is not null && Conversions.ToString(Weight) != "")
            {
                decimal BMI;              // BMI = 703 x pounds ÷ inches² 
                // A height of zero or less gives a BMI of 0 and avoids dividing by zero.
                if (Conversions.ToDecimal(Height) > 0m)
                {
                    switch (MyApplication.MPS.CountryCode)
                    {
                        case 1:
                            {
                                // Country code 1 takes pounds and inches: 150 lb at 65 in gives
                                // 150 / 4225 × 703 ≈ 24.96.
                                BMI = Conversions.ToDecimal(Weight) / (Conversions.ToDecimal(Height) * Conversions.ToDecimal(Height)) * 703m;  // USA Formula
                                break;
                            }

                        default:
                            {
                                // Other countries take kilograms and centimetres: 70 kg at 175 cm
                                // gives 70 / (1.75 × 1.75) ≈ 22.86.
                                BMI = Conversions.ToDecimal(Weight) / (Conversions.ToDecimal(Height) / 100m * (Conversions.ToDecimal(Height) / 100m));  // AUS Formula
                                break;
                            }
                    }
                }
                else
                {
                    BMI = 0m;
                }
                ((SpinEdit)ClientLayout.Controls["CNumeric3SpinEdit"]).EditValue = BMI;
            }
        }

        /// <summary>
        /// Waist (CNumeric4) divided by hip (CNumeric6) is written to CNumeric5. For example, 80 /
        /// 100 gives 0.8, and a hip of zero or less gives 0.
        /// </summary>
        private void WaistHip_EditValueChanged(object sender, EventArgs e)
        {
            object Waist = ((SpinEdit)ClientLayout.Controls["CNumeric4SpinEdit"]).EditValue;
            object Hip = ((SpinEdit)ClientLayout.Controls["CNumeric6SpinEdit"]).EditValue;
            if (!Information.IsDBNull(Waist) && Waist is not null && Conversions.ToString(Waist) != "" & !Information.IsDBNull(Hip) && Hip is not null && Conversions.ToString(Hip) != "" && Conversions.ToString(Waist) != "" & Conversions.ToString(Hip) != "")
            {
                decimal WHR = Conversions.ToDecimal(Hip) > 0m ? Conversions.ToDecimal(Waist) / Conversions.ToDecimal(Hip) : 0m;
                ((SpinEdit)ClientLayout.Controls["CNumeric5SpinEdit"]).EditValue = WHR;
            }
        }
        /// <summary>
        /// Each list property setter stores the collection and rebinds its editor. The display and
        /// value members come from the data class's field metadata, so each item shows its name and
        /// its ID or GUID is stored.
        /// </summary>
        public DevExpress.Xpo.XPCollection<InsuranceType> InsuranceTypeList
        {
            get
            {
                return _insuranceTypeList;
            }

            set
            {
                _insuranceTypeList = value;
                var edit = InsuranceTypeLookupEdit;
                edit.DataSource = _insuranceTypeList;
                edit.DisplayMember = InsuranceType.Fields.InsuranceType_.PropertyName;
                edit.ValueMember = InsuranceType.Fields.InsuranceTypeID.PropertyName;
                edit.ShowHeader = false;
            }
        }

        public DevExpress.Xpo.XPCollection<BenefitType> BenefitTypeList
        {
            get
            {
                return _benefitTypeList;
            }

            set
            {
                _benefitTypeList = value;
                // This editor is bound through its Properties object rather than directly.
                var edit = BenefitTypeLookup.Properties;
                edit.DataSource = _benefitTypeList;
                edit.DisplayMember = global::vellaLix.Data.BenefitType.Fields.BenefitType_.PropertyName;
                edit.ValueMember = global::vellaLix.Data.BenefitType.Fields.BenefitTypeGUID.PropertyName;
                edit.ShowHeader = false;
            }
        }

        public DevExpress.Xpo.XPCollection<ReferralReason> ReferralReasonList
        {
            get
            {
                return _referralReasonList;
            }

            set
            {
                _referralReasonList = value;
                var edit = ReferralReasonLookup;
                edit.DataSource = _referralReasonList;
                edit.DisplayMember = ReferralReason.Fields.ReferralReason_.PropertyName;
                edit.ValueMember = ReferralReason.Fields.ReferralReasonGUID.PropertyName;
                edit.ShowHeader = false;
            }
        }

        public DevExpress.Xpo.XPCollection<MedicalConditions> MedicalConditionList
        {
            get
            {
                return _medicalConditionList;
            }
            // Unlike the lists above, this setter leaves the header setting unchanged.
            set
            {
                _medicalConditionList = value;
                var edit = ddMedicalConditions1;
                edit.DataSource = _medicalConditionList;
                edit.DisplayMember = MedicalConditions.Fields.MedicalConditionDescription.PropertyName;
                edit.ValueMember = MedicalConditions.Fields.MedicalConditionGUID.PropertyName;
            }
        }

        public DevExpress.Xpo.XPCollection<Supplements> SupplementList
        {
            get
            {
                return _supplementList;
            }

            // Only DataSource is set here. The display and value members stay as ddSupplements1
            // already has them.
            set
            {
                _supplementList = value;
                var edit = ddSupplements1;
                edit.DataSource = _supplementList;
            }
        }

        private void gvClientMedicalConditions_InitNewRow(object sender, InitNewRowEventArgs e)
        {
            // New condition, supplement and medication rows are stamped with the current
            // ClientGUID so they belong to the open client.
            gvClientMedicalConditions.SetFocusedRowCellValue(colMedicalClientID, ClientGUID);
        }

        private void gvClientSupplements_InitNewRow(object sender, InitNewRowEventArgs e)
        {
            gvClientSupplements.SetFocusedRowCellValue(colSupplementClientID, ClientGUID);
        }

        private void gvMedication_InitNewRow(object sender, InitNewRowEventArgs e)
        {
            gvMedication.SetFocusedRowCellValue(colClientID7, ClientGUID);
        }

        /// <summary>
        /// clientDetailsLayout is used as a file path. An empty path or a missing file both fall
        /// back to ResetLayout.
        /// </summary>
        internal void LoadLayout()
        {
            try
            {
                if (clientDetailsLayout != string.Empty)
                {
                    if (MyProject.Computer.FileSystem.FileExists(clientDetailsLayout))
                    {
                        ClientLayout.RestoreLayoutFromXml(clientDetailsLayout);
                    }
                    else
                    {
                        ResetLayout();
                    }
                }
                else
                {
                    ResetLayout();
                }
            }
            catch (XmlException)
            {
                // Only XmlException is caught here; any other exception leaves this method.
                XtraMessageBox.Show("Error loading Client layout.\r\nLayout will be renamed to ClientLayout.xml.old and a new file created", "Error loading layout", MessageBoxButtons.OK, MessageBoxIcon.Exclamation);
                if (MyProject.Computer.FileSystem.FileExists(clientDetailsLayout))
                {
                    // The bad file is copied to a ".old" name, overwriting an earlier copy, before
                    // ResetLayout runs.
                    MyProject.Computer.FileSystem.CopyFile(clientDetailsLayout, clientDetailsLayout + ".old", true);
                }

                ResetLayout();
            }
        }

        /// <summary>
        /// Rebuilds the chart picker from scratch. The list box and chart series are cleared, then
        /// one checked, enabled item is added for each numeric field in the layout file. FieldName
        /// is the item value and Field is the shown text.
        /// </summary>
        private void PopulateChartList()
        {
            ClientCharts1.ChartListBox.Items.Clear();
            ClientCharts1.ChartHost.Series.Clear();
            var layout = new LayoutProcessor();
            var FieldList = layout.GetNumericFieldListFromLayoutFile(clientDetailsLayout);
            foreach (DataRow row in FieldList.Rows)
            {
                var id = row["ID"].ToString();
                var fieldName = row["FieldName"].ToString();
                var field = row["Field"].ToString();
                ClientCharts1.ChartListBox.Items.Add(fieldName, $"{field}", CheckState.Checked, true);
            }
        }

        /// <summary>
        /// Plain wrapper over _CanDeleteDocs; setting it changes no control in this code.
        /// </summary>
        public bool CanDeleteDocs
        {
            get
            {
                return _CanDeleteDocs;
            }

            set
            {
                _CanDeleteDocs = value;
            }
        }
    }
}
