using Microsoft.VisualBasic;
using System.ComponentModel;
using System.Diagnostics;
using System.Drawing;
using System.Runtime.CompilerServices;
using System.Windows.Forms;
using DevExpress.XtraGrid;
using DevExpress.XtraGrid.Columns;
using DevExpress.XtraGrid.Views.Base;
using DevExpress.XtraGrid.Views.Grid;
using DevExpress.XtraGrid.Views.Grid.ViewInfo;
using vellaLix.Data;
using DevExpress.XtraEditors;
namespace vellaLix.UI
{
    [global::Microsoft.VisualBasic.CompilerServices.DesignerGenerated()]
    public partial class SegmentView : System.Windows.Forms.UserControl
    {
        // UserControl overrides dispose to clean up the component list.
        [DebuggerNonUserCode()]
        protected override void Dispose(bool disposing)
        {
            if (disposing && components != null)
            {
                components.Dispose();
            }
            base.Dispose(disposing);
        }

        // Required by the Windows Form Designer
        private System.ComponentModel.IContainer components;

        // NOTE: The following procedure is required by the Windows Form Designer
        // It can be modified using the Windows Form Designer.  
        // Do not modify it using the code editor.
        [DebuggerStepThrough()]
        private void InitializeComponent()
        {
            MaintenanceGridControl = new GridControl();
            GridView1 = new GridView();
            colSegmentGUID = new GridColumn();
            colSegment = new GridColumn();
            calSegmentDescription = new GridColumn();
            ((System.ComponentModel.ISupportInitialize)MaintenanceGridControl).BeginInit();
            ((System.ComponentModel.ISupportInitialize)GridView1).BeginInit();
            SuspendLayout();
            // 
            // MaintenanceGridControl
            // 
            MaintenanceGridControl.Dock = System.Windows.Forms.DockStyle.Fill;
            MaintenanceGridControl.Location = new System.Drawing.Point(0, 0);
            MaintenanceGridControl.MainView = GridView1;
            MaintenanceGridControl.Name = "MaintenanceGridControl";
            MaintenanceGridControl.ShowOnlyPredefinedDetails = true;
            MaintenanceGridControl.Size = new System.Drawing.Size(606, 341);
            MaintenanceGridControl.TabIndex = 1;
            MaintenanceGridControl.UseEmbeddedNavigator = true;
            MaintenanceGridControl.ViewCollection.AddRange(new BaseView[] { GridView1 });
            // 
            // GridView1
            // 
            GridView1.Columns.AddRange(new GridColumn[] { colSegmentGUID, colSegment, calSegmentDescription });
            GridView1.GridControl = MaintenanceGridControl;
            GridView1.Name = "GridView1";
            GridView1.OptionsView.EnableAppearanceEvenRow = true;
            GridView1.OptionsView.EnableAppearanceOddRow = true;
            // 
            // colSegmentGUID
            // 
            colSegmentGUID.Caption = "SegmentGUID";
            colSegmentGUID.FieldName = "SegmentGUID";
            colSegmentGUID.Name = "colSegmentGUID";
            // 
            // colSegment
            // 
            colSegment.Caption = "Segment Name";
            colSegment.FieldName = "SegmentName";
            colSegment.Name = "colSegment";
            colSegment.Visible = true;
            colSegment.VisibleIndex = 0;
            colSegment.Width = 104;
            // 
            // calSegmentDescription
            // 
            calSegmentDescription.Caption = "Description";
            calSegmentDescription.FieldName = "SegmentDescription";
            calSegmentDescription.Name = "calSegmentDescription";
            calSegmentDescription.Visible = true;
            calSegmentDescription.VisibleIndex = 1;
            calSegmentDescription.Width = 286;
            // 
            // SegmentView
            // 
            Controls.Add(MaintenanceGridControl);
            Name = "SegmentView";
            Size = new System.Drawing.Size(606, 341);
            ((System.ComponentModel.ISupportInitialize)MaintenanceGridControl).EndInit();
            ((System.ComponentModel.ISupportInitialize)GridView1).EndInit();
            ResumeLayout(false);

        }

        internal virtual GridControl MaintenanceGridControl
        {
            get
            {
                return _MaintenanceGridControl;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                NavigatorButtonClickEventHandler value_ButtonClick = new NavigatorButtonClickEventHandler(MaintenanceGridControl_EmbeddedNavigator_ButtonClick);
                if (_MaintenanceGridControl != null)
                {
                    _MaintenanceGridControl.EmbeddedNavigator.ButtonClick -= value_ButtonClick;
                }

                _MaintenanceGridControl = value;
                if (_MaintenanceGridControl != null)
                {
                    _MaintenanceGridControl.EmbeddedNavigator.ButtonClick += value_ButtonClick;
                }
            }
        }

        private GridControl _MaintenanceGridControl;
        internal virtual GridView GridView1
        {
            get
            {
                return _GridView1;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                KeyEventHandler value_KeyDown = new KeyEventHandler(GridView1_KeyDown);
                if (_GridView1 != null)
                {
                    _GridView1.KeyDown -= value_KeyDown;
                }

                _GridView1 = value;
                if (_GridView1 != null)
                {
                    _GridView1.KeyDown += value_KeyDown;
                }
            }
        }

        private GridView _GridView1;
        internal virtual GridColumn colSegmentGUID
        {
            get
            {
                return _colSegmentGUID;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _colSegmentGUID = value;
            }
        }

        private GridColumn _colSegmentGUID;
        internal virtual GridColumn colSegment
        {
            get
            {
                return _colSegment;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _colSegment = value;
            }
        }

        private GridColumn _colSegment;
        internal virtual GridColumn calSegmentDescription
        {
            get
            {
                return _calSegmentDescription;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _calSegmentDescription = value;
            }
        }

        private GridColumn _calSegmentDescription;
    }
}
