/*
 * Shows a read-only grid of DVAAlliedHealthItems rows with a history label and two import buttons,
 * and exposes it through the IDVA and IMaintenanceControlGrid interfaces. The constructor lays out
 * the controls, creates a DVAPresenter over this view, hides the grid navigator, creates an
 * ImportBase for "DVA", fills the history label and enables both buttons from one permission
 * check. The get button runs the import, rebuilds the presenter and refreshes the label. The
 * update button asks the same ImportBase to update products and services. The control properties'
 * setters move their event handlers to each newly assigned control.
 */
namespace vellaLix.UI;

[global::Microsoft.VisualBasic.CompilerServices.DesignerGenerated()]
public partial class DVAView: DevExpress.XtraEditors.XtraUserControl, MPPresenter.IDVA, vellaLix.UI.IMaintenanceControlGrid
{
	/// <summary>
	/// Releases the components container only when called from Dispose, not from a finalizer, then
	/// lets the base control release the rest.
	/// </summary>
	[global::System.Diagnostics.DebuggerNonUserCode()]
	protected override void Dispose(bool disposing)
	{
		if (disposing && this.components is not null)
		{
			this.components.Dispose();
		}
		base.Dispose(disposing);
	}

	/// <summary>
	/// Owns XpCollection1, which is built with this container, so disposing the container also
	/// disposes that collection.
	/// </summary>
	private global::System.ComponentModel.IContainer components;
	/// <summary>
	/// Builds and arranges every child control. The BeginInit/EndInit pairs and
	/// SuspendLayout/ResumeLayout calls bracket the property setup so the controls apply it as one
	/// batch. The grid is first bound to XpCollection1, and the DVAList setter can rebind it later.
	/// The grid blocks adding, deleting and editing rows, and the Fee column is shown in currency
	/// format.
	/// </summary>
	[global::System.Diagnostics.DebuggerStepThrough()]
	private void InitializeComponent()
	{
		this.components = new System.ComponentModel.Container();
		DevExpress.Utils.SuperToolTip superToolTip1 = new DevExpress.Utils.SuperToolTip();
		DevExpress.Utils.ToolTipTitleItem toolTipTitleItem1 = new DevExpress.Utils.ToolTipTitleItem();
		DevExpress.Utils.ToolTipItem toolTipItem1 = new DevExpress.Utils.ToolTipItem();
		System.ComponentModel.ComponentResourceManager resources = new System.ComponentModel.ComponentResourceManager(typeof(DVAView));
		MaintenanceGridControl = new DevExpress.XtraGrid.GridControl();
		XpCollection1 = new DevExpress.Xpo.XPCollection(this.components);
		GridView1 = new DevExpress.XtraGrid.Views.Grid.GridView();
		colItemNum = new DevExpress.XtraGrid.Columns.GridColumn();
		colItemGroup = new DevExpress.XtraGrid.Columns.GridColumn();
		colFee = new DevExpress.XtraGrid.Columns.GridColumn();
		colItemDescription = new DevExpress.XtraGrid.Columns.GridColumn();
		RepositoryItemTextEdit1 = new DevExpress.XtraEditors.Repository.RepositoryItemTextEdit();
		LayoutControl1 = new DevExpress.XtraLayout.LayoutControl();
		lblHistory = new DevExpress.XtraEditors.LabelControl();
		btnGetDVA = new DevExpress.XtraEditors.SimpleButton();
		btnUpdateProducts = new DevExpress.XtraEditors.SimpleButton();
		LayoutControlGroup1 = new DevExpress.XtraLayout.LayoutControlGroup();
		LayoutControlItem1 = new DevExpress.XtraLayout.LayoutControlItem();
		LayoutControlItem3 = new DevExpress.XtraLayout.LayoutControlItem();
		EmptySpaceItem1 = new DevExpress.XtraLayout.EmptySpaceItem();
		LayoutControlItem4 = new DevExpress.XtraLayout.LayoutControlItem();
		LayoutControlItem2 = new DevExpress.XtraLayout.LayoutControlItem();
		((System.ComponentModel.ISupportInitialize)MaintenanceGridControl).BeginInit();
		((System.ComponentModel.ISupportInitialize)XpCollection1).BeginInit();
		((System.ComponentModel.ISupportInitialize)GridView1).BeginInit();
		((System.ComponentModel.ISupportInitialize)RepositoryItemTextEdit1).BeginInit();
		((System.ComponentModel.ISupportInitialize)LayoutControl1).BeginInit();
		LayoutControl1.SuspendLayout();
		((System.ComponentModel.ISupportInitialize)LayoutControlGroup1).BeginInit();
		((System.ComponentModel.ISupportInitialize)LayoutControlItem1).BeginInit();
		((System.ComponentModel.ISupportInitialize)LayoutControlItem3).BeginInit();
		((System.ComponentModel.ISupportInitialize)EmptySpaceItem1).BeginInit();
		((System.ComponentModel.ISupportInitialize)LayoutControlItem4).BeginInit();
		((System.ComponentModel.ISupportInitialize)LayoutControlItem2).BeginInit();
		this.SuspendLayout();
		MaintenanceGridControl.DataMember = null;
		MaintenanceGridControl.DataSource = XpCollection1;
		MaintenanceGridControl.Location = new System.Drawing.Point(12, 12);
		MaintenanceGridControl.MainView = GridView1;
		MaintenanceGridControl.Name = "MaintenanceGridControl";
		MaintenanceGridControl.RepositoryItems.AddRange(new DevExpress.XtraEditors.Repository.RepositoryItem[] { RepositoryItemTextEdit1 });
		MaintenanceGridControl.Size = new System.Drawing.Size(936, 328);
		MaintenanceGridControl.TabIndex = 1;
		MaintenanceGridControl.UseEmbeddedNavigator = true;
		MaintenanceGridControl.ViewCollection.AddRange(new DevExpress.XtraGrid.Views.Base.BaseView[] { GridView1 });
		XpCollection1.ObjectType = typeof(vellaLix.Data.DVAAlliedHealthItems);
		GridView1.Columns.AddRange(new DevExpress.XtraGrid.Columns.GridColumn[] { colItemNum, colItemGroup, colFee, colItemDescription });
		GridView1.GridControl = MaintenanceGridControl;
		GridView1.Name = "GridView1";
		GridView1.OptionsBehavior.AllowAddRows = DevExpress.Utils.DefaultBoolean.False;
		GridView1.OptionsBehavior.AllowDeleteRows = DevExpress.Utils.DefaultBoolean.False;
		GridView1.OptionsBehavior.AllowIncrementalSearch = true;
		GridView1.OptionsBehavior.Editable = false;
		GridView1.OptionsView.EnableAppearanceEvenRow = true;
		GridView1.OptionsView.EnableAppearanceOddRow = true;
		colItemNum.FieldName = "ItemNum";
		colItemNum.MaxWidth = 100;
		colItemNum.Name = "colItemNum";
		colItemNum.Visible = true;
		colItemNum.VisibleIndex = 0;
		colItemNum.Width = 50;
		colItemGroup.FieldName = "ItemGroup";
		colItemGroup.MaxWidth = 150;
		colItemGroup.Name = "colItemGroup";
		colItemGroup.Visible = true;
		colItemGroup.VisibleIndex = 1;
		colFee.DisplayFormat.FormatString = "c";
		colFee.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric;
		colFee.FieldName = "Fee";
		colFee.MaxWidth = 100;
		colFee.Name = "colFee";
		colFee.Visible = true;
		colFee.VisibleIndex = 2;
		colItemDescription.FieldName = "ItemDescription";
		colItemDescription.Name = "colItemDescription";
		colItemDescription.Visible = true;
		colItemDescription.VisibleIndex = 3;
		RepositoryItemTextEdit1.AutoHeight = false;
		RepositoryItemTextEdit1.MaxLength = 100;
		RepositoryItemTextEdit1.Name = "RepositoryItemTextEdit1";
		LayoutControl1.Controls.Add(lblHistory);
		LayoutControl1.Controls.Add(btnGetDVA);
		LayoutControl1.Controls.Add(btnUpdateProducts);
		LayoutControl1.Controls.Add(MaintenanceGridControl);
		LayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill;
		LayoutControl1.Location = new System.Drawing.Point(0, 0);
		LayoutControl1.Name = "LayoutControl1";
		LayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = new System.Drawing.Rectangle(3178, 211, 450, 400);
		LayoutControl1.Root = LayoutControlGroup1;
		LayoutControl1.Size = new System.Drawing.Size(960, 378);
		LayoutControl1.TabIndex = 3;
		LayoutControl1.Text = "LayoutControl1";
		lblHistory.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal;
		lblHistory.Location = new System.Drawing.Point(12, 344);
		lblHistory.Name = "lblHistory";
		lblHistory.Size = new System.Drawing.Size(90, 13);
		lblHistory.StyleController = LayoutControl1;
		lblHistory.TabIndex = 6;
		lblHistory.Text = "No previous import";
		lblHistory.UseMnemonic = false;
		btnGetDVA.Location = new System.Drawing.Point(650, 344);
		btnGetDVA.Name = "btnGetDVA";
		btnGetDVA.Size = new System.Drawing.Size(145, 22);
		btnGetDVA.StyleController = LayoutControl1;
		btnGetDVA.TabIndex = 5;
		btnGetDVA.Text = "Get latest DVA File";
		btnUpdateProducts.Location = new System.Drawing.Point(799, 344);
		btnUpdateProducts.Name = "btnUpdateProducts";
		btnUpdateProducts.Size = new System.Drawing.Size(149, 22);
		btnUpdateProducts.StyleController = LayoutControl1;
		superToolTip1.AllowHtmlText = DevExpress.Utils.DefaultBoolean.True;
		toolTipTitleItem1.Text = "Update Products and Services";
		toolTipItem1.LeftIndent = 6;
		toolTipItem1.Text = resources.GetString("ToolTipItem2.Text");
		superToolTip1.Items.Add(toolTipTitleItem1);
		superToolTip1.Items.Add(toolTipItem1);
		btnUpdateProducts.SuperTip = superToolTip1;
		btnUpdateProducts.TabIndex = 4;
		btnUpdateProducts.Text = "Update Products && Services";
		LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.True;
		LayoutControlGroup1.GroupBordersVisible = false;
		LayoutControlGroup1.Items.AddRange(new DevExpress.XtraLayout.BaseLayoutItem[] { LayoutControlItem1, LayoutControlItem3, EmptySpaceItem1, LayoutControlItem4, LayoutControlItem2 });
		LayoutControlGroup1.Location = new System.Drawing.Point(0, 0);
		LayoutControlGroup1.Name = "Root";
		LayoutControlGroup1.Size = new System.Drawing.Size(960, 378);
		LayoutControlGroup1.TextVisible = false;
		LayoutControlItem1.Control = MaintenanceGridControl;
		LayoutControlItem1.Location = new System.Drawing.Point(0, 0);
		LayoutControlItem1.Name = "LayoutControlItem1";
		LayoutControlItem1.Size = new System.Drawing.Size(940, 332);
		LayoutControlItem1.TextSize = new System.Drawing.Size(0, 0);
		LayoutControlItem1.TextVisible = false;
		LayoutControlItem3.Control = btnGetDVA;
		LayoutControlItem3.Location = new System.Drawing.Point(638, 332);
		LayoutControlItem3.MinSize = new System.Drawing.Size(110, 26);
		LayoutControlItem3.Name = "LayoutControlItem3";
		LayoutControlItem3.Size = new System.Drawing.Size(149, 26);
		LayoutControlItem3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom;
		LayoutControlItem3.TextSize = new System.Drawing.Size(0, 0);
		LayoutControlItem3.TextVisible = false;
		EmptySpaceItem1.AllowHotTrack = false;
		EmptySpaceItem1.Location = new System.Drawing.Point(94, 332);
		EmptySpaceItem1.Name = "EmptySpaceItem1";
		EmptySpaceItem1.Size = new System.Drawing.Size(544, 26);
		EmptySpaceItem1.TextSize = new System.Drawing.Size(0, 0);
		LayoutControlItem4.Control = lblHistory;
		LayoutControlItem4.Location = new System.Drawing.Point(0, 332);
		LayoutControlItem4.Name = "LayoutControlItem4";
		LayoutControlItem4.Size = new System.Drawing.Size(94, 26);
		LayoutControlItem4.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize;
		LayoutControlItem4.TextSize = new System.Drawing.Size(0, 0);
		LayoutControlItem4.TextToControlDistance = 0;
		LayoutControlItem4.TextVisible = false;
		LayoutControlItem2.Control = btnUpdateProducts;
		LayoutControlItem2.Location = new System.Drawing.Point(787, 332);
		LayoutControlItem2.MinSize = new System.Drawing.Size(153, 26);
		LayoutControlItem2.Name = "LayoutControlItem2";
		LayoutControlItem2.Size = new System.Drawing.Size(153, 26);
		LayoutControlItem2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom;
		LayoutControlItem2.TextSize = new System.Drawing.Size(0, 0);
		LayoutControlItem2.TextVisible = false;
		this.Controls.Add(LayoutControl1);
		this.Name = "DVAView";
		this.Size = new System.Drawing.Size(960, 378);
		((System.ComponentModel.ISupportInitialize)MaintenanceGridControl).EndInit();
		((System.ComponentModel.ISupportInitialize)XpCollection1).EndInit();
		((System.ComponentModel.ISupportInitialize)GridView1).EndInit();
		((System.ComponentModel.ISupportInitialize)RepositoryItemTextEdit1).EndInit();
		((System.ComponentModel.ISupportInitialize)LayoutControl1).EndInit();
		LayoutControl1.ResumeLayout(false);
		((System.ComponentModel.ISupportInitialize)LayoutControlGroup1).EndInit();
		((System.ComponentModel.ISupportInitialize)LayoutControlItem1).EndInit();
		((System.ComponentModel.ISupportInitialize)LayoutControlItem3).EndInit();
		((System.ComponentModel.ISupportInitialize)EmptySpaceItem1).EndInit();
		((System.ComponentModel.ISupportInitialize)LayoutControlItem4).EndInit();
		((System.ComponentModel.ISupportInitialize)LayoutControlItem2).EndInit();
		this.ResumeLayout(false);
	}

	private DevExpress.XtraGrid.GridControl _MaintenanceGridControl;
	internal virtual DevExpress.XtraGrid.GridControl MaintenanceGridControl
	{
		get
		{
			return _MaintenanceGridControl;
		}

		// Synchronized locks on this instance for the setter, so two assignments cannot interleave
		// the detach and attach steps.
		[global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
		set
		{
			// Detaches the navigator handler from the old grid before storing the new one. This
			// keeps a replaced grid from still raising it and keeps the handler from being
			// attached twice.
			DevExpress.XtraEditors.NavigatorButtonClickEventHandler value_ButtonClick = MaintenanceGridControl_EmbeddedNavigator_ButtonClick;
			if (_MaintenanceGridControl is not null)
			{
				_MaintenanceGridControl.EmbeddedNavigator.ButtonClick -= value_ButtonClick;
			}

			_MaintenanceGridControl = value;
			if (_MaintenanceGridControl is not null)
			{
				_MaintenanceGridControl.EmbeddedNavigator.ButtonClick += value_ButtonClick;
			}
		}
	}

	private DevExpress.XtraGrid.Views.Grid.GridView _GridView1;
	internal virtual DevExpress.XtraGrid.Views.Grid.GridView GridView1
	{
		get
		{
			return _GridView1;
		}

		[global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
		set
		{
			// Moves the KeyDown handler from the old view to the new one, as the grid setter does
			// for its navigator.
			System.Windows.Forms.KeyEventHandler value_KeyDown = GridView1_KeyDown;
			if (_GridView1 is not null)
			{
				_GridView1.KeyDown -= value_KeyDown;
			}

			_GridView1 = value;
			if (_GridView1 is not null)
			{
				_GridView1.KeyDown += value_KeyDown;
			}
		}
	}

	private DevExpress.XtraEditors.Repository.RepositoryItemTextEdit _RepositoryItemTextEdit1;
	internal virtual DevExpress.XtraEditors.Repository.RepositoryItemTextEdit RepositoryItemTextEdit1
	{
		get
		{
			return _RepositoryItemTextEdit1;
		}

		[global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
		set
		{
			_RepositoryItemTextEdit1 = value;
		}
	}

	private DevExpress.Xpo.XPCollection _XpCollection1;
	internal virtual DevExpress.Xpo.XPCollection XpCollection1
	{
		get
		{
			return _XpCollection1;
		}

		[global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
		set
		{
			_XpCollection1 = value;
		}
	}

	private DevExpress.XtraLayout.LayoutControl _LayoutControl1;

	internal virtual DevExpress.XtraLayout.LayoutControl LayoutControl1
	{
		get
		{
			return _LayoutControl1;
		}

		[global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
		set
		{
			_LayoutControl1 = value;
		}
	}

	private DevExpress.XtraEditors.LabelControl _lblHistory;
	internal virtual DevExpress.XtraEditors.LabelControl lblHistory
	{
		get
		{
			return _lblHistory;
		}

		[global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
		set
		{
			_lblHistory = value;
		}
	}

	private DevExpress.XtraEditors.SimpleButton _btnGetDVA;
	internal virtual DevExpress.XtraEditors.SimpleButton btnGetDVA
	{
		get
		{
			return _btnGetDVA;
		}

		[global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
		set
		{
			// This button's Click is wired to btnImportMBS_Click.
			System.EventHandler value_Click = btnImportMBS_Click;
			if (_btnGetDVA is not null)
			{
				_btnGetDVA.Click -= value_Click;
			}

			_btnGetDVA = value;
			if (_btnGetDVA is not null)
			{
				_btnGetDVA.Click += value_Click;
			}
		}
	}

	private DevExpress.XtraEditors.SimpleButton _btnUpdateProducts;
	internal virtual DevExpress.XtraEditors.SimpleButton btnUpdateProducts
	{
		get
		{
			return _btnUpdateProducts;
		}

		[global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
		set
		{
			// Moves the Click handler to the newly assigned button and takes it off the old one.
			System.EventHandler value_Click = btnUpdateProducts_Click;
			if (_btnUpdateProducts is not null)
			{
				_btnUpdateProducts.Click -= value_Click;
			}

			_btnUpdateProducts = value;
			if (_btnUpdateProducts is not null)
			{
				_btnUpdateProducts.Click += value_Click;
			}
		}
	}

	private DevExpress.XtraLayout.LayoutControlGroup _LayoutControlGroup1;
	internal virtual DevExpress.XtraLayout.LayoutControlGroup LayoutControlGroup1
	{
		get
		{
			return _LayoutControlGroup1;
		}

		[global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
		set
		{
			_LayoutControlGroup1 = value;
		}
	}

	private DevExpress.XtraLayout.LayoutControlItem _LayoutControlItem1;
	internal virtual DevExpress.XtraLayout.LayoutControlItem LayoutControlItem1
	{
		get
		{
			return _LayoutControlItem1;
		}

		[global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
		set
		{
			_LayoutControlItem1 = value;
		}
	}

	private DevExpress.XtraLayout.LayoutControlItem _LayoutControlItem2;
	internal virtual DevExpress.XtraLayout.LayoutControlItem LayoutControlItem2
	{
		get
		{
			return _LayoutControlItem2;
		}

		[global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
		set
		{
			_LayoutControlItem2 = value;
		}
	}

	private DevExpress.XtraLayout.LayoutControlItem _LayoutControlItem3;
	internal virtual DevExpress.XtraLayout.LayoutControlItem LayoutControlItem3
	{
		get
		{
			return _LayoutControlItem3;
		}

		[global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
		set
		{
			_LayoutControlItem3 = value;
		}
	}

	private DevExpress.XtraLayout.EmptySpaceItem _EmptySpaceItem1;
	internal virtual DevExpress.XtraLayout.EmptySpaceItem EmptySpaceItem1
	{
		get
		{
			return _EmptySpaceItem1;
		}

		[global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
		set
		{
			_EmptySpaceItem1 = value;
		}
	}

	private DevExpress.XtraLayout.LayoutControlItem _LayoutControlItem4;
	internal virtual DevExpress.XtraLayout.LayoutControlItem LayoutControlItem4
	{
		get
		{
			return _LayoutControlItem4;
		}

		[global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
		set
		{
			_LayoutControlItem4 = value;
		}
	}

	private DevExpress.XtraGrid.Columns.GridColumn _colItemNum;
	internal virtual DevExpress.XtraGrid.Columns.GridColumn colItemNum
	{
		get
		{
			return _colItemNum;
		}

		[global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
		set
		{
			_colItemNum = value;
		}
	}

	private DevExpress.XtraGrid.Columns.GridColumn _colItemGroup;
	internal virtual DevExpress.XtraGrid.Columns.GridColumn colItemGroup
	{
		get
		{
			return _colItemGroup;
		}

		[global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
		set
		{
			_colItemGroup = value;
		}
	}

	private DevExpress.XtraGrid.Columns.GridColumn _colFee;
	internal virtual DevExpress.XtraGrid.Columns.GridColumn colFee
	{
		get
		{
			return _colFee;
		}

		[global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
		set
		{
			_colFee = value;
		}
	}

	private DevExpress.XtraGrid.Columns.GridColumn _colItemDescription;
	internal virtual DevExpress.XtraGrid.Columns.GridColumn colItemDescription
	{
		get
		{
			return _colItemDescription;
		}

		[global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
		set
		{
			_colItemDescription = value;
		}
	}

	/// <summary>
	/// Kept from the constructor argument.
	/// </summary>
	private vellaLix.MPPresenter.IBaseMaintenance _baseMaintenance;
	/// <summary>
	/// Replaced by a new instance after each import, so DVAList reads from the latest one.
	/// </summary>
	private MPPresenter.DVAPresenter presenter;

	public DVAView(vellaLix.MPPresenter.IBaseMaintenance BaseMaintenance)
	{
		// This call is required by the designer.
		InitializeComponent();

		// Add any initialization after the InitializeComponent() call
		vellaLix.UI.BaseMaintenance.ShowFindPanelAndDisableFilters(MaintenanceGrid);
		// Passes this view as the IDVA the presenter works with.
		presenter = new MPPresenter.DVAPresenter(this);
		_baseMaintenance = BaseMaintenance;
		// The grid's UseEmbeddedNavigator setting is true, but the navigator is hidden here.
		MaintenanceGridControl.EmbeddedNavigator.Visible = false;

		// MBS must exist before UpdateHistoryLabel runs, because that method reads from it.
		MBS = new ImportBase("DVA");
		UpdateHistoryLabel();

		// Both buttons use the same permission check. If it fails, both are disabled.
		btnGetDVA.Enabled = vellaLix.Data.PermissionsManager.HasPermission(3021);
		btnUpdateProducts.Enabled = vellaLix.Data.PermissionsManager.HasPermission(3021);
	}

	/// <summary>
	/// The getter returns the presenter's list, not the grid's current DataSource. The setter binds
	/// the grid to the given collection and clears DataMember so the whole collection is bound.
	/// </summary>
	public DevExpress.Xpo.XPCollection<vellaLix.Data.DVAAlliedHealthItems> DVAList
	{
		get
		{
			return presenter.DVAList;
		}

		set
		{
			var _gridControl = MaintenanceGridControl;
			_gridControl.DataSource = value;
			_gridControl.DataMember = "";
		}
	}
	public void AddNew()
	{
	}
	public void ApplyChanges()
	{
	}
	public bool IsValid()
	{
		return true;
	}
	public void Cancel()
	{
	}
	/// <summary>
	/// The export title ends with today's date as an eight-digit year-month-day stamp in
	/// parentheses.
	/// </summary>
	public void ExcelExport(string fileLocation)
	{
		MainForm.ExportReportToExcel(GridView1, "Data Maintenance - DVA Fees (" + Microsoft.VisualBasic.Strings.Format(System.DateTime.Now, "yyyyMMdd") + ")");
	}
	/// <summary>
	/// Opens a print preview only when the grid reports that printing is available. Otherwise it
	/// shows an information message and prints nothing.
	/// </summary>
	public void PrintGrid()
	{
		if (MaintenanceGridControl.IsPrintingAvailable)
			MaintenanceGridControl.ShowPrintPreview();
		else
			DevExpress.XtraEditors.XtraMessageBox.Show("Unable to print list - Please check that a printer is installed and turned on", "Printing Unavailable", System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Information);
	}
	/// <summary>
	/// Sends the Delete key to DeleteRecord and marks it handled, so the grid view's own Delete
	/// handling does not also run.
	/// </summary>
	private void GridView1_KeyDown(object sender, System.Windows.Forms.KeyEventArgs e)
	{
		if (e.KeyCode == System.Windows.Forms.Keys.Delete)
		{
			DeleteRecord();
			e.Handled = true;
		}
	}
	public void DeleteRecord()
	{
	}
	private void MaintenanceGridControl_EmbeddedNavigator_ButtonClick(object sender, DevExpress.XtraEditors.NavigatorButtonClickEventArgs e)
	{
	}
	/// <summary>
	/// Returns false in every case, matching a grid whose rows cannot be added, deleted or edited.
	/// </summary>
	public bool HasChanges()
	{
		return false;
	}
	public void ShowRelatedRecords()
	{
	}
	/// <summary>
	/// The constructor passes this view to ShowFindPanelAndDisableFilters.
	/// </summary>
	public DevExpress.XtraGrid.Views.Grid.GridView MaintenanceGrid
	{
		get
		{
			return GridView1;
		}
	}

	/// <summary>
	/// Shows or hides the auto-filter row. Whatever the flag, it also gives rows a PowderBlue
	/// background, keeps even and odd row styling on and clears any active filter.
	/// </summary>
	public void SetAutoFilterRow(bool ShowAutoFilterRow)
	{
		this.GridView1.OptionsView.ShowAutoFilterRow = ShowAutoFilterRow;
		this.GridView1.Appearance.Row.BackColor = System.Drawing.Color.PowderBlue;
		this.GridView1.Appearance.Row.Options.UseBackColor = true;
		this.GridView1.OptionsView.EnableAppearanceEvenRow = true;
		this.GridView1.OptionsView.EnableAppearanceOddRow = true;
		this.GridView1.ActiveFilter.Clear();
	}

	/// <summary>
	/// Both buttons and the history label share this one import object.
	/// </summary>
	private ImportBase MBS;
	/// <summary>
	/// Order matters. The import runs first, then a fresh presenter is built over this view, and
	/// only then is the label refreshed, so it shows the history after this import.
	/// </summary>
	private void btnImportMBS_Click(object sender, System.EventArgs e)
	{
		MBS.Process();
		presenter = new MPPresenter.DVAPresenter(this);
		UpdateHistoryLabel();
	}
	/// <summary>
	/// The label text comes from MBS, both at construction and after each import.
	/// </summary>
	private void UpdateHistoryLabel()
	{
		lblHistory.Text = MBS.GetHistoryInfo();
	}

	/// <summary>
	/// Leaves the history label unchanged; only the import button refreshes it.
	/// </summary>
	private void btnUpdateProducts_Click(object sender, System.EventArgs e)
	{
		MBS.UpdateProductsServices();
	}
}
