using System;
using System.Collections.Generic;
using System.Drawing;
using System.Windows.Forms;
using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;

namespace vellaLix.UI
{
    public partial class TemplateEditorDX : global::DevExpress.XtraEditors.XtraForm, MPPresenter.ITemplateEditorTX
    {
        internal virtual DevExpress.XtraGrid.Views.Grid.GridView vwSnippets
        {
            get
            {
                return _vwSnippets;
            }
            set
            {
                if (_vwSnippets != null)
                {
                    _vwSnippets.MouseDown -= lstSnippets_MouseDown;
                    _vwSnippets.MouseMove -= vwSnippets_MouseMove;
                    _vwSnippets.DoubleClick -= vwSnippets_DoubleClick;
                }
                _vwSnippets = value;
                if (_vwSnippets != null)
                {
                    _vwSnippets.MouseDown += lstSnippets_MouseDown;
                    _vwSnippets.MouseMove += vwSnippets_MouseMove;
                    _vwSnippets.DoubleClick += vwSnippets_DoubleClick;
                }
            }
        }

        internal virtual DevExpress.XtraGrid.Columns.GridColumn colSnippetGUID
        {
            get { return _colSnippetGUID; }
            set { _colSnippetGUID = value; }
        }

        internal virtual DevExpress.XtraGrid.Columns.GridColumn colSnippetDescription
        {
            get { return _colSnippetDescription; }
            set { _colSnippetDescription = value; }
        }

        internal virtual DevExpress.XtraGrid.Columns.GridColumn colSnippetText
        {
            get { return _colSnippetText; }
            set { _colSnippetText = value; }
        }

        internal virtual DevExpress.XtraGrid.Columns.GridColumn GridColumn1
        {
            get { return _GridColumn1; }
            set { _GridColumn1 = value; }
        }

        internal virtual DevExpress.XtraGrid.Columns.GridColumn GridColumn2
        {
            get { return _GridColumn2; }
            set { _GridColumn2 = value; }
        }

        internal virtual DevExpress.XtraGrid.Columns.GridColumn colSnippetCategoryGUID
        {
            get { return _colSnippetCategoryGUID; }
            set { _colSnippetCategoryGUID = value; }
        }

        internal virtual DevExpress.XtraGrid.Columns.GridColumn colSnippetCategoryDescription
        {
            get { return _colSnippetCategoryDescription; }
            set { _colSnippetCategoryDescription = value; }
        }

        internal virtual DevExpress.XtraGrid.Columns.GridColumn colSnippetCategoryColour
        {
            get { return _colSnippetCategoryColour; }
            set { _colSnippetCategoryColour = value; }
        }

        internal virtual DevExpress.Xpo.XPCollection xpcSnippets
        {
            get { return _xpcSnippets; }
            set { _xpcSnippets = value; }
        }

        public MPPresenter.TemplateEditorDXPresenter EditorPresenter
        {
            get { return presenter; }
            set { presenter = value; }
        }

        public DevExpress.Xpo.UnitOfWork Session
        {
            get { return _session; }
            set { _session = value; }
        }

        public int PageCount
        {
            get { return _pageCount; }
            set { _pageCount = value; }
        }

        public int PageIndex
        {
            get { return _pageIndex; }
            set { _pageIndex = value; }
        }

        protected override bool ProcessCmdKey(ref Message msg, Keys keyData)
        {
            if (keyData == (Keys.S | Keys.Control))
            {
                My.MyProject.Forms.MainForm.ShowNewWaitDialog("Saving...");
                SaveDocumentWithVerification(false, false);
                My.MyProject.Forms.MainForm.HideNewWaitDialog();
                return true;
            }
            return base.ProcessCmdKey(ref msg, keyData);
        }

        //Form overrides dispose to clean up the component list.
        [global::System.Diagnostics.DebuggerNonUserCode()]
        protected override void Dispose(bool disposing)
        {
            if (disposing && components != null)
            {
                foreach (System.ComponentModel.IComponent comp in components.Components)
                    components.Remove(comp);
                components.Dispose();
            }
            base.Dispose(disposing);
        }

        /// <summary>
        /// Replaces the standard IRichEditCommandFactoryService service implementation with CustomRichEditCommandFactoryService.
        /// </summary>
        /// <param name="editorControl">The target RichEdit control.</param>
        private void ReplaceRichEditCommandFactoryService(DevExpress.XtraRichEdit.RichEditControl editorControl)
        {
            DevExpress.XtraRichEdit.Services.IRichEditCommandFactoryService oldService =
                editorControl.GetService<DevExpress.XtraRichEdit.Services.IRichEditCommandFactoryService>();
            if (oldService != null)
            {
                editorControl.RemoveService(typeof(DevExpress.XtraRichEdit.Services.IRichEditCommandFactoryService));
                editorControl.AddService(typeof(DevExpress.XtraRichEdit.Services.IRichEditCommandFactoryService), new CustomRichEditCommandFactoryService(editorControl, oldService, DoSavePromptAfterPrint, HasSelectedClient));
            }
        }

        #region " Windows Form Designer generated code "

        public TemplateEditorDX() : base()
        {
            Load += TemplateEditorDX_Load;
            Paint += TemplateEditorDX_Paint;
            FormClosing += TemplateEditorDX_FormClosing;
            Closing += TemplateEditorDX_Closing;

            //prepare variables
            selectedTemplatePath = string.Empty;
            firstRow = 1;
            firstCol = 1;

            //Create our instances of the forms
            frmLabelSetup = new LabelSetupForm();
            frmInsertLabelClientList = new InsertLabelSelectionList();
            frmLabelInitialize = new InitLabelMerge();

            IsTemplate = false;
            AlreadySaved = false;
            FromSaveTemplate = false;
            p = Point.Empty;
            SpellCheckerOptionsFile = System.IO.Path.Combine(My.MyProject.Computer.FileSystem.SpecialDirectories.CurrentUserApplicationData, "SpellCheckOptions.xml");
            options = DevExpress.XtraRichEdit.API.Native.SearchOptions.None;
            labelMergingStarted = false;
            TemplateLoaded = false;
            AllowChange = false;
            richEditGraphics = null;
            customDragDropTarget = false;
            SkipSave = false;
            downHitInfo = null;

            UserID = My.MyApplication.CurrentUser.UserID;
            _session = new DevExpress.Xpo.UnitOfWork(DevExpress.Xpo.XpoDefault.DataLayer);

            My.MyProject.Forms.MainForm.ShowNewWaitDialog("Loading...");

            // This call is required by the Windows Form Designer.
            InitializeComponent();

            RichEditControl.Document.Sections[0].Page.PaperKind = System.Drawing.Printing.PaperKind.A4;
            RichEditControl.Unit = DevExpress.Office.DocumentUnit.Document;
            RichEditControl.Document.Unit = DevExpress.Office.DocumentUnit.Document;

            mainRibbon = ((MainForm)My.MyProject.Application.OpenForms["MainForm"]).RibbonControl1;

            if (mainRibbon.GetGroupByName("RibbonPageGroup8") != null)
            {
                var clonedGroup = mainRibbon.GetGroupByName("RibbonPageGroup8");
                pgeLabel.Groups.Add((DevExpress.XtraBars.Ribbon.RibbonPageGroup)clonedGroup.Clone());
            }

            // Modify existing repository handler
            DevExpress.XtraSpellChecker.Native.SpellCheckTextControllersManager.Default.RegisterClass(typeof(DevExpress.XtraRichEdit.RichEditControl), typeof(DevExpress.XtraRichEdit.SpellChecker.RichEditSpellCheckController));
            RichEditControl.PopupMenuShowing += RichEditControl_PopupMenuShowing;

            //Find and replace existing service and use custom service
            ReplaceRichEditCommandFactoryService(RichEditControl);

            InitialiseEditorControl();

            RichEditControl.ActiveViewType = DevExpress.XtraRichEdit.RichEditViewType.PrintLayout;
            RichEditControl.LayoutUnit = DevExpress.XtraRichEdit.DocumentLayoutUnit.Document;

            My.MyProject.Forms.MainForm.MainFormRibbonControl.SelectedPage = (DevExpress.XtraBars.Ribbon.RibbonPage)(My.MyProject.Forms.MainForm.MainFormRibbonControl.TotalPageCategory.GetVisiblePages()[0]);

            PageIndex = ((DevExpress.XtraRichEdit.PageBasedRichEditView)RichEditControl.Views.PrintLayoutView).CurrentPageIndex;
            RichEditControl.Document.Unit = DevExpress.Office.DocumentUnit.Centimeter;
            RichEditControl.Unit = DevExpress.Office.DocumentUnit.Centimeter;
            PageCount = ((DevExpress.XtraRichEdit.PageBasedRichEditView)RichEditControl.Views.PrintLayoutView).PageCount;
            RichEditControl.Document.Sections[0].Page.Width = 21.0f;
            RichEditControl.Document.Sections[0].Page.Height = 29.7f;

            // Attach event
            ((DevExpress.XtraRichEdit.PageBasedRichEditView)RichEditControl.Views.PrintLayoutView).PageCountChanged += PrintLayoutView_PageCountChanged;

            //This removes the Table Tools tabs until the letter is setup as a Template with areas to fill in

            TableToolsRibbonPageCategory1.Visible = false;
            HeaderFooterToolsRibbonPageCategory1.Visible = false;
            My.MyProject.Forms.MainForm.HideNewWaitDialog();
        }

        public TemplateEditorDX(string LetterTemplate) : this()
        {
            LoadTemplate(LetterTemplate, true, false);
            My.MyProject.Forms.MainForm.HideNewWaitDialog();
        }

        public TemplateEditorDX(string LetterTemplate, System.Guid SelectedClientGUID) : this(LetterTemplate)
        {
            ClientGUID = SelectedClientGUID;
            ddClientsContainer.EditValue = SelectedClientGUID;
            My.MyProject.Forms.MainForm.HideNewWaitDialog();
        }

        public TemplateEditorDX(string LetterTemplate, System.Guid SelectedClientGUID, System.Guid SelectedAppointmentGUID) : this(LetterTemplate, SelectedClientGUID)
        {
            AppointmentGUID = SelectedAppointmentGUID;
            ddAppointmentsContainer.EditValue = _appointmentGUID;
            My.MyProject.Forms.MainForm.HideNewWaitDialog();
        }

        public ICollection<vellaLix.Data.UserVisibleClientList> ClientList
        {
            set
            {
                this.ddClients.ValueMember = "ClientGUID";
                this.ddClients.ShowHeader = false;
                if (My.MyApplication.MPS.ClientNameLastFirst)
                {
                    this.ddClients.DisplayMember = "ClientLastFirstName";
                    this.ddClients.Columns["ClientFirstLastName"].Visible = false;
                    this.ddClients.Columns["ClientLastFirstName"].Visible = true;
                }
                else
                {
                    this.ddClients.DisplayMember = "ClientFirstLastName";
                    this.ddClients.Columns["ClientLastFirstName"].Visible = false;
                    this.ddClients.Columns["ClientFirstLastName"].Visible = true;
                }
                this.ddClients.DataSource = value;
                this.ddClients.SortColumnIndex = 0;
            }
            get
            {
                return (ICollection<vellaLix.Data.UserVisibleClientList>)(this.ddClients.DataSource as DevExpress.Xpo.XPView);
            }
        }

        private void InitialiseEditorControl()
        {
            presenter = new MPPresenter.TemplateEditorDXPresenter(this);
            this.MdiParent = (My.MyProject.Application.OpenForms["MainForm"]);
            LoadDictionaries();
        }

        private void PrintLayoutView_PageCountChanged(object sender, EventArgs e)
        {
        }

        private int GetTotalPages()
        {
            return ((DevExpress.XtraRichEdit.PageBasedRichEditView)RichEditControl.Views.PrintLayoutView).PageCount;
        }

        private System.Drawing.Printing.PrintDocument MergeDoc()
        {
            var PrintDoc = new System.Drawing.Printing.PrintDocument();
            try
            {
                My.MyProject.Forms.MainForm.ShowNewWaitDialog("Merging data.... please wait...");
                RichEditControl.BeginUpdate();
                PrintDoc.PrinterSettings.FromPage = 0;
                PrintDoc.PrinterSettings.ToPage = GetTotalPages();

                if (_clientData.Count > 0)
                {
                    ProcessReferredByClientID(_clientData[0].ReferredByClient);
                    ProcessDataCollection(_clientData, _clientItems);
                    if (_clientData[0].GetMemberValue("Gender") != null)
                        ProcessGenderExpanded(_clientData[0].GetMemberValue("Gender").ToString());
                    ProcessFriendlyClientID(ClientGUID);
                }

                ProcessDataTableNEW(_clientEmailData, _clientEmailItems);
                ProcessDataTableNEW(_clientPhoneData, _clientPhoneItems);
                ProcessDataTableNEW(_clientAddressData, _clientAddressItems);
                ProcessDataCollection(_clientHistoryData, _clientHistoryItems);

                if (_appointmentData != null)
                {
                    ProcessDataTableNEW(_appointmentData, _appointmentItems);
                    if (_appointmentData.Rows.Count > 0 && _appointmentData.Rows[0]["AppointmentDate"] != DBNull.Value)
                        ProcessAppointmentDateDay(Convert.ToDateTime(_appointmentData.Rows[0]["AppointmentDate"]));
                    else
                        ProcessAppointmentDateDay(DateTime.MinValue);

                    ProcessDataTableNEW(_consultationData, _consultationItems);
                    
                }


                ProcessDataTableNEW(_referrerData, _referrerItems);
                ProcessCommonFields();
                ProcessClientData("MedicalConditionsAll");
                ProcessClientData("MedicationsAll");
                ProcessClientData("Supplements");
                ProcessClientData("MedicalConditionsCurrent");
                ProcessClientData("MedicationsCurrent");
                ProcessBenefitType();

                if (Document.Sections[0].Page.Width > Document.Sections[0].Page.Height)
                    PrintDoc.DefaultPageSettings.Landscape = true;
                else
                    PrintDoc.DefaultPageSettings.Landscape = false;

                PrintDoc.DefaultPageSettings.PaperSize = new System.Drawing.Printing.PaperSize("new size", Convert.ToInt32(Math.Round(Document.Sections[0].Page.Width)), Convert.ToInt32(Math.Round(Document.Sections[0].Page.Height)));
                PrintDoc.DefaultPageSettings.Margins = new System.Drawing.Printing.Margins(1, 1, 1, 1);
                RichEditControl.EndUpdate();
            }
            catch (Exception ex)
            {
                DevExpress.XtraEditors.XtraMessageBox.Show(string.Format("Error merging data {0}{1}{0}{2}", System.Environment.NewLine, ex.Message, ex.StackTrace), "Merge letter data", MessageBoxButtons.OK, MessageBoxIcon.Error);
            }
            finally
            {
                My.MyProject.Forms.MainForm.HideNewWaitDialog();
            }

            return PrintDoc;
        }

        private void ProcessReferredByClientID(Guid referredByClient)
        {
            if (!referredByClient.Equals(Guid.Empty))
            {
                string clientName = presenter.GetClientReferrerName(referredByClient);
                ProcessCommonFields_Sub("Referred By Client", clientName);
            }
            else
                ProcessCommonFields_Sub("Referred By Client", (""));
        }

        private void ProcessBenefitType()
        {
            System.Text.StringBuilder selectedValues = new System.Text.StringBuilder();
            int selectionStart = Document.Selection.Start.ToInt();
            var searchRange = Document.CreateRange(0, selectionStart);
            if (Document.StartSearch("(BenefitType)", DevExpress.XtraRichEdit.API.Native.SearchOptions.WholeWord, DevExpress.XtraRichEdit.API.Native.SearchDirection.Forward, searchRange).CurrentResult != null)
            {
                string benefitType = presenter.GetBenefitType();
                if (benefitType.Length == 0)
                    selectedValues.Append("No Benefit Type Selected");
                else
                    selectedValues.Append(benefitType);


                Document.ReplaceAll("(BenefitType)", selectedValues.ToString(), DevExpress.XtraRichEdit.API.Native.SearchOptions.WholeWord);
            }
        }

        private void ProcessClientData(string TableName)
        {
            string searchPattern = "(" + presenter.SplitCamelCase(TableName) + ")";
            var searchRange = Document.CreateRange(0, Document.Text.Length);
            var search = Document.StartSearch(searchPattern, DevExpress.XtraRichEdit.API.Native.SearchOptions.WholeWord, DevExpress.XtraRichEdit.API.Native.SearchDirection.Forward, searchRange);

            if (search != null)
            {
                while (search.FindNext())
                {
                    DevExpress.Xpo.XPView collection = null;
                    switch (TableName)
                    {
                        case "MedicalConditionsAll":
                            {
                                collection = presenter.GetClientMedicalConditions();
                                break;
                            }

                        case "MedicationsAll":
                            {
                                collection = presenter.GetClientMedications();
                                break;
                            }

                        case "Supplements":
                            {
                                collection = presenter.GetClientSupplements();
                                break;
                            }

                        case "MedicalConditionsCurrent":
                            {
                                collection = presenter.GetClientMedicalConditionsCurrent();
                                break;
                            }

                        case "MedicationsCurrent":
                            {
                                collection = presenter.GetClientMedicationsCurrent();
                                break;
                            }

                        default:
                            {
                                return;
                            }
                    }

                    if (collection.Count == 0)
                        Document.Replace(search.CurrentResult, string.Format("No {0} Selected", presenter.SplitCamelCase(TableName)));
                    else
                    {
                        LetterEditorDataListCommaDelimited dataList = new LetterEditorDataListCommaDelimited(presenter.SplitCamelCase(TableName), RichEditControl, collection, search.CurrentResult);
                        Document.Replace(search.CurrentResult, dataList.CreateTable());
                    }
                }
            }
        }

        protected string RecordLetterSent(string documentType, string FileName)
        {
            if (ClientGUID == default(Guid) || ClientGUID == Guid.Empty)
                return string.Empty;
            else
            {
                return presenter.RecordLetterSent(ClientGUID, FileName, documentType);
            }
        }

        private void PreparePrinting(ref System.Drawing.Printing.PrintDocument PrintDoc, ref bool shouldReturn)
        {
            shouldReturn = false;
            if (ClientGUID == System.Guid.Empty)
            {
                DevExpress.XtraEditors.XtraMessageBox.Show("Please select a Client before continuing", "Client not selected", MessageBoxButtons.OK, MessageBoxIcon.Warning);
                shouldReturn = true;
                return;
            }
             
            presenter.GetLetterData();
            PrintDoc = MergeDoc();

        }

        public Guid AppointmentGUID
        {
            get
            {
                return _appointmentGUID;
            }
            set
            {
                _appointmentGUID = value;
            }
        }

        public string LetterDataSource
        {
            set
            {
                _letterDataSource = value;
            }
            get
            {
                return _letterDataSource;
            }
        }

        private void LoadEditorDictionaries()
        {
            this.SpellChecker1.UseSharedDictionaries = true;
            this.bciCheckAsTyped.Tag = this.bciCheckAsTyped.Glyph;
            this.bciShowTheBorders.Tag = this.bciShowTheBorders.Glyph;
            this.bciCheckAsTyped.Checked = true;
            this.bciShowTheBorders.Checked = true;
            this.SpellChecker1.SpellCheckMode = DevExpress.XtraSpellChecker.SpellCheckMode.AsYouType;
            this.SpellChecker1.ParentContainer = this;
            this.SpellChecker1.Culture = new System.Globalization.CultureInfo("en-AU");
            this.SpellChecker1.OptionsSpelling.CheckSelectedTextFirst = DevExpress.Utils.DefaultBoolean.True;
            this.SpellChecker1.SpellingFormType = DevExpress.XtraSpellChecker.SpellingFormType.Outlook;
            this.SpellChecker1.CheckAsYouTypeOptions.CheckControlsInParentContainer = true; //Checks all spelling on the control. May slow down spell check
            this.SpellChecker1.CheckAsYouTypeOptions.ShowSpellCheckForm = true; //Shows the standard right click spell check options when you right click on incorrectly spelled word
            this.SpellChecker1.CheckAsYouTypeOptions.UnderlineStyle = DevExpress.XtraSpellChecker.UnderlineStyle.WavyLine; //Choose what underline style for misspelled words
        }

        private void TemplateEditorDX_Load(object sender, EventArgs e)
        {
            //Added this to disable the label option for this version pending understanding why it doesn't work
            pgeLabel.Visible = false;
            DevExpress.Services.IMouseHandlerService mouseService = (DevExpress.Services.IMouseHandlerService)RichEditControl.GetService(typeof(DevExpress.Services.IMouseHandlerService));
            if (mouseService != null)
            {
                newMouseHandler = new LetterEditorCustomMouseHandlerService(RichEditControl, mouseService, false);
                RichEditControl.RemoveService(typeof(DevExpress.Services.IMouseHandlerService));
                RichEditControl.AddService(typeof(DevExpress.Services.IMouseHandlerService), newMouseHandler);
            }

            btnEmail.Enabled = true;
            btnEmailAsAttachment.Enabled = true;
            btnEmailAsAttachment.Visibility = DevExpress.XtraBars.BarItemVisibility.Always;
            if (!vellaLix.UI.My.MyApplication.MPS.ReferralNetActive && !vellaLix.UI.My.MyApplication.MPS.ArgusActive && !vellaLix.UI.My.MyApplication.MPS.VelviTiaActive)
                btnSendSecurely.Enabled = false;
           
            if (!(ClientGUID == System.Guid.Empty))
            {
                var client = _session.FindObject<vellaLix.Data.Client>(DevExpress.Data.Filtering.CriteriaOperator.Parse("ClientGUID = ?", ClientGUID));
                btnMerge.Enabled = vellaLix.Data.PermissionsManager.HasPermission(6000) | (vellaLix.Data.PermissionsManager.CanAccessClientHistoryDetails(client) && vellaLix.Data.PermissionsManager.CanAccessClientConsultationDetails(client));
            }
            else
                btnMerge.Enabled = vellaLix.Data.PermissionsManager.HasPermission(6000);
            LoadEditorDictionaries();

            if (System.IO.File.Exists(SpellCheckerOptionsFile))
            {
                try
                {
                    this.SpellChecker1.RestoreFromXML(SpellCheckerOptionsFile);
                }
                catch (Exception)
                {
                    My.MyProject.Computer.FileSystem.DeleteFile(SpellCheckerOptionsFile);
                }
            }

            ddTemplatesContainer.EditValueChanged += ddTemplatesContainer_EditValueChanged;
        }

        private void CreateBlankTemplateFile(string DocumentFile)
        {
            RichEditControl.CreateNewDocument(false);
            RichEditControl.SaveDocument(System.IO.Path.Combine(System.IO.Path.GetDirectoryName(DocumentFile), System.IO.Path.GetFileNameWithoutExtension(DocumentFile) + ".docx"), DevExpress.XtraRichEdit.DocumentFormat.OpenXml);
        }
        
        public void LoadFileMain(string filename, bool IsTemplate, bool RequireSavePrompt)
        {
            LoadFileMain(filename, IsTemplate, RequireSavePrompt, false);
        }
    }
    #endregion

}
