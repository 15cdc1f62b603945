using System.Diagnostics;
using System.Runtime.CompilerServices;
using System.Windows.Forms;
using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;
namespace vellaLix.UI
{
	[global::Microsoft.VisualBasic.CompilerServices.DesignerGenerated()]
	public partial class AuthGroupView : DevExpress.XtraEditors.XtraUserControl
	{
		//UserControl overrides dispose to clean up the component list.
		[DebuggerNonUserCode()]
		protected override void Dispose(bool disposing)
		{
			if (disposing && components != null) {
				components.Dispose();
			}
			base.Dispose(disposing);
		}

		//Required by the Windows Form Designer
		private System.ComponentModel.IContainer components;

		//NOTE: The following procedure is required by the Windows Form Designer
		//It can be modified using the Windows Form Designer.  
		//Do not modify it using the code editor.
		[DebuggerStepThrough()]
		private void InitializeComponent()
		{
			this.components = new System.ComponentModel.Container();
			DevExpress.XtraGrid.GridFormatRule FormatConditionRuleExpression1 = new DevExpress.XtraGrid.GridFormatRule();
			DevExpress.XtraEditors.FormatConditionRuleValue FormatConditionRuleValue1 = new DevExpress.XtraEditors.FormatConditionRuleValue();
			this.colID = new DevExpress.XtraGrid.Columns.GridColumn();
			this.MaintenanceGridControl = new DevExpress.XtraGrid.GridControl();
			this.MedicareAuthGroupBindingSource = new System.Windows.Forms.BindingSource(this.components);
			this.GridView1 = new DevExpress.XtraGrid.Views.Grid.GridView();
			this.colAuthGroupName = new DevExpress.XtraGrid.Columns.GridColumn();
			this.colColor = new DevExpress.XtraGrid.Columns.GridColumn();
			this.colInactive = new DevExpress.XtraGrid.Columns.GridColumn();
			this.ddStatusColour = new DevExpress.XtraEditors.Repository.RepositoryItemColorEdit();
			this.LabelControl1 = new DevExpress.XtraEditors.LabelControl();
			((System.ComponentModel.ISupportInitialize)this.MaintenanceGridControl).BeginInit();
			((System.ComponentModel.ISupportInitialize)this.MedicareAuthGroupBindingSource).BeginInit();
			((System.ComponentModel.ISupportInitialize)this.GridView1).BeginInit();
			((System.ComponentModel.ISupportInitialize)this.ddStatusColour).BeginInit();
			this.SuspendLayout();
			//
			//colID
			//
			this.colID.Caption = "AuthGroupID";
			this.colID.FieldName = IDField;
			this.colID.Name = "colID";
			//
			//MaintenanceGridControl
			//
			this.MaintenanceGridControl.DataSource = this.MedicareAuthGroupBindingSource;
			this.MaintenanceGridControl.Dock = System.Windows.Forms.DockStyle.Fill;
			this.MaintenanceGridControl.Location = new System.Drawing.Point(0, 50);
			this.MaintenanceGridControl.MainView = this.GridView1;
			this.MaintenanceGridControl.Name = "MaintenanceGridControl";
			this.MaintenanceGridControl.RepositoryItems.AddRange(new DevExpress.XtraEditors.Repository.RepositoryItem[] { this.ddStatusColour });
			this.MaintenanceGridControl.ShowOnlyPredefinedDetails = true;
			this.MaintenanceGridControl.Size = new System.Drawing.Size(585, 291);
			this.MaintenanceGridControl.TabIndex = 1;
			this.MaintenanceGridControl.UseEmbeddedNavigator = true;
			this.MaintenanceGridControl.ViewCollection.AddRange(new DevExpress.XtraGrid.Views.Base.BaseView[] { this.GridView1 });
			//
			//GridView1
			//
			this.GridView1.Appearance.HeaderPanel.Options.UseTextOptions = true;
			this.GridView1.Appearance.HeaderPanel.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap;
			this.GridView1.ColumnPanelRowHeight = 50;
			this.GridView1.Columns.AddRange(new DevExpress.XtraGrid.Columns.GridColumn[] { this.colID, this.colAuthGroupName, this.colColor, this.colInactive });
			FormatConditionRuleExpression1.ApplyToRow = true;
			FormatConditionRuleExpression1.Name = "Format0";
			FormatConditionRuleValue1.Appearance.BackColor = System.Drawing.Color.Silver;
			FormatConditionRuleValue1.Appearance.Options.UseBackColor = true;
			FormatConditionRuleValue1.Condition = DevExpress.XtraEditors.FormatCondition.Equal;
			FormatConditionRuleValue1.Value1 = true;
			FormatConditionRuleExpression1.Rule = FormatConditionRuleValue1;
			this.GridView1.FormatRules.Add(FormatConditionRuleExpression1);
			this.GridView1.GridControl = this.MaintenanceGridControl;
			this.GridView1.Name = "GridView1";
			this.GridView1.OptionsDetail.EnableMasterViewMode = false;
			this.GridView1.OptionsView.EnableAppearanceEvenRow = true;
			this.GridView1.OptionsView.EnableAppearanceOddRow = true;
			this.GridView1.OptionsView.NewItemRowPosition = DevExpress.XtraGrid.Views.Grid.NewItemRowPosition.Top;
			this.GridView1.OptionsView.ShowGroupPanel = false;
			//
			//colAuthGroupName
			//
			this.colAuthGroupName.Caption = "Auth Group Name";
			this.colAuthGroupName.FieldName = FieldName;
			this.colAuthGroupName.Name = "colAuthGroupName";
			this.colAuthGroupName.Visible = true;
			this.colAuthGroupName.VisibleIndex = 0;
			this.colAuthGroupName.Width = 246;
			//
			//colColor
			//
			this.colColor.AppearanceHeader.Options.UseTextOptions = true;
			this.colColor.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center;
			this.colColor.Caption = "Minor ID  (automatically assigned)";
			this.colColor.FieldName = "MinorId";
			this.colColor.Name = "colColor";
			this.colColor.OptionsColumn.AllowEdit = false;
			this.colColor.Visible = true;
			this.colColor.VisibleIndex = 1;
			this.colColor.Width = 159;
			//
			//colInactive
			//
			this.colInactive.Caption = "Active";
			this.colInactive.FieldName = "AuthGroupActive";
			this.colInactive.Name = "colInactive";
			this.colInactive.Visible = true;
			this.colInactive.VisibleIndex = 2;
			this.colInactive.Width = 161;
			//
			//ddStatusColour
			//
			this.ddStatusColour.AutoHeight = false;
			this.ddStatusColour.Buttons.AddRange(new DevExpress.XtraEditors.Controls.EditorButton[] { new DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo) });
			this.ddStatusColour.ColorAlignment = DevExpress.Utils.HorzAlignment.Center;
			this.ddStatusColour.Name = "ddStatusColour";
			this.ddStatusColour.StoreColorAsInteger = true;
			this.ddStatusColour.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard;
			//
			//LabelControl1
			//
			this.LabelControl1.AllowHtmlString = true;
			this.LabelControl1.Appearance.Options.UseTextOptions = true;
			this.LabelControl1.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center;
			this.LabelControl1.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap;
			this.LabelControl1.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None;
			this.LabelControl1.Dock = System.Windows.Forms.DockStyle.Top;
			this.LabelControl1.Location = new System.Drawing.Point(0, 0);
			this.LabelControl1.MaximumSize = new System.Drawing.Size(0, 50);
			this.LabelControl1.MinimumSize = new System.Drawing.Size(0, 50);
			this.LabelControl1.Name = "LabelControl1";
			this.LabelControl1.Size = new System.Drawing.Size(585, 50);
			this.LabelControl1.TabIndex = 2;
			this.LabelControl1.Text = "An Auth Group is a list of Providers who submit claims and access reports togethe" + "r.<br>In general it can be considered synonymous with a Practice Site.";
			//
			//AuthGroupView
			//
			this.Controls.Add(this.MaintenanceGridControl);
			this.Controls.Add(this.LabelControl1);
			this.Name = "AuthGroupView";
			this.Size = new System.Drawing.Size(585, 341);
			((System.ComponentModel.ISupportInitialize)this.MaintenanceGridControl).EndInit();
			((System.ComponentModel.ISupportInitialize)this.MedicareAuthGroupBindingSource).EndInit();
			((System.ComponentModel.ISupportInitialize)this.GridView1).EndInit();
			((System.ComponentModel.ISupportInitialize)this.ddStatusColour).EndInit();
			this.ResumeLayout(false);

		}
		private DevExpress.XtraGrid.GridControl _MaintenanceGridControl;

		internal virtual DevExpress.XtraGrid.GridControl MaintenanceGridControl
		{
			get { return _MaintenanceGridControl; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set {
				DevExpress.XtraEditors.NavigatorButtonClickEventHandler obj = MaintenanceGridControl_EmbeddedNavigator_ButtonClick;
				if (_MaintenanceGridControl != null) {
					_MaintenanceGridControl.EmbeddedNavigator.ButtonClick -= obj;
				}
				_MaintenanceGridControl = value;
				if (_MaintenanceGridControl != null) {
					_MaintenanceGridControl.EmbeddedNavigator.ButtonClick += obj;
				}
			}
		}
		private DevExpress.XtraGrid.Views.Grid.GridView _GridView1;

		internal virtual DevExpress.XtraGrid.Views.Grid.GridView GridView1
		{
			get { return _GridView1; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set {
				KeyEventHandler obj = GridView1_KeyDown;
				if (_GridView1 != null) {
					_GridView1.KeyDown -= obj;
				}
				_GridView1 = value;
				if (_GridView1 != null) {
					_GridView1.KeyDown += obj;
				}
			}
		}
		private DevExpress.XtraEditors.Repository.RepositoryItemColorEdit _ddStatusColour;

		internal virtual DevExpress.XtraEditors.Repository.RepositoryItemColorEdit ddStatusColour
		{
			get { return _ddStatusColour; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set {
				_ddStatusColour = value;
			}
		}
		private System.Windows.Forms.BindingSource _MedicareAuthGroupBindingSource;

		internal virtual System.Windows.Forms.BindingSource MedicareAuthGroupBindingSource
		{
			get { return _MedicareAuthGroupBindingSource; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set {
				_MedicareAuthGroupBindingSource = value;
			}
		}
		private DevExpress.XtraGrid.Columns.GridColumn _colAuthGroupName;

		internal virtual DevExpress.XtraGrid.Columns.GridColumn colAuthGroupName
		{
			get { return _colAuthGroupName; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set {
				_colAuthGroupName = value;
			}
		}
		private DevExpress.XtraGrid.Columns.GridColumn _colColor;

		internal virtual DevExpress.XtraGrid.Columns.GridColumn colColor
		{
			get { return _colColor; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set {
				_colColor = value;
			}
		}
		private DevExpress.XtraGrid.Columns.GridColumn _colInactive;

		internal virtual DevExpress.XtraGrid.Columns.GridColumn colInactive
		{
			get { return _colInactive; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set {
				_colInactive = value;
			}
		}
		private DevExpress.XtraGrid.Columns.GridColumn _colID;

		internal virtual DevExpress.XtraGrid.Columns.GridColumn colID
		{
			get { return _colID; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set {
				_colID = value;
			}
		}
		private DevExpress.XtraEditors.LabelControl _LabelControl1;

		internal virtual DevExpress.XtraEditors.LabelControl LabelControl1
		{
			get { return _LabelControl1; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set {
				_LabelControl1 = value;
			}
		}
	}
}
