using Microsoft.VisualBasic;
using System;
using System.Collections.Generic;
using System.Diagnostics;

namespace vellaLix.UI
{
    [Microsoft.VisualBasic.CompilerServices.DesignerGenerated()]
    public partial class ClientHealthIdentifiersForm : System.Windows.Forms.Form
    {

        // Form overrides dispose to clean up the component list.
        [System.Diagnostics.DebuggerNonUserCode()]
        protected override void Dispose(bool disposing)
        {
            try
            {
                if (disposing && components is object)
                    components.Dispose();
            }
            finally
            {
                base.Dispose(disposing);
            }
        }

        // Required by the Windows Form Designer
        private System.ComponentModel.IContainer components;
        public ClientHealthIdentifiersForm()
        {
            // This call is required by the Windows Form Designer.
            InitializeComponent();
        }
        // NOTE: The following procedure is required by the Windows Form Designer
        // It can be modified using the Windows Form Designer.  
        // Do not modify it using the code editor.
        [DebuggerStepThrough()]
        private void InitializeComponent()
        {
            GridHistoricalHealthIdentifiers = new DevExpress.XtraGrid.GridControl();
            GridView1 = new DevExpress.XtraGrid.Views.Grid.GridView();
            colHealthIdentifer = new DevExpress.XtraGrid.Columns.GridColumn();
            colNumberStatus = new DevExpress.XtraGrid.Columns.GridColumn();
            colRecordStatus = new DevExpress.XtraGrid.Columns.GridColumn();
            colAssignmentDate = new DevExpress.XtraGrid.Columns.GridColumn();
            colCurrent = new DevExpress.XtraGrid.Columns.GridColumn();
            ((System.ComponentModel.ISupportInitialize)GridHistoricalHealthIdentifiers).BeginInit();
            ((System.ComponentModel.ISupportInitialize)GridView1).BeginInit();
            SuspendLayout();
            // 
            // GridHistoricalHealthIdentifiers
            // 
            GridHistoricalHealthIdentifiers.Dock = System.Windows.Forms.DockStyle.Fill;
            GridHistoricalHealthIdentifiers.Location = new System.Drawing.Point(0, 0);
            GridHistoricalHealthIdentifiers.MainView = GridView1;
            GridHistoricalHealthIdentifiers.Name = "GridHistoricalHealthIdentifiers";
            GridHistoricalHealthIdentifiers.Size = new System.Drawing.Size(457, 252);
            GridHistoricalHealthIdentifiers.TabIndex = 0;
            GridHistoricalHealthIdentifiers.ViewCollection.AddRange(new DevExpress.XtraGrid.Views.Base.BaseView[] { GridView1 });
            // 
            // GridView1
            // 
            GridView1.Columns.AddRange(new DevExpress.XtraGrid.Columns.GridColumn[] { colHealthIdentifer, colNumberStatus, colRecordStatus, colAssignmentDate, colCurrent });
            GridView1.GridControl = GridHistoricalHealthIdentifiers;
            GridView1.Name = "GridView1";
            GridView1.OptionsBehavior.AllowAddRows = DevExpress.Utils.DefaultBoolean.True;
            GridView1.OptionsBehavior.AllowDeleteRows = DevExpress.Utils.DefaultBoolean.True;
            GridView1.OptionsBehavior.AllowFixedGroups = DevExpress.Utils.DefaultBoolean.True;
            GridView1.OptionsBehavior.Editable = false;
            GridView1.OptionsBehavior.ReadOnly = true;
            GridView1.OptionsCustomization.AllowColumnMoving = false;
            GridView1.OptionsCustomization.AllowFilter = false;
            GridView1.OptionsCustomization.AllowGroup = false;
            GridView1.OptionsCustomization.AllowQuickHideColumns = false;
            GridView1.OptionsFilter.AllowColumnMRUFilterList = false;
            GridView1.OptionsFilter.AllowFilterEditor = false;
            GridView1.OptionsFind.AllowFindPanel = false;
            GridView1.OptionsLayout.Columns.AddNewColumns = false;
            GridView1.OptionsLayout.Columns.RemoveOldColumns = false;
            GridView1.OptionsView.ShowGroupPanel = false;
            GridView1.SortInfo.AddRange(new DevExpress.XtraGrid.Columns.GridColumnSortInfo[] { new DevExpress.XtraGrid.Columns.GridColumnSortInfo(colAssignmentDate, DevExpress.Data.ColumnSortOrder.Descending) });
            // 
            // colHealthIdentifer
            // 
            colHealthIdentifer.Caption = "Health Identifer";
            colHealthIdentifer.FieldName = "HealthIdentifer";
            colHealthIdentifer.Name = "colHealthIdentifer";
            colHealthIdentifer.Visible = true;
            colHealthIdentifer.VisibleIndex = 0;
            // 
            // colNumberStatus
            // 
            colNumberStatus.Caption = "Status";
            colNumberStatus.FieldName = "NumberStatus";
            colNumberStatus.Name = "colNumberStatus";
            colNumberStatus.Visible = true;
            colNumberStatus.VisibleIndex = 1;
            // 
            // colRecordStatus
            // 
            colRecordStatus.Caption = "Record Status";
            colRecordStatus.FieldName = "RecordStatus";
            colRecordStatus.Name = "colRecordStatus";
            colRecordStatus.Visible = true;
            colRecordStatus.VisibleIndex = 2;
            // 
            // colAssignmentDate
            // 
            colAssignmentDate.Caption = "Assignment Date";
            colAssignmentDate.DisplayFormat.FormatString = "g";
            colAssignmentDate.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime;
            colAssignmentDate.FieldName = "AssignmentDate";
            colAssignmentDate.Name = "colAssignmentDate";
            colAssignmentDate.Visible = true;
            colAssignmentDate.VisibleIndex = 3;
            // 
            // colCurrent
            // 
            colCurrent.Caption = "Current";
            colCurrent.FieldName = "Current";
            colCurrent.Name = "colCurrent";
            colCurrent.OptionsColumn.AllowEdit = false;
            colCurrent.OptionsColumn.AllowFocus = false;
            colCurrent.OptionsColumn.ReadOnly = true;
            colCurrent.Visible = true;
            colCurrent.VisibleIndex = 4;
            // 
            // ClientHealthIdentifiersForm
            // 
            AutoScaleDimensions = new System.Drawing.SizeF(6.0f, 13.0f);
            AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font;
            ClientSize = new System.Drawing.Size(457, 252);
            Controls.Add(GridHistoricalHealthIdentifiers);
            Font = new System.Drawing.Font("Tahoma", 8.25f, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog;
            MaximizeBox = false;
            MinimizeBox = false;
            Name = "ClientHealthIdentifiersForm";
            StartPosition = System.Windows.Forms.FormStartPosition.CenterParent;
            Text = "Client Health Identifiers";
            ((System.ComponentModel.ISupportInitialize)GridHistoricalHealthIdentifiers).EndInit();
            ((System.ComponentModel.ISupportInitialize)GridView1).EndInit();
            ResumeLayout(false);
        }

        internal virtual DevExpress.XtraGrid.GridControl GridHistoricalHealthIdentifiers { get; set; }

        internal virtual DevExpress.XtraGrid.Views.Grid.GridView GridView1 { get; set; }

        internal virtual DevExpress.XtraGrid.Columns.GridColumn colHealthIdentifer { get; set; }

        internal virtual DevExpress.XtraGrid.Columns.GridColumn colNumberStatus { get; set; }

        internal virtual DevExpress.XtraGrid.Columns.GridColumn colRecordStatus { get; set; }

        internal virtual DevExpress.XtraGrid.Columns.GridColumn colAssignmentDate { get; set; }

        internal virtual DevExpress.XtraGrid.Columns.GridColumn colCurrent { get; set; }
    }

}
