using global::DevExpress.XtraEditors;
using global::DevExpress.XtraEditors.Repository;
using global::DevExpress.XtraGrid;
using global::DevExpress.XtraGrid.Columns;
using global::DevExpress.XtraGrid.Views.Grid;
using System.CodeDom.Compiler;
using System.Diagnostics;
using System.Runtime.CompilerServices;
using System.Windows.Forms;

using global::System.Collections;
using global::System.ComponentModel;
using global::System.Drawing;
using global::Microsoft.VisualBasic.CompilerServices;

namespace vellaLix.UI
{
    [DesignerGenerated()]
    public partial class AppointmentStatusView : XtraUserControl, MPPresenter.IAppointmentStatus, IMaintenanceControlGrid
    {
        // XtraUserControl overrides dispose to clean up the component list.
        [DebuggerNonUserCode()]
        protected override void Dispose(bool disposing)
        {
            if (disposing && components is object)
            {
                components.Dispose();
            }

            base.Dispose(disposing);
        }

        // Required by the Windows Form Designer
        private System.ComponentModel.IContainer components;

        [AccessedThroughProperty("MaintenanceGridControl")]
        private GridControl _MaintenanceGridControl;
        [AccessedThroughProperty("GridView1")]
        private GridView _GridView1;
        [AccessedThroughProperty("ddStatusColour")]
        private RepositoryItemColorEdit _ddStatusColour;
        [AccessedThroughProperty("AppointmentStatusBindingSource")]
        private BindingSource _AppointmentStatusBindingSource;
        [AccessedThroughProperty("colDisplayName")]
        private GridColumn _colDisplayName;
        [AccessedThroughProperty("colColor")]
        private GridColumn _colColor;
        [AccessedThroughProperty("colInactive")]
        private GridColumn _colInactive;
        [AccessedThroughProperty("colID")]
        private GridColumn _colID;
        [AccessedThroughProperty("LabelControl1")]
        private LabelControl _LabelControl1;
        [AccessedThroughProperty("colSystem")]
        private GridColumn _colSystem;

        // NOTE: The following procedure is required by the Windows Form Designer
        // It can be modified using the Windows Form Designer.  
        // Do not modify it using the code editor.
        [DebuggerStepThrough()]
        private void InitializeComponent()
        {
            components = new System.ComponentModel.Container();
            var gridFormatRule1 = new GridFormatRule();
            var formatConditionRuleValue1 = new global::DevExpress.XtraEditors.FormatConditionRuleValue();
            var resources = new global::System.ComponentModel.ComponentResourceManager(typeof(AppointmentStatusView));
            colSystem = new GridColumn();
            colID = new GridColumn();
            MaintenanceGridControl = new GridControl();
            AppointmentStatusBindingSource = new BindingSource(components);
            GridView1 = new GridView();
            colDisplayName = new GridColumn();
            colColor = new GridColumn();
            ddStatusColour = new RepositoryItemColorEdit();
            colInactive = new GridColumn();
            LabelControl1 = new LabelControl();
            ((global::System.ComponentModel.ISupportInitialize)MaintenanceGridControl).BeginInit();
            ((global::System.ComponentModel.ISupportInitialize)AppointmentStatusBindingSource).BeginInit();
            ((global::System.ComponentModel.ISupportInitialize)GridView1).BeginInit();
            ((global::System.ComponentModel.ISupportInitialize)ddStatusColour).BeginInit();
            SuspendLayout();
            // 
            // colSystem
            // 
            colSystem.Caption = "System (Read Only)";
            colSystem.FieldName = "System";
            colSystem.Name = "colSystem";
            colSystem.OptionsColumn.AllowEdit = false;
            colSystem.Visible = true;
            colSystem.VisibleIndex = 3;
            // 
            // colID
            // 
            colID.Caption = "ID";
            colID.FieldName = "Id";
            colID.Name = "colID";
            // 
            // MaintenanceGridControl
            // 
            MaintenanceGridControl.DataSource = AppointmentStatusBindingSource;
            MaintenanceGridControl.Dock = DockStyle.Fill;
            MaintenanceGridControl.Location = new Point(0, 50);
            MaintenanceGridControl.MainView = GridView1;
            MaintenanceGridControl.Name = "MaintenanceGridControl";
            MaintenanceGridControl.RepositoryItems.AddRange(new RepositoryItem[] { ddStatusColour });
            MaintenanceGridControl.Size = new Size(585, 291);
            MaintenanceGridControl.TabIndex = 1;
            MaintenanceGridControl.UseEmbeddedNavigator = true;
            MaintenanceGridControl.ViewCollection.AddRange(new global::DevExpress.XtraGrid.Views.Base.BaseView[] { GridView1 });
            // 
            // GridView1
            // 
            GridView1.Appearance.HeaderPanel.Options.UseTextOptions = true;
            GridView1.Appearance.HeaderPanel.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap;
            GridView1.ColumnPanelRowHeight = 50;
            GridView1.Columns.AddRange(new GridColumn[] { colID, colDisplayName, colColor, colInactive, colSystem });
            gridFormatRule1.ApplyToRow = true;
            gridFormatRule1.Column = colSystem;
            gridFormatRule1.Name = "Format0";
            formatConditionRuleValue1.Appearance.BackColor = Color.Silver;
            formatConditionRuleValue1.Appearance.Options.UseBackColor = true;
            formatConditionRuleValue1.Condition = FormatCondition.Equal;
            formatConditionRuleValue1.Value1 = true;
            gridFormatRule1.Rule = formatConditionRuleValue1;
            GridView1.FormatRules.Add(gridFormatRule1);
            GridView1.GridControl = MaintenanceGridControl;
            GridView1.Name = "GridView1";
            GridView1.OptionsView.EnableAppearanceEvenRow = true;
            GridView1.OptionsView.EnableAppearanceOddRow = true;
            GridView1.OptionsView.NewItemRowPosition = DevExpress.XtraGrid.Views.Grid.NewItemRowPosition.Top;
            GridView1.OptionsView.ShowGroupPanel = false;
            // 
            // colDisplayName
            // 
            colDisplayName.Caption = "Status Display Name";
            colDisplayName.FieldName = "DisplayName";
            colDisplayName.Name = "colDisplayName";
            colDisplayName.Visible = true;
            colDisplayName.VisibleIndex = 0;
            // 
            // colColor
            // 
            colColor.AppearanceHeader.Options.UseTextOptions = true;
            colColor.AppearanceHeader.TextOptions.HAlignment = global::DevExpress.Utils.HorzAlignment.Center;
            colColor.Caption = "Colour";
            colColor.ColumnEdit = ddStatusColour;
            colColor.FieldName = "Color";
            colColor.Name = "colColor";
            colColor.ToolTip = "Colour used to define the Status";
            colColor.Visible = true;
            colColor.VisibleIndex = 1;
            // 
            // ddStatusColour
            // 
            ddStatusColour.AutoHeight = false;
            ddStatusColour.Buttons.AddRange(new DevExpress.XtraEditors.Controls.EditorButton[] { new DevExpress.XtraEditors.Controls.EditorButton(global::DevExpress.XtraEditors.Controls.ButtonPredefines.Combo) });
            ddStatusColour.ColorAlignment = global::DevExpress.Utils.HorzAlignment.Center;
            ddStatusColour.Name = "ddStatusColour";
            ddStatusColour.StoreColorAsInteger = true;
            ddStatusColour.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard;
            // 
            // colInactive
            // 
            colInactive.Caption = "Inactive";
            colInactive.FieldName = "Inactive";
            colInactive.Name = "colInactive";
            colInactive.Visible = true;
            colInactive.VisibleIndex = 2;
            // 
            // LabelControl1
            // 
            LabelControl1.AllowHtmlString = true;
            LabelControl1.Appearance.TextOptions.HAlignment = global::DevExpress.Utils.HorzAlignment.Center;
            LabelControl1.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap;
            LabelControl1.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical;
            LabelControl1.Dock = DockStyle.Top;
            LabelControl1.Location = new Point(0, 0);
            LabelControl1.MaximumSize = new Size(0, 50);
            LabelControl1.MinimumSize = new Size(0, 50);
            LabelControl1.Name = "LabelControl1";
            LabelControl1.Size = new Size(585, 50);
            LabelControl1.TabIndex = 2;
            LabelControl1.Text = resources.GetString("LabelControl1.Text");
            // 
            // AppointmentStatusView
            // 
            Controls.Add(MaintenanceGridControl);
            Controls.Add(LabelControl1);
            Name = "AppointmentStatusView";
            Size = new Size(585, 341);
            ((global::System.ComponentModel.ISupportInitialize)MaintenanceGridControl).EndInit();
            ((global::System.ComponentModel.ISupportInitialize)AppointmentStatusBindingSource).EndInit();
            ((global::System.ComponentModel.ISupportInitialize)GridView1).EndInit();
            ((global::System.ComponentModel.ISupportInitialize)ddStatusColour).EndInit();
            ResumeLayout(false);
        }

        [DebuggerNonUserCode()]
        internal virtual GridControl MaintenanceGridControl
        {
            get
            {
                return _MaintenanceGridControl;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                var handler1 = new DevExpress.XtraEditors.NavigatorButtonClickEventHandler(MaintenanceGridControl_EmbeddedNavigator_ButtonClick);
                if (_MaintenanceGridControl is object)
                {
                    _MaintenanceGridControl.EmbeddedNavigator.ButtonClick -= handler1;
                }

                _MaintenanceGridControl = value;
                if (_MaintenanceGridControl is object)
                {
                    _MaintenanceGridControl.EmbeddedNavigator.ButtonClick += handler1;
                }
            }
        }

        [DebuggerNonUserCode()]
        internal virtual GridView GridView1
        {
            get
            {
                return _GridView1;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                var handler1 = new System.Windows.Forms.KeyEventHandler(GridView1_KeyDown);
                var handler2 = new System.ComponentModel.CancelEventHandler(GridView1_ShowingEditor);
                var handler3 = new DevExpress.XtraGrid.Views.Base.ValidateRowEventHandler(GridView1_ValidateRow);
                if (_GridView1 is object)
                {
                    _GridView1.KeyDown -= handler1;
                    _GridView1.ShowingEditor -= handler2;
                    _GridView1.ValidateRow -= handler3;
                }

                _GridView1 = value;
                if (_GridView1 is object)
                {
                    _GridView1.KeyDown += handler1;
                    _GridView1.ShowingEditor += handler2;
                    _GridView1.ValidateRow += handler3;
                }
            }
        }

        [DebuggerNonUserCode()]
        internal virtual RepositoryItemColorEdit ddStatusColour
        {
            get
            {
                return _ddStatusColour;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _ddStatusColour = value;
            }
        }

        [DebuggerNonUserCode()]
        internal virtual BindingSource AppointmentStatusBindingSource
        {
            get
            {
                return _AppointmentStatusBindingSource;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _AppointmentStatusBindingSource = value;
            }
        }

        [DebuggerNonUserCode()]
        internal virtual GridColumn colDisplayName
        {
            get
            {
                return _colDisplayName;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _colDisplayName = value;
            }
        }

        [DebuggerNonUserCode()]
        internal virtual GridColumn colColor
        {
            get
            {
                return _colColor;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _colColor = value;
            }
        }

        [DebuggerNonUserCode()]
        internal virtual GridColumn colInactive
        {
            get
            {
                return _colInactive;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _colInactive = value;
            }
        }

        [DebuggerNonUserCode()]
        internal virtual GridColumn colID
        {
            get
            {
                return _colID;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _colID = value;
            }
        }

        [DebuggerNonUserCode()]
        internal virtual LabelControl LabelControl1
        {
            get
            {
                return _LabelControl1;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _LabelControl1 = value;
            }
        }

        [DebuggerNonUserCode()]
        internal virtual GridColumn colSystem
        {
            get
            {
                return _colSystem;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _colSystem = value;
            }
        }
    }
}
