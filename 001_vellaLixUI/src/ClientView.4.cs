/*
 * Applies the current user's permission levels, read from the presenter, to the client editing
 * control. It toggles read-only state on demographic, history and consultation editors, shows or
 * hides tab pages, and enables or disables the document and contact grids along with the parent
 * form's toolbar items. History and consultation editors are found by building names from a
 * prefix, a 1-based index and a type suffix, then looking each name up in the layout control, so
 * the quantity fields must match the controls present. It also builds the body chart tab on first
 * use, marks listed layout items as non-editable, and saves, resets or opens customisation for the
 * layout kept as XML in the user's folder.
 */
using System;
using System.Collections;
using System.Collections.Generic;
using System.Drawing;
using System.Linq;
using System.Windows.Forms;
using DevExpress.Data.Filtering;
using DevExpress.Utils;
using DevExpress.Utils.Menu;
using DevExpress.XtraEditors;
using DevExpress.XtraEditors.Controls;
using DevExpress.XtraEditors.Drawing;
using DevExpress.XtraEditors.Mask;
using DevExpress.XtraEditors.Repository;
using DevExpress.XtraEditors.ViewInfo;
using DevExpress.XtraGrid.Columns;
using DevExpress.XtraGrid.Views.Base;
using DevExpress.XtraLayout;
using DevExpress.XtraLayout.Customization;
using DevExpress.XtraLayout.Helpers;
using DevExpress.XtraLayout.Utils;
using Microsoft.VisualBasic;
using vellaLix.Data;
using vellaLix.MPPresenter;
using vellaLix.UI.My;
using Vintasoft.Imaging;

namespace vellaLix.UI
{
    [Microsoft.VisualBasic.CompilerServices.DesignerGenerated()]
    public partial class ClientView : DevExpress.XtraEditors.XtraUserControl, IClient, IClientAccess
    {
        #region Properties

        /// <summary>
        /// Joins the first and last name boxes with one space between them. For example, "Ann" and
        /// "Lee" give "Ann Lee", a blank first name with "Lee" gives " Lee", and two blank boxes
        /// give a single space.
        /// </summary>
        public string ClientFullName
        {
            get
            {
                return string.Format("{0} {1}", FirstNameTextEdit.Text, LastNameTextEdit.Text);
            }
        }
        #endregion
        #region User Interface methods

        /// <summary>
        /// Applies each permission area in turn: demographics, history tabs, practice-specific
        /// controls, the body chart, history editors, consultation editors and documents. Any
        /// permission value without a matching case leaves those controls as they were. Every
        /// exception is caught and shown in a message box captioned with the method name, so a
        /// failure partway through keeps the settings already applied and skips the rest.
        /// </summary>
        private void LoadClientLayoutBasedOnPermissions()
        {
            try
            {

                //Client Demographic Visibility
                switch (presenter.ClientDemographicsVisibility)
                {
                    // VIEW makes the demographic editors read-only and EDIT makes them editable;
                    // any other value leaves them in their current state.
                    case ClientPermissions.ClientDemographicVisibility.VIEW:
                        SetDemographicControlsToReadOnly(true);
                        break;
                    case ClientPermissions.ClientDemographicVisibility.EDIT:
                        SetDemographicControlsToReadOnly(false);
                        break;
                }


                //Client Medical History Visibility
                switch (presenter.ClientHistoryVisibility)
                {
                    // Pages whose Tag is "ALLUSERS" are skipped, so they stay visible whatever the
                    // history permission is. Every other page, including one with no Tag at all,
                    // is hidden.
                    case ClientPermissions.ClientHistoryVisibility.HIDE:
                        //Hide all Tab pages except for the tab pages that the user has been given permission to view
                        foreach (LayoutControlGroup Page in tbcClient.TabPages)
                        {
                            if (Page.Tag == null || Page.Tag.ToString() != "ALLUSERS")
                            {
                                Page.Visibility = LayoutVisibility.Never;
                            }
                        }
                        break;
                    // Any value other than HIDE, such as VIEW or EDIT, makes the untagged pages
                    // visible again. It also lets the named pages appear in the customisation
                    // form, so the user can place them back from there.
                    default:
                        //All TabPanes in system settings marked as customisable 
                        foreach (LayoutControlGroup Page in tbcClient.TabPages)
                        {
                            if (Page.Tag == null || Page.Tag.ToString() != "ALLUSERS")
                            {
                                Page.Visibility = LayoutVisibility.Always;
                            }
                        }
                        tbpAppointments.ShowInCustomizationForm = true;
                        tbpHistory.ShowInCustomizationForm = true;
                        grpMedicalHistory.ShowInCustomizationForm = true;
                        tbpBodyChart.ShowInCustomizationForm = true;
                        tbpDocuments.ShowInCustomizationForm = true;
                        break;
                }
                // The practice-specific controls are loaded twice. The first call passes history
                // object 0, and the second fetches that object again and passes it together with
                // the client. Assigning C back to Client keeps any replacement made through the
                // ref parameter.
                if (PracticeSpecificControls != null)
                {
                    vellaLix.Data.ClientHistory SH = ClientHistory.get_Object(0);
                    PracticeSpecificControls.LoadClient(ref SH);
                    SH = ClientHistory.get_Object(0);
                    var C = Client;
                    PracticeSpecificControls.LoadClient(ref SH, ref C);
                    Client = C;
                }
                // Called whatever the history permission is. It returns early unless the body
                // chart practice setting is on and the tab page exists.
                LoadBodyChartTab();

                // Only VIEW and EDIT change the history editors here. HIDE and any other value
                // leave their read-only state untouched.
                if (presenter.ClientHistoryVisibility == ClientPermissions.ClientHistoryVisibility.VIEW)
                {
                    //Set medical history to read only.
                    SetHistoryControlsToReadonly(true);
                }
                else if (presenter.ClientHistoryVisibility == ClientPermissions.ClientHistoryVisibility.EDIT)
                {
                    //Display as editable
                    SetHistoryControlsToReadonly(false);
                }

                //Consultation visibility
                switch (presenter.ConsultationVisibility)
                {
                    // HIDE is handled the same way as VIEW: the consultation editors become
                    // read-only but are not hidden. ALL, EDIT and ADD fall through to the same
                    // editable branch.
                    case ClientPermissions.ClientConsultationVisibility.VIEW:
                    case ClientPermissions.ClientConsultationVisibility.HIDE:
                        //Display as read only
                        SetConsultationControlsToReadonly(true);
                        break;
                    case ClientPermissions.ClientConsultationVisibility.ALL:
                        //Display as editable
                    case ClientPermissions.ClientConsultationVisibility.EDIT:
                        //Display as editable
                    case ClientPermissions.ClientConsultationVisibility.ADD:
                        //Display as editable
                        SetConsultationControlsToReadonly(false);
                        break;
                    default:
                        break;

                }

                // The document permission also controls the contacts grid and five toolbar items
                // on the parent form. In the ADDEDIT, VIEWADD and ALL branches, ParentForm is cast
                // to ClientForm, so hosting this control on any other form throws there. The catch
                // block below then reports that exception.
                switch (presenter.ClientPermissions.Documents)
                {
                    case ClientPermissions.ClientDocumentVisibility.HIDE:
                        //Hide the Documents tab page completely.
                        AllowedToViewDocumentList(LayoutVisibility.Never);
                        break;
                    // ADDEDIT shows the document and contact lists but locks them. Neither grid
                    // can add or delete rows, be edited or accept dropped files, the row and file
                    // buttons are disabled, and the owner column becomes read-only.
                    case ClientPermissions.ClientDocumentVisibility.ADDEDIT:
                        AllowedToViewDocumentList(LayoutVisibility.Always);
                        //Hide the delete icon and don't allow the user to delete rows from the grid.
                        gvDocuments.OptionsBehavior.AllowAddRows = DevExpress.Utils.DefaultBoolean.False;
                        gvDocuments.OptionsBehavior.AllowDeleteRows = DevExpress.Utils.DefaultBoolean.False;
                        gvDocuments.OptionsBehavior.Editable = false;
                        grdDocuments.AllowDrop = false;


                        gvContacts.OptionsBehavior.AllowAddRows = DevExpress.Utils.DefaultBoolean.False;
                        gvContacts.OptionsBehavior.AllowDeleteRows = DevExpress.Utils.DefaultBoolean.False;
                        gvContacts.OptionsBehavior.Editable = false;
                        grdContacts.AllowDrop = false;

                        //Disable actions bar options
                        ((ClientForm)ParentForm).barbtnitmAuditLog.Enabled = false;
                        ((ClientForm)ParentForm).barbtnitmPrintClientDetails.Enabled = false;
                        ((ClientForm)ParentForm).barbtnitmPrintConsultations.Enabled = false;
                        ((ClientForm)ParentForm).barbtnItmPrintHistory.Enabled = false;
                        ((ClientForm)ParentForm).bbiGenogram.Enabled = false;

                        ((RepositoryItemButtonEdit)this.colDelete.ColumnEdit).Buttons[0].Enabled = false;

                        ((RepositoryItemButtonEdit)this.colDeletePhoneEmail.ColumnEdit).Buttons[0].Enabled = false;
                        //Hide the view, delete, edit, print and pdf buttons.
                        btnPrintDoc.Buttons[0].Enabled = false;
                        btnEdit.Buttons[0].Enabled = false;
                        btnOpenDoc.Buttons[0].Enabled = false;
                        btnFileInfo1.Buttons[0].Enabled = false;
                        ddDescriptionEdit.Buttons[0].Enabled = false;
                        btnPrint.Buttons[0].Enabled = false;

                        //Disable Print All Documents Button
                        btnPrintAllContacts.Enabled = false;
                        btnPrintAllDocs.Enabled = false;
                        colOwner1.ColumnEdit.ReadOnly = true;
                        break;
                    // VIEWADD and ALL share this branch and enable everything except row deletion,
                    // which follows CanDeleteDocs. For example, with CanDeleteDocs false both
                    // grids allow added rows but not deleted ones, and both delete buttons stay
                    // disabled.
                    case ClientPermissions.ClientDocumentVisibility.VIEWADD:
                    case ClientPermissions.ClientDocumentVisibility.ALL:
                        //Show the documents tab page
                        AllowedToViewDocumentList(LayoutVisibility.Always);
                        //Let the user add/delete documents from the grid
                        gvDocuments.OptionsBehavior.AllowAddRows = DevExpress.Utils.DefaultBoolean.True;
                        gvDocuments.OptionsBehavior.AllowDeleteRows = CanDeleteDocs ? DevExpress.Utils.DefaultBoolean.True : DevExpress.Utils.DefaultBoolean.False;
                        gvDocuments.OptionsBehavior.Editable = true;
                        grdDocuments.AllowDrop = true;

                        gvContacts.OptionsBehavior.AllowAddRows = DevExpress.Utils.DefaultBoolean.True;
                        gvContacts.OptionsBehavior.AllowDeleteRows = CanDeleteDocs ? DevExpress.Utils.DefaultBoolean.True : DevExpress.Utils.DefaultBoolean.False;
                        gvContacts.OptionsBehavior.Editable = true;
                        grdContacts.AllowDrop = true;
                        //Enable actions bar options
                        ((ClientForm)ParentForm).barbtnitmAuditLog.Enabled = true;
                        ((ClientForm)ParentForm).barbtnitmPrintClientDetails.Enabled = true;
                        ((ClientForm)ParentForm).barbtnitmPrintConsultations.Enabled = true;
                        ((ClientForm)ParentForm).barbtnItmPrintHistory.Enabled = true;
                        ((ClientForm)ParentForm).bbiGenogram.Enabled = true;

                        ((RepositoryItemButtonEdit)this.colDelete.ColumnEdit).Buttons[0].Enabled = CanDeleteDocs;

                        ((RepositoryItemButtonEdit)this.colDeletePhoneEmail.ColumnEdit).Buttons[0].Enabled = CanDeleteDocs;

                        btnPrintDoc.Buttons[0].Enabled = true;
                        btnEdit.Buttons[0].Enabled = true;
                        btnOpenDoc.Buttons[0].Enabled = true;
                        btnFileInfo1.Buttons[0].Enabled = true;
                        ddDescriptionEdit.Buttons[0].Enabled = true;
                        btnPrint.Buttons[0].Enabled = true;

                        btnPrintAllContacts.Enabled = true;
                        btnPrintAllDocs.Enabled = true;
                        colOwner1.ColumnEdit.ReadOnly = false;
                        break;
                }
            }
            catch (Exception exc)
            {
                DevExpress.XtraEditors.XtraMessageBox.Show(exc.Message, "LoadClientLayoutBasedOnPermissions");
            }
        }

        /// <summary>
        /// Does nothing when the practice setting turns the body chart off or no tab is named
        /// "tbpBodyChart". The icon and the tab restore run on every call. The chart control is
        /// created and loaded only while the BodyChart field is null, so later calls reuse the
        /// existing control without reloading its images.
        /// </summary>
        private void LoadBodyChartTab()
        {
            if (!MyApplication.MPS.ShowBodyChart) return;
            var BodyChartTab = tbcClient.TabPages.FindByName("tbpBodyChart");
            if (BodyChartTab == null) return;
            //load the body chart image as the tab page Icon
            ((LayoutGroup)BodyChartTab).CaptionImage = My.Resources.Resources.BodyChartIcon;
            BodyChartTab.RestoreFromCustomization();
            if (BodyChart == null)
            {

                // create a new mpay body chart control
                BodyChart = new BodyChart(presenter.LocalSaveLocation);

                //load the body chart client form layouties
                var Item = new LayoutControlItem();
                string ItemName = "BodyChartLayoutItem";
                Item.Name = ItemName;
                // The new item is first registered as a hidden layout item. Restoring it from
                // customisation into tbpBodyChart, a few lines below, then places it on that tab
                // page.
                ClientLayout.HiddenItems.AddRange(new BaseLayoutItem[] { Item });
                Item.Control = BodyChart;
                Item.Text = ItemName;
                Item.TextVisible = false;
                Item.CustomizationFormText = ItemName;
                // Gives the hosted control the name "BodyChartLayoutItemControl", which is the
                // item name plus "Control".
                Item.Control.Name = string.Format("{0}Control", ItemName);

                Item.RestoreFromCustomization(tbpBodyChart);
                // Any images already in the viewer are cleared and disposed before the client's
                // images are loaded from the presenter's local save location.
                BodyChart.pageImageViewer.Images.ClearAndDisposeItems();
                BodyChart.LoadClient(presenter.LocalSaveLocation);
                //invoke the loading of the body chart image onto the body chart control
            }
        }


        /// <summary>
        /// Gives the documents tab and the layout items for the documents grid, contacts grid and
        /// their add and print-all buttons the same visibility. The permission switch calls it with
        /// Never for HIDE and with Always for the branches that show the lists.
        /// </summary>
        private void AllowedToViewDocumentList(LayoutVisibility Visibility)
        {
            var hidden = tbpDocuments;
            hidden.Visibility = Visibility;

            var hidden1 = DocumentsLayoutControlItem;
            hidden1.Visibility = Visibility;
            var hidden2 = btnAddDocLayoutItem;
            hidden2.Visibility = Visibility;
            var hidden3 = btnPrintAllContactsLayoutItem;
            hidden3.Visibility = Visibility;
            var hidden4 = ContactsLayoutControlItem;
            hidden4.Visibility = Visibility;
            var hidden5 = btnAddPhoneLayoutItem;
            hidden5.Visibility = Visibility;
            var hidden6 = btnPrintAllDocs_LayoutItem;
            hidden6.Visibility = Visibility;
        }

        /// <summary>
        /// Each index from 1 to a quantity field is joined to the history prefix and a type suffix
        /// to name a control, which is fetched from the layout and cast to its editor type. A
        /// control must therefore exist for every index up to each count. The memo, check, spin and
        /// date editors are set first, and the three history grids last.
        /// </summary>
        private void SetHistoryControlsToReadonly(bool Read_Only)
        {
            //Set all the Note fields as read only
            for (int x = 1, loopTo = _historyMemoEditQty; x <= loopTo; x++)
            {
                string MD = STR__HText + x + STR__MemoEdit;
                System.Windows.Forms.Control CTL = ClientLayout.GetControlByName(MD);
                // If the first memo already has the requested state, the method returns at once.
                // The other memos, the check, spin and date editors and the three grids are then
                // left as they are, which relies on all of them having been set together before.
                // When the memo count is zero, this loop and its early return are skipped.
                if (x == 1) // shortcut - note this should not be the way we reference this field
                {
                    if (((ClientViewMemoEdit)CTL).ReadOnly == Read_Only)
                        return;
                }
                ((ClientViewMemoEdit)CTL).ReadOnly = Read_Only;
            }

            //set all the boolean flags to read only
            for (int x = 1, loopTo1 = _historyCheckEditQty; x <= loopTo1; x++)
            {
                string MD = STR__HBool + x + STR__CheckEdit;
                System.Windows.Forms.Control CTL = ClientLayout.GetControlByName(MD);
                ((CheckEdit)CTL).Properties.ReadOnly = Read_Only;
            }

            //Set all the spin edits to read only
            for (int x = 1, loopTo2 = _historySpinEditQty; x <= loopTo2; x++)
            {
                string MD = STR__HNumeric + x + STR__SpinEdit;
                System.Windows.Forms.Control CTL = ClientLayout.GetControlByName(MD);
                ((SpinEdit)CTL).Properties.ReadOnly = Read_Only;
            }
            //Set all Dates as read only
            for (int x = 1, loopTo3 = _historyDateEditQty; x <= loopTo3; x++)
            {
                string MD = STR__HDate + x + STR__DateEdit;
                System.Windows.Forms.Control CTL = ClientLayout.GetControlByName(MD);
                ((DateEdit)CTL).Properties.ReadOnly = Read_Only;
            }

            // These grids are only reached when the early return above did not happen.
            gvClientMedicalConditions.OptionsBehavior.ReadOnly = Read_Only;
            gvClientSupplements.OptionsBehavior.ReadOnly = Read_Only;
            gvMedication.OptionsBehavior.ReadOnly = Read_Only;
        }

        /// <summary>
        /// Uses the same index-built names as the history method, but with the consultation
        /// prefixes and counts. It has no date editors or grids, and it returns early in the same
        /// way when the first memo already has the requested state.
        /// </summary>
        private void SetConsultationControlsToReadonly(bool Read_Only)
        {
            //note that the memo editing controls on the Client View are different to the ones on the 
            //report templates

            for (int x = 1, loopTo = _consultMemoEditQty; x <= loopTo; x++)
            {
                string MD = STR__CText + x + STR__MemoEdit;
                System.Windows.Forms.Control CTL = ClientLayout.GetControlByName(MD);
                if (x == 1)
                {
                    if (((ClientViewMemoEdit)CTL).ReadOnly == Read_Only)
                        return;
                }
                ((ClientViewMemoEdit)CTL).ReadOnly = Read_Only;
            }

            //set all the boolean flags to read only
            for (int x = 1, loopTo1 = _consultCheckEditQty; x <= loopTo1; x++)
            {
                string MD = STR__CBool + x + STR__CheckEdit;
                System.Windows.Forms.Control CTL = ClientLayout.GetControlByName(MD);
                ((CheckEdit)CTL).Properties.ReadOnly = Read_Only;
            }

            //Set all the spin edits to read only
            for (int x = 1, loopTo2 = _consultSpinEditQty; x <= loopTo2; x++)
            {
                string MD = STR__CNumeric + x + STR__SpinEdit;
                System.Windows.Forms.Control CTL = ClientLayout.GetControlByName(MD);
                ((SpinEdit)CTL).Properties.ReadOnly = Read_Only;
            }
        }

        /// <summary>
        /// Editors take Read_Only directly, while the add-image, DVA and Medicare verify and SLK
        /// buttons take its inverse through Enabled. The referral grid has both its ReadOnly and
        /// its Editable options set, so they always stay opposite to each other.
        /// </summary>
        private void SetDemographicControlsToReadOnly(bool Read_Only)
        {
            ClientTitleGUIDLookUpEdit.ReadOnly = Read_Only;
            FirstNameTextEdit.ReadOnly = Read_Only;
            LastNameTextEdit.ReadOnly = Read_Only;
            dteDOB.ReadOnly = Read_Only;
            EthnicityLookUpEdit.ReadOnly = Read_Only;
            ddGender.ReadOnly = Read_Only;
            gvAddress.OptionsBehavior.ReadOnly = Read_Only;
            gvEmail.OptionsBehavior.ReadOnly = Read_Only;
            gvPhone.OptionsBehavior.ReadOnly = Read_Only;

            gvReferral2.OptionsBehavior.ReadOnly = Read_Only;
            gvReferral2.OptionsBehavior.Editable = !Read_Only;
            NotesMemoEdit.ReadOnly = Read_Only;
            OccupationGUIDLookUpEdit.ReadOnly = Read_Only;
            OccupationMemoEdit.ReadOnly = Read_Only;
            ddMaritalStatus.ReadOnly = Read_Only;
            ddReferredByClient.ReadOnly = Read_Only;
            btnAddImage.Enabled = !Read_Only;
            PreferredNameTextEdit.ReadOnly = Read_Only;
            PaymentTypeIDLookUpEdit.ReadOnly = Read_Only;
            ThirdPartyBillLookupEdit.ReadOnly = Read_Only;
            SMS_ReminderCheckEdit.ReadOnly = Read_Only;
            Email_ReminderCheckEdit.ReadOnly = Read_Only;
            Phone_ReminderCheckEdit.ReadOnly = Read_Only;
            BenefitTypeLookup.ReadOnly = Read_Only;
            HealthFundIDLookUpEdit.ReadOnly = Read_Only;
            HealthFundMemberIDTextEdit.ReadOnly = Read_Only;
            MedicareNoTextEdit.ReadOnly = Read_Only;
            MedicareDetailsLastVerifiedDate.ReadOnly = Read_Only;
            MedicareExpiryDateEdit.ReadOnly = Read_Only;
            MedicareReferenceNumberList.ReadOnly = Read_Only;
            NDISNumberTextEdit.ReadOnly = Read_Only;
            DeceasedCheckEdit.ReadOnly = Read_Only;
            PrivacyFormCheckEdit.ReadOnly = Read_Only;
            btnDVAVerify.Enabled = !Read_Only;
            btnMedicareVerify.Enabled = !Read_Only;
            btnGenerateSLK.Enabled = !Read_Only;
            HealthIdentifierTextEdit.ReadOnly = Read_Only;
            chkMailingList.ReadOnly = Read_Only;
            grdConsultationType.Properties.ReadOnly = Read_Only;

            ((CheckEdit)ClientLayout.Controls["RedFlagCheckEdit"]).ReadOnly = Read_Only;
            ((TextEdit)ClientLayout.Controls["RedFlagNote"]).ReadOnly = Read_Only;

            // The health-identifier lookup's own inputs follow the same flag, so they cannot be
            // edited while the demographic fields are locked.
            hiLookup.DOBControl.ReadOnly = Read_Only;
            hiLookup.DVANumberControl.ReadOnly = Read_Only;
            hiLookup.FirstNameControl.ReadOnly = Read_Only;
            hiLookup.GenderControl.ReadOnly = Read_Only;
            hiLookup.LastNameControl.ReadOnly = Read_Only;
            hiLookup.MedicareIRNControl.ReadOnly = Read_Only;
            hiLookup.MedicareNumberControl.ReadOnly = Read_Only;
        }
        /// <summary>
        /// Disable editing controls that have been flagged as 'Do not allow editing any more
        /// </summary>
        private void SetupNonEditableControls()
        {
            // Compares each layout control item's caption text against the helper's list of
            // non-editable names. A match is handled according to the exact runtime type name of
            // its control. A subclass such as ClientViewMemoEdit has its own type name, matches
            // none of the three cases, and stays editable.
            ArrayList NonEditableControls = ClientLayoutHelper.NonEditableControlList();
            foreach (BaseLayoutItem Item in ClientLayout.Items)
            {
                if (Item is LayoutControlItem)
                {
                    if (NonEditableControls.Contains(Item.Text.ToString()))
                    {
                        string CTLType = ((LayoutControlItem)Item).Control.GetType().ToString();
                        switch (CTLType)
                        {
                            case "DevExpress.XtraEditors.CheckEdit":
                                ((CheckEdit)((LayoutControlItem)Item).Control).Properties.ReadOnly = true;
                                break;
                            case "DevExpress.XtraEditors.SpinEdit":
                                ((SpinEdit)((LayoutControlItem)Item).Control).Properties.ReadOnly = true;
                                break;
                            case "DevExpress.XtraEditors.MemoEdit":
                                ((MemoEdit)((LayoutControlItem)Item).Control).Properties.ReadOnly = true;
                                break;
                        }
                    }
                }

            }

        }

        /// <summary>
        /// update the client layout file - the stored settings for the column layout for the grid
        /// </summary>
        internal void SaveLayout(bool BackupCopyOnly)
        {
            // Creates the user folder first so the XML save below has a folder to write into.
            if (!My.MyProject.Computer.FileSystem.DirectoryExists(userDir))
            {
                My.MyProject.Computer.FileSystem.CreateDirectory(userDir);
            }

            try
            {
                //if we are doing this without changes in the properties then we should just do a backup with time/date stamp
                string FName; 
                // A backup name gets a 14-digit stamp running from year down to second, so backups
                // taken in different seconds do not overwrite each other. Any exception from
                // choosing the name or saving is caught and discarded, so the caller is not told
                // when a save fails.
                if (BackupCopyOnly)
                {
                    FName = userDir + "\\ClientDetailsLayout_Backup_" + Strings.Format(DateAndTime.Now, "yyyyMMddHHmmss") + ".xml";
                }
                else
                {
                    // A normal save overwrites the user's working layout file at the
                    // clientDetailsLayout path.
                    FName = clientDetailsLayout;
                }
                //save the client form layout to the defined filename
                ClientLayout.SaveLayoutToXml(FName);
            }
            catch (Exception ex)
            {
            }
        }

        /// <summary>
        /// show the devexpress form allowing users to move around columns and show/hide columns
        /// </summary>
        internal void ShowCustomiseForm()
        {
            ClientLayout.ShowCustomizationForm();
        }

        /// <summary>
        /// delete the users local copy of the layout file and then reload this form.
        /// </summary>
        internal void ResetLayout()
        {
            // Deletes the user's current layout and only then asks the helper for a layout file.
            // An empty result means there is no file, and the layout control's default layout is
            // restored instead. Whichever layout is loaded is then saved as the user's working
            // layout, so it is the one used next time.
            ClientLayoutHelper.DeleteCurrentLayout();
            string FName;
            FName = ClientLayoutHelper.GetLayoutFile();
            if (FName != string.Empty)
            {
                ClientLayout.RestoreLayoutFromXml(FName);
            }
            else
            {
                ClientLayout.RestoreDefaultLayout();
            }

            // save this copy as the new user layout
            SaveLayout(false);
        }

        /// <summary>
        /// Does nothing when no presenter is set. Otherwise the presenter loads the client's
        /// contacts.
        /// </summary>
        private void LoadContacts()
        {
            if (presenter != null)
            {
                presenter.LoadContacts();
            }
        }


        #endregion
    }
}
