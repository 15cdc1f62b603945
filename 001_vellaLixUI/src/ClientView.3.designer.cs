namespace vellaLix.UI {
    public partial class ClientView : DevExpress.XtraEditors.XtraUserControl, vellaLix.MPPresenter.IClient, vellaLix.MPPresenter.IClientAccess {
        internal void ClientView_Load() {
            
            if (!DesignMode) {
                if (_debugStartup) { Microsoft.VisualBasic.Interaction.MsgBox("7d: " + System.DateTime.Now.ToLongTimeString(), Microsoft.VisualBasic.MsgBoxStyle.OkOnly); }
                if (_debugStartup) { Microsoft.VisualBasic.Interaction.MsgBox("7d1: " + System.DateTime.Now.ToLongTimeString(), Microsoft.VisualBasic.MsgBoxStyle.OkOnly); }
                ddPractitioner.Properties.Buttons[0].Visible = true;

                if (Microsoft.VisualBasic.Information.IsNothing(presenter)) {
                    presenter = new vellaLix.MPPresenter.ClientPresenter(this);
                }

                switch (vellaLix.UI.My.MyApplication.MPS.PracticeType) {
                    case (int)PracticeType.DAA:
                    case (int)PracticeType.Radiology: {
                        if (_debugStartup) { Microsoft.VisualBasic.Interaction.MsgBox("7d2: " + System.DateTime.Now.ToLongTimeString(), Microsoft.VisualBasic.MsgBoxStyle.OkOnly); }
                        var layout = ClientLayout;
                        var uow = presenter.ClientDetailsUOW;
                        var controls = new BelteZa.ControlBase(vellaLix.UI.My.MyApplication.MPS.PracticeType, ref layout, ref uow);
                        presenter.ClientDetailsUOW = uow;
                        ClientLayout = layout;
                        PracticeSpecificControls = controls;
                        if (_debugStartup) { Microsoft.VisualBasic.Interaction.MsgBox("7d3: " + System.DateTime.Now.ToLongTimeString(), Microsoft.VisualBasic.MsgBoxStyle.OkOnly); }

                        if ((ClientLayout.Controls["ClientCustomCheck1CheckEdit"] != null)) {
                            ((DevExpress.XtraEditors.CheckEdit)ClientLayout.Controls["ClientCustomCheck1CheckEdit"]).CheckedChanged += new System.EventHandler(ClientCustomCheckEdit1_CheckedChanged);
                        }
                        break;
                    }
                    case (int)PracticeType.Psychology: {
                        var layout = ClientLayout;
                        var uow = presenter.ClientDetailsUOW;
                        var controls = new BelteZa.ControlBase(vellaLix.UI.My.MyApplication.MPS.PracticeType, ref layout, ref uow);
                        presenter.ClientDetailsUOW = uow;
                        ClientLayout = layout;
                        PracticeSpecificControls = controls;
                        break;
                    }
                    case (int)PracticeType.Osteopathic: {
                        var layout = ClientLayout;
                        var uow = presenter.ClientDetailsUOW;
                        var controls = new BelteZa.ControlBase(vellaLix.UI.My.MyApplication.MPS.PracticeType, ref layout, ref uow);
                        presenter.ClientDetailsUOW = uow;
                        ClientLayout = layout;
                        PracticeSpecificControls = controls;
                        break;
                    }
                    case (int)PracticeType.LawYer: {
                        var layout = ClientLayout;
                        var uow = presenter.ClientDetailsUOW;
                        var controls = new BelteZa.ControlBase(vellaLix.UI.My.MyApplication.MPS.PracticeType, ref layout, ref uow);
                        presenter.ClientDetailsUOW = uow;
                        ClientLayout = layout;
                        PracticeSpecificControls = controls;
                        break;
                    }
                    case (int)PracticeType.HealthCentre:
                        break;
                    case (int)PracticeType.HealthCentreMOH:
                        break;
                    case (int)PracticeType.PrivateMedical:
                        break;
                    case (int)PracticeType.Vet:
                        break;
                }

                if (_debugStartup) { Microsoft.VisualBasic.Interaction.MsgBox("7e: " + System.DateTime.Now.ToLongTimeString(), Microsoft.VisualBasic.MsgBoxStyle.OkOnly); }
                if (!string.IsNullOrEmpty(clientDetailsLayout)) {
                    if (_debugStartup) { Microsoft.VisualBasic.Interaction.MsgBox(clientDetailsLayout, Microsoft.VisualBasic.MsgBoxStyle.OkOnly); }

                    LoadLayout();
                } else {
                    Microsoft.VisualBasic.Interaction.MsgBox("Client Details Layout not found - Contact Support", Microsoft.VisualBasic.MsgBoxStyle.OkOnly);
                }

                if (_debugStartup) { Microsoft.VisualBasic.Interaction.MsgBox("7f: " + System.DateTime.Now.ToLongTimeString(), Microsoft.VisualBasic.MsgBoxStyle.OkOnly); }
                ClientLayout.EndUpdate();

                if (vellaLix.UI.My.MyApplication.MPS.PracticeType != (int)PracticeType.Radiology) {
                    _defaultReferralsLayout = new System.IO.MemoryStream();
                    gvReferral2.SaveLayoutToStream(_defaultReferralsLayout);
                    gvReferral2.RestoreLayoutFromRegistry(regKeyReferrals2);
                }
                _defaultDocumentsLayout = new System.IO.MemoryStream();
                _defaultContactsLayout = new System.IO.MemoryStream();
                gvDocuments.SaveLayoutToStream(_defaultDocumentsLayout);
                gvContacts.SaveLayoutToStream(_defaultContactsLayout);


                gvDocuments.RestoreLayoutFromRegistry(regKeyDocumentGridLayout);
                gvContacts.RestoreLayoutFromRegistry(regKeyContactGridLayout);

                _defaultClientMedicalConditionsLayout = new System.IO.MemoryStream();
                gvClientMedicalConditions.SaveLayoutToStream(_defaultClientMedicalConditionsLayout);
                gvClientMedicalConditions.RestoreLayoutFromRegistry(regKeyMedicalConditionGridLayout);
                _defaultClientMedicationsLayout = new System.IO.MemoryStream();
                gvMedication.SaveLayoutToStream(_defaultClientMedicationsLayout);
                gvMedication.RestoreLayoutFromRegistry(regKeyMedicationGridLayout);
            }

            if (_debugStartup) { Microsoft.VisualBasic.Interaction.MsgBox("7g: " + System.DateTime.Now.ToLongTimeString(), Microsoft.VisualBasic.MsgBoxStyle.OkOnly); }
            AddPracticeSpecificCalculationHandlers();

            if (_debugStartup) { Microsoft.VisualBasic.Interaction.MsgBox("7h: " + System.DateTime.Now.ToLongTimeString(), Microsoft.VisualBasic.MsgBoxStyle.OkOnly); }
            SetNumericFieldsDecimalPlaces();


            // This sub is used to restore newly added controls, via their default layouts, to an existing Client Layout. 
            AddNewControlsToClientLayout();

            if (!System.IO.File.Exists(System.Windows.Forms.Application.StartupPath + "\\FamilyShow.exe")) {
                ((ClientForm)ParentForm).GenogramButton.Enabled = false;
            } else {
                ((ClientForm)ParentForm).GenogramButton.Enabled = true;
            }

            {
                var withBlock = ddUserCA;
                withBlock.DataSource = vellaLix.UI.My.MyApplication.ActiveUserList;
                withBlock.DisplayMember = "UserFirstLastName";
                withBlock.ValueMember = "UserID";
            }
            repLookupEditPractitioner.DataSource = vellaLix.UI.My.MyApplication.PractitionerList;

            // Populate Charts - DevExpress Chart Control
            if (tbcClient.TabPages.FindByName("tbpCharts") != null) {
                ((DevExpress.XtraLayout.LayoutGroup)tbcClient.TabPages.FindByName("tbpCharts")).CaptionImage = vellaLix.UI.My.Resources.Resources.statistic_16;
                PopulateChartList();
            }

            ddPractitioner.CustomDisplayText += ddPractitioner_CustomDisplayText;
            GetConsultationItems();

            if (_debugStartup) { Microsoft.VisualBasic.Interaction.MsgBox("7i: " + System.DateTime.Now.ToLongTimeString(), Microsoft.VisualBasic.MsgBoxStyle.OkOnly); }
        }

        #region Support Methods

      
        /// <summary>
        /// Used to add new fields to an already customised user layout.
        /// </summary>
        /// <remarks></remarks>
        private void AddNewControlsToClientLayout() {
            if (_layoutversion != null) {
                try {
                    if (string.Equals(_layoutversion, "1.3.0.0")) {
                        ConsultExplanatoryNoteLayoutControl.RestoreFromCustomization(EmptySpaceItem16, DevExpress.XtraLayout.Utils.InsertType.Right);
                        EmptySpaceItem16.HideToCustomization();
                        _layoutversion = "2.8.0.0";
                    }

                    //Restore the GenderLayoutControlItem control for the fix Bugs and Fixes Issue on 23 October 2015
                    if (string.Equals(_layoutversion, "2.8.0.0")) {
                        { var withBlock = GenderLayoutControlItem;
                            withBlock.RestoreFromCustomization(LayoutControlItem10, DevExpress.XtraLayout.Utils.InsertType.Bottom);
                            _layoutversion = "2.10.0.0";
                        }
                    }

                    //Restore the chkMailingListLayoutItem control for the fix Bugs and Fixes Issue on 07 November 2015
                    if (string.Equals(_layoutversion, "2.10.0.0")) {
                        { var withBlock = chkMailingListLayoutItem;
                            withBlock.RestoreFromCustomization(LayoutControlItem14, DevExpress.XtraLayout.Utils.InsertType.Bottom);
                            _layoutversion = "2.14.0.0";
                        }
                    }

                    //Restore the ThirdPartyBillLookupEditLayoutControl control for the fix Bugs and Fixes Issue on 14 December 2015
                    if (string.Equals(_layoutversion, "2.14.0.0")) {
                        { var withBlock = ThirdPartyBillLookupEditLayoutControl;
                            withBlock.RestoreFromCustomization(PreferredPaymentTypeLayout, DevExpress.XtraLayout.Utils.InsertType.Right);
                            _layoutversion = "2.17.0.0";
                        }
                    }

                    //Restore the EthnicityLayoutControlItem control for the fix Bugs and Fixes Issue on 25 January 2016
                    if (string.Equals(_layoutversion, "2.17.0.0")) {
                        { var withBlock = EthnicityLayoutControlItem;
                            withBlock.RestoreFromCustomization(GenderLayoutControlItem, DevExpress.XtraLayout.Utils.InsertType.Bottom);
                            _layoutversion = "2.19.0.0";
                        }
                    }

                    //Restore the DietChartsLayoutItem control for the fix Bugs and Fixes Issue on 21 January 2016
                    //Restore the DocumentsLayoutControlItem control for the fix Bugs and Fixes Issue on 22 January 2016
                    //Restore the ContactsLayoutControlItem control for the fix Bugs and Fixes Issue on 22 January 2016
                    if (string.Equals(_layoutversion, "2.19.0.0")) {
                        if (vellaLix.UI.My.MyApplication.MPS.PracticeType == (int)PracticeType.HealthCentre | vellaLix.UI.My.MyApplication.MPS.PracticeType == (int)PracticeType.HealthCentreMOH | vellaLix.UI.My.MyApplication.MPS.PracticeType == (int)PracticeType.PrivateMedical) {
                            var Chart = tbcClient.AddTabPage();
                            Chart.Name = "tbpCharts";
                            Chart.Text = "Charts";
                            Chart.CaptionImage = vellaLix.UI.My.Resources.Resources.statistic_16;
                            DietChartsLayoutItem.RestoreFromCustomization(Chart);
                        }

                        if (DocumentsLayoutControlItem.IsHidden) {
                            DocumentsLayoutControlItem.RestoreFromCustomization(LayoutControlGroup10, DevExpress.XtraLayout.Utils.InsertType.Top);
                        }

                        btnAddDocLayoutItem.RestoreFromCustomization(DocumentsLayoutControlItem, DevExpress.XtraLayout.Utils.InsertType.Top);

                        if (ContactsLayoutControlItem.IsHidden) {
                            ContactsLayoutControlItem.RestoreFromCustomization(LayoutControlGroup11, DevExpress.XtraLayout.Utils.InsertType.Top);
                        }

                        btnAddPhoneLayoutItem.RestoreFromCustomization(ContactsLayoutControlItem, DevExpress.XtraLayout.Utils.InsertType.Top);
                        _layoutversion = "2.20.0.0";
                    }

                    if (string.Equals(_layoutversion, "2.20.0.0")) {
                        if (vellaLix.UI.My.MyApplication.MPS.PracticeType == (int)PracticeType.DAA) {
                            var layoutControlGroup = this.grpConsultationLayout.AddTabPage();
                            layoutControlGroup.Name = "tbpDASS42";
                            layoutControlGroup.Text = "DASS (42)";
                            this.ClientLayout.Items.FindByName("DASSLayoutItem").RestoreFromCustomization(layoutControlGroup);
                        }
                        _layoutversion = "2.20.0.7";
                    }

                    if (string.Equals(_layoutversion, "2.20.0.7")) {
                        if (vellaLix.UI.My.MyApplication.MPS.PracticeType == (int)PracticeType.DAA) {
                            var layoutControlGroup = this.grpConsultationLayout.AddTabPage();
                            layoutControlGroup.Name = "tbpDASS21";
                            layoutControlGroup.Text = "DASS (21)";
                            this.ClientLayout.Items.FindByName("DASS21LayoutItem").RestoreFromCustomization(layoutControlGroup);
                        }
                        _layoutversion = "2.20.1.3";
                    }
                    if (string.Equals(_layoutversion, "2.20.1.3")) {
                        this.SaveLayout(true);
                        this.AddEmailLayoutControlItem.RestoreFromCustomization(btnAddPhoneLayoutItem, DevExpress.XtraLayout.Utils.InsertType.Right);
                        this.MaritalStatusLayoutControlItem.RestoreFromCustomization(EthnicityLayoutControlItem, DevExpress.XtraLayout.Utils.InsertType.Right);
                        var invoiceTabPage = this.ClientLayout.Items.FindByName("tbpInvoicing");
                        RemoveItem(invoiceTabPage);
                        _layoutversion = "2.21.0.0";
                        this.SaveLayout(false);
                    }

                    // Adding Empty Space to align layout on the printed version
                    if (string.Equals(_layoutversion, "2.21.0.0")) {
                        this.SaveLayout(true);
                        if (this.LayoutControlItem6.IsHidden) {
                            this.LayoutControlItem6.RestoreFromCustomization(LayoutControlItem7, DevExpress.XtraLayout.Utils.InsertType.Top);
                            DevExpress.XtraLayout.EmptySpaceItem param = new DevExpress.XtraLayout.EmptySpaceItem();
                            param.Name = "emptyTitle";
                            this.LayoutControlGroup2.AddItem(param, this.LayoutControlItem6, DevExpress.XtraLayout.Utils.InsertType.Right);
                        }
                        _layoutversion = "2.21.2.9";
                        this.SaveLayout(false);
                    }

                    if (string.Equals(_layoutversion, "2.21.2.9")) {
                        this.SaveLayout(true);
                        if (this.AgeLayoutControlItem.IsHidden) {
                            this.AgeLayoutControlItem.RestoreFromCustomization(LayoutControlItem10, DevExpress.XtraLayout.Utils.InsertType.Right);
                        }
                        _layoutversion = "2.21.5.0";
                        this.SaveLayout(false);
                    }

                    if (string.Equals(_layoutversion, "2.21.5.0")) {
                        this.SaveLayout(true);
                        if (this.AddEmailLayoutControlItem.IsHidden) {
                            this.AddEmailLayoutControlItem.RestoreFromCustomization(btnAddPhoneLayoutItem, DevExpress.XtraLayout.Utils.InsertType.Right);
                        }
                        if (this.ContactsLayoutControlItem.IsHidden) {
                            this.ContactsLayoutControlItem.RestoreFromCustomization(LayoutControlGroup11);
                        }
                        _layoutversion = "2.21.6.2";
                        this.SaveLayout(false);
                    }

                    if (string.Equals(_layoutversion, "2.21.6.2")) {
                        this.SaveLayout(true);
                        if (this.lciCancelledQty.IsHidden) {
                            this.lciCancelledQty.RestoreFromCustomization(LayoutControlItem14, DevExpress.XtraLayout.Utils.InsertType.Right);
                        }
                        _layoutversion = "3.0.0.0";
                        this.SaveLayout(false);
                    }
                    // Label restyling of new Layout Items injected into existing Client Layouts as default layout on install.
                    if (this.chkMailingListLayoutItem.TextVisible) {
                        this.chkMailingList.Text = "";
                    }
                    if (string.Equals(_layoutversion, "3.0.0.0")) {
                        this.SaveLayout(true);

                        #region Print  All Layout Restored
                        if (this.btnPrintAllContactsLayoutItem.IsHidden) {
                            this.btnPrintAllContactsLayoutItem.RestoreFromCustomization(ContactsLayoutControlItem, DevExpress.XtraLayout.Utils.InsertType.Bottom);
                            this.btnPrintAllDocs_LayoutItem.RestoreFromCustomization(DocumentsLayoutControlItem, DevExpress.XtraLayout.Utils.InsertType.Bottom);

                            this.btnPrintAllContactsLayoutItem.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom;
                            this.btnPrintAllContactsLayoutItem.MaxSize = new System.Drawing.Size(0, 30);
                            this.btnPrintAllDocs_LayoutItem.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom;
                            this.btnPrintAllDocs_LayoutItem.MaxSize = new System.Drawing.Size(0, 30);
                            _layoutversion = "3.5.0.0";
                            this.SaveLayout(false);
                        }
                        #endregion
                    }

                    if (string.Equals(_layoutversion, "3.5.0.0") || string.Equals(_layoutversion, "3.8.0.2")) {
                        this.SaveLayout(true);

                        #region Tasks Tab
                        this.tbpTasks.RestoreFromCustomization(this.tbpDocuments, DevExpress.XtraLayout.Utils.InsertType.Right);
                        #endregion

                        if (this.PreferredConsultationTypeLayout.IsHidden) {
                            this.PreferredConsultationTypeLayout.RestoreFromCustomization(PreferredPaymentTypeLayout, DevExpress.XtraLayout.Utils.InsertType.Bottom);
                        }
                        if (this.lciReferredBy.IsHidden) {
                            this.lciReferredBy.RestoreFromCustomization(grdReferralLayout, DevExpress.XtraLayout.Utils.InsertType.Bottom);
                        }

                        #region Tasks Tab Restored to bottom of grids
                        this.tbpTasks.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always;
                        this.lciGridTasks.RestoreFromCustomization(tbpTasks);
                        this.lciGridTasks.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always;
                        #endregion

                        if (this.lciAppointmentsBookedThisYear.IsHidden) {
                            this.lciAppointmentsBookedThisYear.RestoreFromCustomization(LayoutControlItem14, DevExpress.XtraLayout.Utils.InsertType.Right);
                            this.lciAppointmentsBookedThisYear.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always;
                        }

                        _layoutversion = "4.0.0.0";
                        this.SaveLayout(false);
                    }

                    if (string.Equals(_layoutversion, "4.0.0.0")) {

                        if (this.tbcClient.TabPages.FindByName("tbpCharts") == null) {
                            var Chart = tbcClient.AddTabPage();
                            Chart.Name = "tbpCharts";
                            Chart.Text = "Charts";
                            Chart.CaptionImage = vellaLix.UI.My.Resources.Resources.statistic_16;
                            this.DietChartsLayoutItem.RestoreFromCustomization(Chart);
                        }

                        this._layoutversion = "4.3.0.0";
                        this.SaveLayout(false);
                    }


                    if (string.Equals(_layoutversion, "4.3.0.0")) {
                        if (this.tbcClient.TabPages.FindByName("tbpBodyChart") == null) {
                            var BodyChart = tbcClient.AddTabPage();
                            BodyChart.Name = "tbpBodyChart";
                            BodyChart.Text = "BodyChart";
                            BodyChart.CaptionImage = vellaLix.UI.My.Resources.Resources.BodyChartIcon;


                            switch (vellaLix.UI.My.MyApplication.MPS.PracticeType) {
                                case (int)PracticeType.PrivateMedical:
                                case (int)PracticeType.Vet:
                                case (int)PracticeType.Pathology:
                                case (int)PracticeType.Osteopathic:
                                case (int)PracticeType.Physio:
                                    vellaLix.UI.My.MyApplication.MPS.ShowBodyChart = true;
                                    vellaLix.UI.My.MyApplication.MPS.DefaultBodyChart = System.IO.Path.Combine(System.Windows.Forms.Application.StartupPath, "BodyChartMain.jpg");
                                    break;
                                default:
                                    this.tbcClient.TabPages.FindByName("tbpBodyChart").HideToCustomization();
                                    break;
                            }

                            this.tbcClient.SelectedTabPage = tbpContactDetails;
                        }
                        this._layoutversion = "4.3.1.0";
                        this.SaveLayout(false);
                    }


                    if (string.Equals(_layoutversion, "4.3.1.0")) {
                        if (this.tbcClient.TabPages.FindByName("tbpBodyChart") == null) {
                            var BodyChart = tbcClient.AddTabPage();
                            BodyChart.Name = "tbpBodyChart";
                            BodyChart.Text = "BodyChart";
                            BodyChart.CaptionImage = vellaLix.UI.My.Resources.Resources.BodyChartIcon;


                            switch (vellaLix.UI.My.MyApplication.MPS.PracticeType) {
                                case (int)PracticeType.PrivateMedical:
                                case (int)PracticeType.Vet:
                                case (int)PracticeType.Pathology:
                                case (int)PracticeType.Osteopathic:
                                case (int)PracticeType.Physio:
                                    vellaLix.UI.My.MyApplication.MPS.ShowBodyChart = true;
                                    vellaLix.UI.My.MyApplication.MPS.DefaultBodyChart = System.IO.Path.Combine(System.Windows.Forms.Application.StartupPath, "BodyChartMain.jpg");
                                    break;
                                default:
                                    this.tbcClient.TabPages.FindByName("tbpBodyChart").HideToCustomization();
                                    break;
                            }          
                            
                            this.tbcClient.SelectedTabPage = tbpContactDetails;
                        }
                        this._layoutversion = "5.0.0.0";
                        this.SaveLayout(false);
                    }
                }
                catch (System.Exception ex) {
                    var exheap = ex;

                    _layoutversion = "4.3.1.0";
                    this.SaveLayout(false);
                    vellaLix.UI.My.MyApplication.RayGun.SendInBackground(exheap, null, null, new Mindscape.Raygun4Net.Messages.RaygunIdentifierMessage(vellaLix.UI.My.MyApplication.CurrentUser.UserFirstLastName));
                    Microsoft.VisualBasic.CompilerServices.ProjectData.ClearProjectError();
                }
            }
        }

        #endregion

    }

}
