/*
 * Builds a client editing control for XtraLayout. The constructor wires events, gives the XPO
 * collections a filter that matches nothing, creates the presenter and loads a saved layout. It
 * then generates hidden layout items, each bound by name to a numbered field on the consultation,
 * history or client binding source, and sets up spell checking, tab visibility and the access
 * grid. The properties expose the appointment and client identifiers and the client record held in
 * ClientBindingSource. Two setters bind the occupation and segment lookups. InitializeComponent
 * must run before anything touches the designer-created binding sources, collections or layout
 * items.
 */
using System;
using System.Collections.Generic;
using System.IO;
using System.Windows.Forms;
using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;
using vellaLix.Data;
using vellaLix.MPPresenter;
using DevExpress.LookAndFeel;
using DevExpress.XtraEditors;
using DevExpress.XtraEditors.Controls;
using DevExpress.XtraEditors.Repository;
using DevExpress.XtraLayout;
using DevExpress.XtraLayout.Utils;
using DevExpress.XtraGrid;
using DevExpress.Utils;
using DevExpress.XtraSpellChecker;
using DevExpress.XtraSpellChecker.Native;
using DevExpress.XtraGrid.Columns;
using DevExpress.XtraGrid.Views.Grid;
using Vintasoft.Imaging;
using Vintasoft.Twain;
using DevExpress.XtraRichEdit;
using DevExpress.Xpo;
using DevExpress.Data;
using DevExpress.Data.Filtering;

namespace vellaLix.UI
{
	public partial class ClientView : DevExpress.XtraEditors.XtraUserControl, IClient, IClientAccess
	{
		
		public ClientView()
		{
			
			// The control subscribes its own RefreshContacts handler to its RefreshAllContacts
			// event, so raising the event from anywhere refreshes the contact list.
			this.RefreshAllContacts += new RefreshAllContactsEventHandler(RefreshContacts);
			this.Load += ClientView_Load;
            // Each user gets a folder under the shared UserFiles root, named by the text form of
            // their UserID.
            userDir = Path.Combine(My.MyApplication.MPS.UserFiles, My.MyApplication.CurrentUser.UserID.ToString());
			consultationLoaded = false;
            _debugStartup = false;
            // This registry key path is read again further down, when the CheckAsYouType flag is
            // loaded.
            SpellCheckerOptionsRegLocation = CalteBex.Config.RegistryBase_User + "\\SpellCheckOptions";
			// Any exception from the steps below is shown in a message box and then swallowed. The
			// constructor still returns, so later steps in the try block may not have run.
			try
			{
				// The designer creates the binding sources, collections and layout controls used
				// below, so every following line depends on this call running first.
				InitializeComponent();
				// Suspending the consultation binding stops bound editors from reading or writing
				// consultation data until binding is resumed.
				ConsultationBindingSource.SuspendBinding();
                // "1=0" can never be true, so each collection loads no rows until its Criteria is
                // replaced with a real filter.
                xpcClient.Criteria = CriteriaOperator.Parse("1=0");
                xpcConsult.Criteria = CriteriaOperator.Parse("1=0");
                xpcHistory.Criteria = CriteriaOperator.Parse("1=0");
				// Instantiate Presenter.
                presenter = new MPPresenter.ClientPresenter(this);
				// When this flag is set, timestamped message boxes mark progress through startup.
				_debugStartup = My.MyProject.Application._debugStartup;
                string Name;
                int i;
                // All generated layout items, the saved layout and the user-dependent settings are
                // skipped in the designer. The code after this block runs in both cases.
                if ((base.DesignMode == false))
                {
                    if ((_debugStartup))
                    {
                        Interaction.MsgBox("start: " + System.DateTime.Now.ToLongTimeString(), MsgBoxStyle.OkOnly);
                    }
                    // A property can't be passed by ref, so the layout control is copied to a
                    // local and written back after the helper returns.
                    var layoutControl = ClientLayout;
                    string layout = ClientLayoutHelper.GetLayoutFile_ClientLayout(ref layoutControl);
                    ClientLayout = layoutControl;

                    clientDetailsLayout = layout;

                    // BeginUpdate stops the layout control from recalculating after each of the
                    // many items added below.
                    ClientLayout.BeginUpdate();
                    // register the memoEdit to enable spellchecker.
                    SpellCheckTextControllersManager.Default.RegisterClass(typeof(ClientViewMemoEdit), typeof(SimpleTextEditTextController));
                    SpellCheckTextBoxBaseFinderManager.Default.RegisterClass(typeof(ClientViewMemoEdit), typeof(MemoEditTextBoxFinder));

                    // hiLookup receives the identifier box, its status box and the find button,
                    // then the demographic editors listed below.
                    hiLookup.Initialise(HealthIdentifierTextEdit, HealthIdentifierStatusTextEdit, btnFindHealthIdentifier);
                    hiLookup.FirstNameControl = FirstNameTextEdit;
                    hiLookup.LastNameControl = LastNameTextEdit;
                    hiLookup.DOBControl = dteDOB;
                    hiLookup.GenderControl = ddGender;
                    hiLookup.MedicareNumberControl = MedicareNoTextEdit;
                    hiLookup.MedicareIRNControl = MedicareReferenceNumberList;
                    hiLookup.DVANumberControl = DVANumberTextEdit;

                    // Every generated item follows one naming rule: a prefix plus the index. With
                    // i = 3 the name is STR__CText followed by "3". That same string is the layout
                    // item name, its caption and the bound data member, so the consultation data
                    // must expose a property with exactly that name. A quantity of zero or less
                    // creates no items.
                    for (i = 1; (i <= _consultMemoEditQty); i++)
                    {
                        Name = string.Format("{0}{1}", STR__CText, i);
                        var layItem = new LayoutControlItem();
                        layItem.Name = Name;
                        // Items go into HiddenItems, so they exist but stay off screen until the
                        // saved layout or the customization form places them.
                        ClientLayout.HiddenItems.AddRange(new BaseLayoutItem[] { layItem });
                        ClientViewMemoEdit ctrl = new ClientViewMemoEdit();
                        ctrl.Name = Name + STR__MemoEdit;
                        // The final true enables formatting, so values are converted between the
                        // field type and the editor's EditValue.
                        ctrl.DataBindings.Add(new Binding(STR__EditValue, this.ConsultationBindingSource, Name, true));
                        layItem.Control = ctrl;
                        layItem.Text = Name;
                        layItem.CustomizationFormText = Name;
                        // Only consultation editors get this information marker; the history loops
                        // below omit it.
                        this.DxErrorProvider1.SetError(ctrl, STR__LastApptNA, DevExpress.XtraEditors.DXErrorProvider.ErrorType.Information);
                        // Renaming an item's caption at runtime raises this handler for every
                        // generated item except the two red flag items.
                        layItem.TextChanged += this.ClientLayoutItems_TextChanged;
                        ctrl.DoubleClick += TextMemoEdit_DoubleClick;

                        SpellChecker1.SetShowSpellCheckMenu(ctrl, true);
                        SpellChecker1.SetCanCheckText(ctrl, true);
                        ctrl.KeyDown += OnEditorKeyDown;
                        ctrl.Enter += OnMemoEditEnter;
                    }

                    // This loop works like the consultation memo loop but binds to
                    // ClientHistoryBindingSource1 and sets no information marker.
                    for (i = 1; (i <= _historyMemoEditQty); i++)
                    {
                        Name = string.Format("{0}{1}", STR__HText, i);
                        var layItem = new LayoutControlItem();
                        layItem.Name = Name;
                        ClientLayout.HiddenItems.AddRange(new BaseLayoutItem[] { layItem });
                        ClientViewMemoEdit ctrl = new ClientViewMemoEdit();
                        ctrl.Name = Name + STR__MemoEdit;
                        ctrl.DataBindings.Add(new Binding(STR__EditValue, this.ClientHistoryBindingSource1, Name, true));
                        layItem.Control = ctrl;
                        layItem.Text = Name;
                        layItem.CustomizationFormText = Name;
                        layItem.TextChanged += this.ClientLayoutItems_TextChanged;
                        ctrl.DoubleClick += TextMemoEdit_DoubleClick;

                        SpellChecker1.SetShowSpellCheckMenu(ctrl, true);
                        SpellChecker1.SetCanCheckText(ctrl, true);
                        ctrl.KeyDown += OnEditorKeyDown;
                        ctrl.Enter += OnMemoEditEnter;
                    }

                    // Text is cleared so the check box shows no caption of its own; the layout
                    // item's label names it.
                    for (i = 1; (i <= _consultCheckEditQty); i++)
                    {
                        Name = string.Format("{0}{1}", STR__CBool, i);
                        var layItem = new LayoutControlItem();
                        layItem.Name = Name;
                        ClientLayout.HiddenItems.AddRange(new BaseLayoutItem[] { layItem });
                        var chkBox = new DevExpress.XtraEditors.CheckEdit();
                        chkBox.Name = Name + STR__CheckEdit;
                        chkBox.DataBindings.Add(new Binding(STR__EditValue, ConsultationBindingSource, Name, true));
                        chkBox.Text = "";
                        layItem.Control = chkBox;
                        layItem.Text = Name;
                        layItem.CustomizationFormText = Name;
                        this.DxErrorProvider1.SetError(chkBox, STR__LastApptNA, DevExpress.XtraEditors.DXErrorProvider.ErrorType.Information);
                        layItem.TextChanged += this.ClientLayoutItems_TextChanged;
                    }

                    for (i = 1; (i <= _historyCheckEditQty); i++)
                    {
                        Name = string.Format("{0}{1}", STR__HBool, i);
                        var layItem = new LayoutControlItem();
                        layItem.Name = Name;
                        ClientLayout.HiddenItems.AddRange(new BaseLayoutItem[] { layItem });
                        var chkBox = new DevExpress.XtraEditors.CheckEdit();
                        chkBox.Name = Name + STR__CheckEdit;
                        chkBox.DataBindings.Add(new Binding(STR__EditValue, ClientHistoryBindingSource1, Name, true));
                        chkBox.Text = "";
                        layItem.Control = chkBox;
                        layItem.Text = Name;
                        layItem.CustomizationFormText = Name;
                        layItem.TextChanged += this.ClientLayoutItems_TextChanged;
                    }

                    // Spin editors also hook the shared double-click handler used by the memo
                    // editors.
                    for (i = 1; (i <= _consultSpinEditQty); i++)
                    {
                        Name = string.Format("{0}{1}", STR__CNumeric, i);
                        var layItem = new LayoutControlItem();
                        layItem.Name = Name;
                        ClientLayout.HiddenItems.AddRange(new BaseLayoutItem[] { layItem });
                        var txtBox = new DevExpress.XtraEditors.SpinEdit();
                        txtBox.Name = Name + STR__SpinEdit;
                        txtBox.DataBindings.Add(new Binding(STR__EditValue, this.ConsultationBindingSource, Name, true));
                        layItem.Control = txtBox;
                        layItem.Text = Name;
                        layItem.CustomizationFormText = Name;
                        this.DxErrorProvider1.SetError(txtBox, STR__LastApptNA, DevExpress.XtraEditors.DXErrorProvider.ErrorType.Information);
                        layItem.TextChanged += this.ClientLayoutItems_TextChanged;
                        txtBox.DoubleClick += TextMemoEdit_DoubleClick;
                    }

                    for (i = 1; (i <= _historySpinEditQty); i++)
                    {
                        Name = string.Format("{0}{1}", STR__HNumeric, i);
                        var layItem = new LayoutControlItem();
                        layItem.Name = Name;
                        ClientLayout.HiddenItems.AddRange(new BaseLayoutItem[] { layItem });
                        var txtBox = new DevExpress.XtraEditors.SpinEdit();
                        txtBox.Name = Name + STR__SpinEdit;
                        txtBox.DataBindings.Add(new Binding(STR__EditValue, ClientHistoryBindingSource1, Name, true));
                        layItem.Control = txtBox;
                        layItem.Text = Name;
                        layItem.CustomizationFormText = Name;
                        layItem.TextChanged += this.ClientLayoutItems_TextChanged;
                        txtBox.DoubleClick += TextMemoEdit_DoubleClick;
                    }

                    // AllowNullInput lets the user clear the date. Because NullDate is DBNull, a
                    // DBNull value in the data shows as an empty editor.
                    for (i = 1; (i <= _historyDateEditQty); i++)
                    {
                        Name = string.Format("{0}{1}", STR__HDate, i);
                        var layItem = new LayoutControlItem();
                        layItem.Name = Name;
                        ClientLayout.HiddenItems.AddRange(new BaseLayoutItem[] { layItem });
                        var dEdit = new DevExpress.XtraEditors.DateEdit();
                        dEdit.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.True;
                        dEdit.Properties.NullDate = System.DBNull.Value;
                        dEdit.Name = Name + STR__DateEdit;
                        dEdit.DataBindings.Add(new Binding(STR__EditValue, ClientHistoryBindingSource1, Name, true));
                        layItem.Control = dEdit;
                        layItem.Text = Name;
                        layItem.CustomizationFormText = Name;
                        layItem.TextChanged += this.ClientLayoutItems_TextChanged;
                        dEdit.DoubleClick += TextMemoEdit_DoubleClick;
                    }

                    // The client custom fields use fixed counts (2 text, 2 date, 5 check) and bind
                    // to ClientBindingSource. The text editors take the suffix "TextEdit" rather
                    // than the memo suffix.
                    for (i = 1; (i <= 2); i++)
                    {
                        Name = string.Format("{0}{1}", "ClientCustomText", i);
                        var layItem = new LayoutControlItem();
                        layItem.Name = Name;
                        ClientLayout.HiddenItems.AddRange(new BaseLayoutItem[] { layItem });
                        var ctrl = new ClientViewMemoEdit();
                        ctrl.Name = Name + "TextEdit";
                        ctrl.DataBindings.Add(new Binding(STR__EditValue, this.ClientBindingSource, Name, true));
                        layItem.Control = ctrl;
                        layItem.Text = Name;
                        layItem.CustomizationFormText = Name;
                        layItem.TextChanged += this.ClientLayoutItems_TextChanged;
                        ctrl.DoubleClick += TextMemoEdit_DoubleClick;

                        SpellChecker1.SetShowSpellCheckMenu(ctrl, true);
                        SpellChecker1.SetCanCheckText(ctrl, true);
                        ctrl.KeyDown += OnEditorKeyDown;
                        ctrl.Enter += OnMemoEditEnter;
                    }

                    for (i = 1; (i <= 2); i++)
                    {
                        Name = string.Format("{0}{1}", "ClientCustomDate", i);
                        var layItem = new LayoutControlItem();
                        layItem.Name = Name;
                        ClientLayout.HiddenItems.AddRange(new BaseLayoutItem[] { layItem });
                        var dEdit = new DevExpress.XtraEditors.DateEdit();
                        dEdit.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.True;
                        dEdit.Properties.NullDate = System.DBNull.Value;
                        dEdit.Name = Name + STR__DateEdit;
                        dEdit.DataBindings.Add(new Binding(STR__EditValue, this.ClientBindingSource, Name, true));
                        layItem.Control = dEdit;
                        layItem.Text = Name;
                        layItem.CustomizationFormText = Name;
                        layItem.TextChanged += this.ClientLayoutItems_TextChanged;
                        dEdit.DoubleClick += TextMemoEdit_DoubleClick;
                    }

                    for (i = 1; (i <= 5); i++)
                    {
                        Name = string.Format("{0}{1}", "ClientCustomCheck", i);
                        var layItem = new LayoutControlItem();
                        layItem.Name = Name;
                        ClientLayout.HiddenItems.AddRange(new BaseLayoutItem[] { layItem });
                        System.Windows.Forms.Control ctrl = new DevExpress.XtraEditors.CheckEdit();
                        ctrl.Name = Name + STR__CheckEdit;
                        ctrl.DataBindings.Add(new Binding(STR__EditValue, this.ClientBindingSource, Name, true));
                        ctrl.Text = "";
                        layItem.Control = ctrl;
                        layItem.Text = Name;
                        layItem.CustomizationFormText = Name;
                        layItem.TextChanged += this.ClientLayoutItems_TextChanged;
                    }

                    // The red flag check box and its note are single items with fixed captions and
                    // no TextChanged handler.
                    Name = "RedFlag";
                    var layRedFlag = new LayoutControlItem();
                    layRedFlag.Name = Name;
                    ClientLayout.HiddenItems.AddRange(new BaseLayoutItem[] { layRedFlag });
                    System.Windows.Forms.Control cbRedFlag = new DevExpress.XtraEditors.CheckEdit();
                    cbRedFlag.Name = Name + STR__CheckEdit;
                    cbRedFlag.DataBindings.Add(new Binding(STR__EditValue, this.ClientBindingSource, Name, true));
                    cbRedFlag.Text = "";
                    layRedFlag.Control = cbRedFlag;
                    layRedFlag.Text = "Red Flag";
                    layRedFlag.CustomizationFormText = "Red Flag";

                    Name = "RedFlagNote";
                    var layRedFlagText = new LayoutControlItem();
                    layRedFlagText.Name = Name;
                    ClientLayout.HiddenItems.AddRange(new BaseLayoutItem[] { layRedFlagText });
                    System.Windows.Forms.Control tbRedFlagText = new DevExpress.XtraEditors.TextEdit();
                    // The note editor is named just "RedFlagNote", with no editor-type suffix like
                    // the other generated controls.
                    tbRedFlagText.Name = "RedFlagNote";
                    tbRedFlagText.DataBindings.Add(new Binding(STR__EditValue, this.ClientBindingSource, Name, true));
                    layRedFlagText.Control = tbRedFlagText;
                    layRedFlagText.Text = "Red Flag Note";
                    layRedFlagText.CustomizationFormText = "Red Flag Note";

                    if ((_debugStartup))
                    {
                        Interaction.MsgBox("1: " + System.DateTime.Now.ToLongTimeString(), MsgBoxStyle.OkOnly);
                    }
                    if ((_debugStartup))
                    {
                        Interaction.MsgBox("2: " + System.DateTime.Now.ToLongTimeString(), MsgBoxStyle.OkOnly);
                    }
                    // Users whose role is not in the practitioner list lose the appointments and
                    // history tabs. Clearing ShowInCustomizationForm also stops them restoring the
                    // tabs through layout customization.
                    if ((My.MyApplication.CurrentUserRole.IncludeInPractitionerList == false))
                    {
                        this.tbpAppointments.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never;
                        this.tbpHistory.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never;
                        this.tbpAppointments.ShowInCustomizationForm = false;
                        this.tbpHistory.ShowInCustomizationForm = false;
                    }
                    if ((_debugStartup))
                    {
                        Interaction.MsgBox("3: " + System.DateTime.Now.ToLongTimeString(), MsgBoxStyle.OkOnly);
                    }

                    // tabbed page images
                    ((LayoutGroup)this.tbpAppointments).CaptionImage = global::vellaLix.UI.My.Resources.Resources.calendar_month_16;
                    ((LayoutGroup)this.tbpContactDetails).CaptionImage = global::vellaLix.UI.My.Resources.Resources.user_info_16;
                    ((LayoutGroup)this.tbpHistory).CaptionImage = global::vellaLix.UI.My.Resources.Resources.history_16;
                    ((LayoutGroup)this.tbpDocuments).CaptionImage = global::vellaLix.UI.My.Resources.Resources.documents_16;
                    ((LayoutGroup)this.grpMedicalHistory).CaptionImage = global::vellaLix.UI.My.Resources.Resources.Doctor16;

                    // With hot tracking off, items are not highlighted as the mouse moves over the
                    // layout.
                    ClientLayout.OptionsView.AllowHotTrack = false;
                    this.tbcClient.SelectedTabPage = this.tbpContactDetails;
                }

                // These drag-and-drop and multi-select settings are applied outside the
                // design-mode check, so they run in the designer as well.
                grdDocuments.AllowDrop = true;
                gvDocuments.OptionsSelection.MultiSelect = true;
                grdContacts.AllowDrop = true;

                // If the key is missing, GetValue returns null and ToBoolean(null) gives false. If
                // only the value is missing, the default "False" also gives false. Either way,
                // check-as-you-type is off by default.
                this._checkAsYouType = Conversions.ToBoolean(My.MyProject.Computer.Registry.GetValue(SpellCheckerOptionsRegLocation, "CheckAsYouType", "False"));
                // Spelling options and dictionaries load after the flag is read.
                LoadSpellingOptions();
                LoadDictionaries();

                if ((_debugStartup))
                {
                    Interaction.MsgBox("4: " + System.DateTime.Now.ToLongTimeString(), MsgBoxStyle.OkOnly);
                }
                // The access grid is given this control, which implements IClientAccess, then
                // placed in the popup and filled. Its permitted list is made read-only.
                ClientAccess = new ClientAccessGrid(this);
                ClientAccessPopup.Controls.Add(ClientAccess);
                ClientAccess.LoadData();
                ClientAccess.gvPermitted.OptionsBehavior.Editable = false;

                // The appointments source binds to the Appointments member of whatever object is
                // its DataSource.
                AppointmentsBindingSource.DataMember = "Appointments";

            }
            catch (Exception ex)
            {
                // This is the Visual Basic error pattern: the exception is recorded for the Err
                // object, shown, then cleared, so nothing propagates to the caller.
                ProjectData.SetProjectError(ex);
                Exception ex2 = ex;
                Interaction.MsgBox(ex2.Message, MsgBoxStyle.OkOnly, null);
                ProjectData.ClearProjectError();
            }


		}


		
		/// <summary>
		/// The value is stored in and returned from _appointmentID without checks.
		/// </summary>
		public Guid AppointmentGUID
		{
			get
			{
				return _appointmentID;
			}

			set
			{
				_appointmentID = value;
			}
		}


		
		/// <summary>
		/// Unique identifier for the client record.
		/// </summary>
		
		public System.Guid ClientGUID
		{
			
			// The getter and setter pass _clientGUID straight through, with no validation and no
			// change notification.
			get
			{
				return _clientGUID;
			}

			set
			{
				_clientGUID = value;
			}
		}

		/// <summary>
		/// The explicit interface member forwards to the public property, so the access grid and
		/// this view share one _clientGUID.
		/// </summary>
		Guid IClientAccess.ClientGUID 
		{
			get 
			{
				return this.ClientGUID;
			}
			set
			{
				this.ClientGUID = value;
			}
		}

		
		/// <summary>
		/// Holds a single client identification record.
		/// </summary>
		
		public vellaLix.Data.Client Client
		{
			// If the binding source has no current item, the getter returns null. Otherwise
			// EndEdit first commits pending editor changes into the bound row, then the getter
			// returns the cached _clientrow rather than Current.
			get
			{
				vellaLix.Data.Client returnClient;
				if ((ClientBindingSource.Current == null))
				{
					returnClient = null;
				}

				else
				{
					this.ClientBindingSource.EndEdit();
					returnClient = _clientrow;
				}

				return returnClient;
			}

			// A null value skips rebinding. The source keeps its previous data while _clientrow
			// becomes null, so the getter then returns null even though Current is set. Suspending
			// around the DataSource swap keeps editors from binding to a half-changed source.
			set
			{
				if (value != null)
				{
					this.ClientBindingSource.SuspendBinding();
					this.ClientBindingSource.DataSource = value;
					this.ClientBindingSource.ResumeBinding();
				}
				_clientrow = value;
			}
		}

		
		/// <summary>
		/// Holds the list of occupations.
		/// </summary>
		
		public XPCollection<Occupations> OccupationsList
		{
			get
			{
				return _occupationsList;
			}

			// The lookup shows the Occupation text but stores OccupationGUID as its edit value.
			// Replacing the list rebinds it immediately.
			set
			{
				_occupationsList = value;
				var lue = OccupationGUIDLookUpEdit.Properties;
				lue.DataSource = _occupationsList;
				lue.DisplayMember = Occupations.Fields.Occupation.PropertyName;
				lue.ValueMember = Occupations.Fields.OccupationGUID.PropertyName;
				lue.ShowHeader = false;
			}
		}

		
		/// <summary>
		/// Holds list of segments.
		/// </summary>
		
        public XPCollection<Segment> SegmentList
        {
            // In XPO, the member "This" is the object itself, so the repository lookup's value is
            // the whole Segment, not its GUID. Columns are rebuilt on every assignment: a hidden
            // GUID column and a visible name column. NullText appears when no segment is chosen.
            set
            {
                repoSegmentLUE.DataSource = value;

                repoSegmentLUE.ValueMember = "This";
                repoSegmentLUE.DisplayMember = "SegmentName";
                repoSegmentLUE.Columns.Clear();

                repoSegmentLUE.NullText = "(Select a Segment)";

                var FirstColumn = new LookUpColumnInfo("SegmentGUID", "Segment ID");
                FirstColumn.Visible = false;
                var SecondColumn = new LookUpColumnInfo("SegmentName", "Segment");
                repoSegmentLUE.Columns.Add(FirstColumn);
                repoSegmentLUE.Columns.Add(SecondColumn);
            }
        }
	}
}
