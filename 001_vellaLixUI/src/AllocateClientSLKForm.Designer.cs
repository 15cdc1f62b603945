using System.Runtime.CompilerServices;
using Microsoft.VisualBasic.CompilerServices;

namespace vellaLix.UI
{
    [global::Microsoft.VisualBasic.CompilerServices.DesignerGenerated()]
    public partial class AllocateClientSLKForm : DevExpress.XtraEditors.XtraForm
    {
        private System.ComponentModel.IContainer components;

        // Form overrides dispose to clean up the component list.
        [System.Diagnostics.DebuggerNonUserCode()]
        protected override void Dispose(bool disposing)
        {
            if (disposing && components is not null)
            {
                components.Dispose();
            }
            base.Dispose(disposing);
        }

        [System.Diagnostics.DebuggerStepThrough()]
        private void InitializeComponent()
        {
            gcMain = new DevExpress.XtraGrid.GridControl();
            gvMain = new DevExpress.XtraGrid.Views.Grid.GridView();
            colClientGUID = new DevExpress.XtraGrid.Columns.GridColumn();
            colFirstName = new DevExpress.XtraGrid.Columns.GridColumn();
            colLastName = new DevExpress.XtraGrid.Columns.GridColumn();
            colBirthDate = new DevExpress.XtraGrid.Columns.GridColumn();
            colGender = new DevExpress.XtraGrid.Columns.GridColumn();
            colName = new DevExpress.XtraGrid.Columns.GridColumn();
            colNewClientSLK = new DevExpress.XtraGrid.Columns.GridColumn();
            colIsProcessed = new DevExpress.XtraGrid.Columns.GridColumn();
            colRemarks = new DevExpress.XtraGrid.Columns.GridColumn();
            colSLKEncoded = new DevExpress.XtraGrid.Columns.GridColumn();
            sbApprove = new DevExpress.XtraEditors.SimpleButton();
            LayoutControl1 = new DevExpress.XtraLayout.LayoutControl();
            notePanel = new DevExpress.Utils.Frames.NotePanel8_1();
            sbCancel = new DevExpress.XtraEditors.SimpleButton();
            LayoutControlGroup1 = new DevExpress.XtraLayout.LayoutControlGroup();
            EmptySpaceItem1 = new DevExpress.XtraLayout.EmptySpaceItem();
            LayoutControlItem3 = new DevExpress.XtraLayout.LayoutControlItem();
            EmptySpaceItem2 = new DevExpress.XtraLayout.EmptySpaceItem();
            LayoutControlItem1 = new DevExpress.XtraLayout.LayoutControlItem();
            LayoutControlItem2 = new DevExpress.XtraLayout.LayoutControlItem();
            LayoutControlItem4 = new DevExpress.XtraLayout.LayoutControlItem();
            EmptySpaceItem3 = new DevExpress.XtraLayout.EmptySpaceItem();
            EmptySpaceItem4 = new DevExpress.XtraLayout.EmptySpaceItem();
            sbPrint = new DevExpress.XtraEditors.SimpleButton();
            LayoutControlItem5 = new DevExpress.XtraLayout.LayoutControlItem();
            ((System.ComponentModel.ISupportInitialize)gcMain).BeginInit();
            ((System.ComponentModel.ISupportInitialize)gvMain).BeginInit();
            ((System.ComponentModel.ISupportInitialize)LayoutControl1).BeginInit();
            LayoutControl1.SuspendLayout();
            ((System.ComponentModel.ISupportInitialize)LayoutControlGroup1).BeginInit();
            ((System.ComponentModel.ISupportInitialize)EmptySpaceItem1).BeginInit();
            ((System.ComponentModel.ISupportInitialize)LayoutControlItem3).BeginInit();
            ((System.ComponentModel.ISupportInitialize)EmptySpaceItem2).BeginInit();
            ((System.ComponentModel.ISupportInitialize)LayoutControlItem1).BeginInit();
            ((System.ComponentModel.ISupportInitialize)LayoutControlItem2).BeginInit();
            ((System.ComponentModel.ISupportInitialize)LayoutControlItem4).BeginInit();
            ((System.ComponentModel.ISupportInitialize)EmptySpaceItem3).BeginInit();
            ((System.ComponentModel.ISupportInitialize)EmptySpaceItem4).BeginInit();
            ((System.ComponentModel.ISupportInitialize)LayoutControlItem5).BeginInit();
            base.SuspendLayout();
            // 
            // gcMain
            // 
            gcMain.EmbeddedNavigator.Margin = new System.Windows.Forms.Padding(3, 4, 3, 4);
            gcMain.Location = new System.Drawing.Point(12, 76);
            gcMain.MainView = gvMain;
            gcMain.Margin = new System.Windows.Forms.Padding(3, 4, 3, 4);
            gcMain.Name = "gcMain";
            gcMain.Size = new System.Drawing.Size(838, 466);
            gcMain.TabIndex = 0;
            gcMain.ViewCollection.AddRange(new DevExpress.XtraGrid.Views.Base.BaseView[] { gvMain });
            // 
            // gvMain
            // 
            gvMain.Columns.AddRange(new DevExpress.XtraGrid.Columns.GridColumn[] { colClientGUID, colFirstName, colLastName, colBirthDate, colGender, colName, colNewClientSLK, colIsProcessed, colRemarks, colSLKEncoded });
            gvMain.GridControl = gcMain;
            gvMain.Name = "gvMain";
            gvMain.OptionsBehavior.Editable = false;
            gvMain.OptionsView.ShowGroupPanel = false;
            gvMain.SortInfo.AddRange(new DevExpress.XtraGrid.Columns.GridColumnSortInfo[] { new DevExpress.XtraGrid.Columns.GridColumnSortInfo(colName, DevExpress.Data.ColumnSortOrder.Ascending) });
            // 
            // colClientGUID
            // 
            colClientGUID.AppearanceHeader.Font = new System.Drawing.Font("Tahoma", 8.25f, System.Drawing.FontStyle.Bold);
            colClientGUID.AppearanceHeader.Options.UseFont = true;
            colClientGUID.AppearanceHeader.Options.UseTextOptions = true;
            colClientGUID.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center;
            colClientGUID.AppearanceHeader.TextOptions.HotkeyPrefix = DevExpress.Utils.HKeyPrefix.Show;
            colClientGUID.Caption = "GUID";
            colClientGUID.FieldName = "ClientGUID";
            colClientGUID.Name = "colClientGUID";
            colClientGUID.Width = 83;
            // 
            // colFirstName
            // 
            colFirstName.AppearanceHeader.Options.UseTextOptions = true;
            colFirstName.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center;
            colFirstName.Caption = "Given Name";
            colFirstName.FieldName = "FirstName";
            colFirstName.MinWidth = 170;
            colFirstName.Name = "colFirstName";
            colFirstName.Visible = true;
            colFirstName.VisibleIndex = 0;
            colFirstName.Width = 171;
            // 
            // colLastName
            // 
            colLastName.AppearanceHeader.Options.UseTextOptions = true;
            colLastName.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center;
            colLastName.Caption = "Surname";
            colLastName.FieldName = "LastName";
            colLastName.MinWidth = 170;
            colLastName.Name = "colLastName";
            colLastName.Visible = true;
            colLastName.VisibleIndex = 1;
            colLastName.Width = 170;
            // 
            // colBirthDate
            // 
            colBirthDate.AppearanceCell.Options.UseTextOptions = true;
            colBirthDate.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center;
            colBirthDate.AppearanceHeader.Options.UseTextOptions = true;
            colBirthDate.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center;
            colBirthDate.Caption = "Birthdate";
            colBirthDate.FieldName = "BirthDate";

            colBirthDate.MaxWidth = 85;
            colBirthDate.MinWidth = 85;
            colBirthDate.Name = "colBirthDate";
            colBirthDate.Visible = true;
            colBirthDate.VisibleIndex = 2;
            colBirthDate.Width = 85;
            // 
            // colGender
            // 
            colGender.AppearanceCell.Options.UseTextOptions = true;
            colGender.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center;
            colGender.AppearanceHeader.Options.UseTextOptions = true;
            colGender.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center;
            colGender.Caption = "Gender";
            colGender.FieldName = "Gender";
            colGender.MaxWidth = 60;
            colGender.MinWidth = 60;
            colGender.Name = "colGender";
            colGender.Visible = true;
            colGender.VisibleIndex = 3;
            colGender.Width = 60;
            // 
            // colName
            // 
            colName.AppearanceHeader.Font = new System.Drawing.Font("Tahoma", 8.25f, System.Drawing.FontStyle.Bold);
            colName.AppearanceHeader.Options.UseFont = true;
            colName.AppearanceHeader.Options.UseTextOptions = true;
            colName.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center;
            colName.AppearanceHeader.TextOptions.HotkeyPrefix = DevExpress.Utils.HKeyPrefix.Show;
            colName.Caption = "Name";
            colName.FieldName = "Name";
            colName.Name = "colName";
            colName.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.True;
            colName.Width = 230;
            // 
            // colNewClientSLK
            // 
            colNewClientSLK.AppearanceCell.Font = new System.Drawing.Font("Courier New", 9f, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, 0);
            colNewClientSLK.AppearanceCell.Options.UseFont = true;
            colNewClientSLK.AppearanceCell.Options.UseTextOptions = true;
            colNewClientSLK.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center;
            colNewClientSLK.AppearanceHeader.Font = new System.Drawing.Font("Tahoma", 7.8f, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, 0);
            colNewClientSLK.AppearanceHeader.Options.UseFont = true;
            colNewClientSLK.AppearanceHeader.Options.UseTextOptions = true;
            colNewClientSLK.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center;
            colNewClientSLK.Caption = "New SLK";
            colNewClientSLK.FieldName = "NewClientSLK";
            colNewClientSLK.MinWidth = 200;
            colNewClientSLK.Name = "colNewClientSLK";
            colNewClientSLK.Visible = true;
            colNewClientSLK.VisibleIndex = 4;
            colNewClientSLK.Width = 200;
            // 
            // colIsProcessed
            // 
            colIsProcessed.AppearanceCell.Options.UseTextOptions = true;
            colIsProcessed.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center;
            colIsProcessed.AppearanceHeader.Font = new System.Drawing.Font("Tahoma", 8.25f, System.Drawing.FontStyle.Bold);
            colIsProcessed.AppearanceHeader.Options.UseFont = true;
            colIsProcessed.AppearanceHeader.Options.UseTextOptions = true;
            colIsProcessed.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center;
            colIsProcessed.AppearanceHeader.TextOptions.HotkeyPrefix = DevExpress.Utils.HKeyPrefix.Show;
            colIsProcessed.Caption = "Processed";
            colIsProcessed.FieldName = "IsProcessed";
            colIsProcessed.MaxWidth = 80;
            colIsProcessed.MinWidth = 80;
            colIsProcessed.Name = "colIsProcessed";
            colIsProcessed.Width = 80;
            // 
            // colRemarks
            // 
            colRemarks.AppearanceHeader.Options.UseTextOptions = true;
            colRemarks.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center;
            colRemarks.Caption = "Remarks";
            colRemarks.FieldName = "Remarks";
            colRemarks.MinWidth = 200;
            colRemarks.Name = "colRemarks";
            colRemarks.Visible = true;
            colRemarks.VisibleIndex = 5;
            colRemarks.Width = 200;
            // 
            // colSLKEncoded
            // 
            colSLKEncoded.AppearanceCell.Options.UseTextOptions = true;
            colSLKEncoded.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center;
            colSLKEncoded.AppearanceHeader.Options.UseTextOptions = true;
            colSLKEncoded.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center;
            colSLKEncoded.Caption = "Encoded Value";
            colSLKEncoded.FieldName = "EncodedSLK";
            colSLKEncoded.MinWidth = 200;
            colSLKEncoded.Name = "colSLKEncoded";
            colSLKEncoded.Width = 200;
            // 
            // sbApprove
            // 
            sbApprove.DialogResult = System.Windows.Forms.DialogResult.OK;
            sbApprove.Image = My.Resources.Resources.next_24;
            sbApprove.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleRight;
            sbApprove.Location = new System.Drawing.Point(487, 556);
            sbApprove.Margin = new System.Windows.Forms.Padding(3, 4, 3, 4);
            sbApprove.Name = "sbApprove";
            sbApprove.Size = new System.Drawing.Size(204, 30);
            sbApprove.StyleController = LayoutControl1;
            sbApprove.TabIndex = 1;
            sbApprove.Text = "Approve";

            // 
            // LayoutControl1
            // 
            LayoutControl1.AllowCustomization = false;
            LayoutControl1.Controls.Add(sbPrint);
            LayoutControl1.Controls.Add(notePanel);
            LayoutControl1.Controls.Add(gcMain);
            LayoutControl1.Controls.Add(sbApprove);
            LayoutControl1.Controls.Add(sbCancel);
            LayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill;
            LayoutControl1.Location = new System.Drawing.Point(0, 0);
            LayoutControl1.Margin = new System.Windows.Forms.Padding(3, 4, 3, 4);
            LayoutControl1.Name = "LayoutControl1";
            LayoutControl1.Root = LayoutControlGroup1;
            LayoutControl1.Size = new System.Drawing.Size(862, 598);
            LayoutControl1.TabIndex = 1;
            LayoutControl1.Text = "LayoutControl1";
            // 
            // notePanel
            // 
            notePanel.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Default;
            notePanel.Location = new System.Drawing.Point(12, 12);
            notePanel.Margin = new System.Windows.Forms.Padding(3, 4, 3, 4);
            notePanel.MaxRows = 10;
            notePanel.Name = "notePanel";
            notePanel.Size = new System.Drawing.Size(838, 50);
            notePanel.TabIndex = 18;
            notePanel.TabStop = false;
            // 
            // sbCancel
            // 
            sbCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel;
            sbCancel.Location = new System.Drawing.Point(705, 556);
            sbCancel.Margin = new System.Windows.Forms.Padding(3, 4, 3, 4);
            sbCancel.Name = "sbCancel";
            sbCancel.Size = new System.Drawing.Size(145, 30);
            sbCancel.StyleController = LayoutControl1;
            sbCancel.TabIndex = 5;
            sbCancel.Text = "Cancel";
            // 
            // LayoutControlGroup1
            // 
            LayoutControlGroup1.CustomizationFormText = "LayoutControlGroup1";
            LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.True;
            LayoutControlGroup1.GroupBordersVisible = false;
            LayoutControlGroup1.Items.AddRange(new DevExpress.XtraLayout.BaseLayoutItem[] { EmptySpaceItem1, LayoutControlItem3, EmptySpaceItem2, LayoutControlItem1, LayoutControlItem2, LayoutControlItem4, EmptySpaceItem3, EmptySpaceItem4, LayoutControlItem5 });
            LayoutControlGroup1.Location = new System.Drawing.Point(0, 0);
            LayoutControlGroup1.Name = "LayoutControlGroup1";
            LayoutControlGroup1.Size = new System.Drawing.Size(862, 598);
            LayoutControlGroup1.Text = "LayoutControlGroup1";
            LayoutControlGroup1.TextVisible = false;
            // 
            // EmptySpaceItem1
            // 
            EmptySpaceItem1.AllowHotTrack = false;
            EmptySpaceItem1.CustomizationFormText = "EmptySpaceItem1";
            EmptySpaceItem1.Location = new System.Drawing.Point(141, 544);
            EmptySpaceItem1.MaxSize = new System.Drawing.Size(0, 34);
            EmptySpaceItem1.MinSize = new System.Drawing.Size(10, 34);
            EmptySpaceItem1.Name = "EmptySpaceItem1";
            EmptySpaceItem1.Size = new System.Drawing.Size(334, 34);
            EmptySpaceItem1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom;
            EmptySpaceItem1.Text = "EmptySpaceItem1";
            EmptySpaceItem1.TextSize = new System.Drawing.Size(0, 0);
            // 
            // LayoutControlItem3
            // 
            LayoutControlItem3.Control = sbCancel;
            LayoutControlItem3.CustomizationFormText = "LayoutControlItem3";
            LayoutControlItem3.Location = new System.Drawing.Point(693, 544);
            LayoutControlItem3.MinSize = new System.Drawing.Size(47, 26);
            LayoutControlItem3.Name = "LayoutControlItem3";
            LayoutControlItem3.Size = new System.Drawing.Size(149, 34);
            LayoutControlItem3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom;
            LayoutControlItem3.Text = "LayoutControlItem3";
            LayoutControlItem3.TextSize = new System.Drawing.Size(0, 0);
            LayoutControlItem3.TextToControlDistance = 0;
            LayoutControlItem3.TextVisible = false;
            // 
            // EmptySpaceItem2
            // 
            EmptySpaceItem2.AllowHotTrack = false;
            EmptySpaceItem2.CustomizationFormText = "EmptySpaceItem2";
            EmptySpaceItem2.Location = new System.Drawing.Point(683, 544);
            EmptySpaceItem2.MaxSize = new System.Drawing.Size(10, 0);
            EmptySpaceItem2.MinSize = new System.Drawing.Size(10, 10);
            EmptySpaceItem2.Name = "EmptySpaceItem2";
            EmptySpaceItem2.Size = new System.Drawing.Size(10, 34);
            EmptySpaceItem2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom;
            EmptySpaceItem2.Text = "EmptySpaceItem2";
            EmptySpaceItem2.TextSize = new System.Drawing.Size(0, 0);
            // 
            // LayoutControlItem1
            // 
            LayoutControlItem1.Control = gcMain;
            LayoutControlItem1.CustomizationFormText = "LayoutControlItem1";
            LayoutControlItem1.Location = new System.Drawing.Point(0, 64);
            LayoutControlItem1.Name = "LayoutControlItem1";
            LayoutControlItem1.Size = new System.Drawing.Size(842, 470);
            LayoutControlItem1.Text = "LayoutControlItem1";
            LayoutControlItem1.TextSize = new System.Drawing.Size(0, 0);
            LayoutControlItem1.TextToControlDistance = 0;
            LayoutControlItem1.TextVisible = false;
            // 
            // LayoutControlItem2
            // 
            LayoutControlItem2.Control = sbApprove;
            LayoutControlItem2.CustomizationFormText = "LayoutControlItem2";
            LayoutControlItem2.Location = new System.Drawing.Point(475, 544);
            LayoutControlItem2.Name = "LayoutControlItem2";
            LayoutControlItem2.Size = new System.Drawing.Size(208, 34);
            LayoutControlItem2.Text = "LayoutControlItem2";
            LayoutControlItem2.TextSize = new System.Drawing.Size(0, 0);
            LayoutControlItem2.TextToControlDistance = 0;
            LayoutControlItem2.TextVisible = false;
            // 
            // LayoutControlItem4
            // 
            LayoutControlItem4.Control = notePanel;
            LayoutControlItem4.CustomizationFormText = "LayoutControlItem4";
            LayoutControlItem4.Location = new System.Drawing.Point(0, 0);
            LayoutControlItem4.Name = "LayoutControlItem4";
            LayoutControlItem4.Size = new System.Drawing.Size(842, 54);
            LayoutControlItem4.Text = "LayoutControlItem4";
            LayoutControlItem4.TextSize = new System.Drawing.Size(0, 0);
            LayoutControlItem4.TextToControlDistance = 0;
            LayoutControlItem4.TextVisible = false;
            // 
            // EmptySpaceItem3
            // 
            EmptySpaceItem3.AllowHotTrack = false;
            EmptySpaceItem3.CustomizationFormText = "EmptySpaceItem3";
            EmptySpaceItem3.Location = new System.Drawing.Point(0, 54);
            EmptySpaceItem3.MaxSize = new System.Drawing.Size(0, 10);
            EmptySpaceItem3.MinSize = new System.Drawing.Size(10, 10);
            EmptySpaceItem3.Name = "EmptySpaceItem3";
            EmptySpaceItem3.Size = new System.Drawing.Size(842, 10);
            EmptySpaceItem3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom;
            EmptySpaceItem3.Text = "EmptySpaceItem3";
            EmptySpaceItem3.TextSize = new System.Drawing.Size(0, 0);
            // 
            // EmptySpaceItem4
            // 
            EmptySpaceItem4.AllowHotTrack = false;
            EmptySpaceItem4.CustomizationFormText = "EmptySpaceItem4";
            EmptySpaceItem4.Location = new System.Drawing.Point(0, 534);
            EmptySpaceItem4.MaxSize = new System.Drawing.Size(0, 10);
            EmptySpaceItem4.MinSize = new System.Drawing.Size(10, 10);
            EmptySpaceItem4.Name = "EmptySpaceItem4";
            EmptySpaceItem4.Size = new System.Drawing.Size(842, 10);
            EmptySpaceItem4.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom;
            EmptySpaceItem4.Text = "EmptySpaceItem4";
            EmptySpaceItem4.TextSize = new System.Drawing.Size(0, 0);
            // 
            // sbPrint
            // 
            sbPrint.DialogResult = System.Windows.Forms.DialogResult.Cancel;
            sbPrint.Image = My.Resources.Resources.printer_24;
            sbPrint.Location = new System.Drawing.Point(12, 556);
            sbPrint.Margin = new System.Windows.Forms.Padding(3, 4, 3, 4);
            sbPrint.Name = "sbPrint";
            sbPrint.Size = new System.Drawing.Size(137, 30);
            sbPrint.StyleController = LayoutControl1;
            sbPrint.TabIndex = 19;
            sbPrint.Text = "Print List ...";
            // 
            // LayoutControlItem5
            // 
            LayoutControlItem5.Control = sbPrint;
            LayoutControlItem5.CustomizationFormText = "LayoutControlItem5";
            LayoutControlItem5.Location = new System.Drawing.Point(0, 544);
            LayoutControlItem5.MinSize = new System.Drawing.Size(53, 27);
            LayoutControlItem5.Name = "LayoutControlItem5";
            LayoutControlItem5.Size = new System.Drawing.Size(141, 34);
            LayoutControlItem5.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom;
            LayoutControlItem5.Text = "LayoutControlItem5";
            LayoutControlItem5.TextSize = new System.Drawing.Size(0, 0);
            LayoutControlItem5.TextToControlDistance = 0;
            LayoutControlItem5.TextVisible = false;
            // 
            // AllocateClientSLKForm
            // 
            AutoScaleDimensions = new System.Drawing.SizeF(7f, 16f);
            AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font;
            ClientSize = new System.Drawing.Size(862, 598);
            Controls.Add(LayoutControl1);
            Margin = new System.Windows.Forms.Padding(3, 4, 3, 4);
            Name = "AllocateClientSLKForm";
            StartPosition = System.Windows.Forms.FormStartPosition.CenterParent;
            Text = "SLK Generation Preview";
            ((System.ComponentModel.ISupportInitialize)gcMain).EndInit();
            ((System.ComponentModel.ISupportInitialize)gvMain).EndInit();
            ((System.ComponentModel.ISupportInitialize)LayoutControl1).EndInit();
            LayoutControl1.ResumeLayout(false);
            ((System.ComponentModel.ISupportInitialize)LayoutControlGroup1).EndInit();
            ((System.ComponentModel.ISupportInitialize)EmptySpaceItem1).EndInit();
            ((System.ComponentModel.ISupportInitialize)LayoutControlItem3).EndInit();
            ((System.ComponentModel.ISupportInitialize)EmptySpaceItem2).EndInit();
            ((System.ComponentModel.ISupportInitialize)LayoutControlItem1).EndInit();
            ((System.ComponentModel.ISupportInitialize)LayoutControlItem2).EndInit();
            ((System.ComponentModel.ISupportInitialize)LayoutControlItem4).EndInit();
            ((System.ComponentModel.ISupportInitialize)EmptySpaceItem3).EndInit();
            ((System.ComponentModel.ISupportInitialize)EmptySpaceItem4).EndInit();
            ((System.ComponentModel.ISupportInitialize)LayoutControlItem5).EndInit();
            base.ResumeLayout(false);
        }

        internal virtual DevExpress.XtraGrid.GridControl gcMain
        {
            get
            {
                return _gcMain;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _gcMain = value;
            }
        }

        private DevExpress.XtraGrid.GridControl _gcMain;

        internal virtual DevExpress.XtraGrid.Views.Grid.GridView gvMain
        {
            get
            {
                return _gvMain;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                var _with1 = _gvMain;
                if (_with1 is not null)
                    _with1.RowStyle -= gvMain_RowStyle;
                _gvMain = value;
                _with1 = _gvMain;
                if (_with1 is not null)
                    _with1.RowStyle += gvMain_RowStyle;
            }
        }

        private DevExpress.XtraGrid.Views.Grid.GridView _gvMain;

        internal virtual DevExpress.XtraEditors.SimpleButton sbApprove
        {
            get
            {
                return _sbApprove;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                var _with2 = _sbApprove;
                if (_with2 is not null)
                    _with2.Click -= sbApprove_Click;
                _sbApprove = value;
                _with2 = _sbApprove;
                if (_with2 is not null)
                    _with2.Click += sbApprove_Click;
            }
        }

        private DevExpress.XtraEditors.SimpleButton _sbApprove;
        internal virtual DevExpress.XtraGrid.Columns.GridColumn colClientGUID
        {
            get
            {
                return _colClientGUID;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _colClientGUID = value;
            }
        }

        private DevExpress.XtraGrid.Columns.GridColumn _colClientGUID;
        internal virtual DevExpress.XtraGrid.Columns.GridColumn colName
        {
            get
            {
                return _colName;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _colName = value;
            }
        }

        private DevExpress.XtraGrid.Columns.GridColumn _colName;
        internal virtual DevExpress.XtraGrid.Columns.GridColumn colNewClientSLK
        {
            get
            {
                return _colNewClientSLK;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _colNewClientSLK = value;
            }
        }

        private DevExpress.XtraGrid.Columns.GridColumn _colNewClientSLK;
        internal virtual DevExpress.XtraGrid.Columns.GridColumn colIsProcessed
        {
            get
            {
                return _colIsProcessed;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _colIsProcessed = value;
            }
        }

        private DevExpress.XtraGrid.Columns.GridColumn _colIsProcessed;
        internal virtual DevExpress.XtraLayout.LayoutControl LayoutControl1
        {
            get
            {
                return _LayoutControl1;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _LayoutControl1 = value;
            }
        }

        private DevExpress.XtraLayout.LayoutControl _LayoutControl1;
        internal virtual DevExpress.XtraEditors.SimpleButton sbCancel
        {
            get
            {
                return _sbCancel;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _sbCancel = value;
            }
        }

        private DevExpress.XtraEditors.SimpleButton _sbCancel;
        internal virtual DevExpress.XtraLayout.LayoutControlGroup LayoutControlGroup1
        {
            get
            {
                return _LayoutControlGroup1;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _LayoutControlGroup1 = value;
            }
        }

        private DevExpress.XtraLayout.LayoutControlGroup _LayoutControlGroup1;
        internal virtual DevExpress.XtraLayout.EmptySpaceItem EmptySpaceItem1
        {
            get
            {
                return _EmptySpaceItem1;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _EmptySpaceItem1 = value;
            }
        }

        private DevExpress.XtraLayout.EmptySpaceItem _EmptySpaceItem1;
        internal virtual DevExpress.XtraLayout.LayoutControlItem LayoutControlItem3
        {
            get
            {
                return _LayoutControlItem3;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _LayoutControlItem3 = value;
            }
        }

        private DevExpress.XtraLayout.LayoutControlItem _LayoutControlItem3;
        internal virtual DevExpress.XtraLayout.EmptySpaceItem EmptySpaceItem2
        {
            get
            {
                return _EmptySpaceItem2;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _EmptySpaceItem2 = value;
            }
        }

        private DevExpress.XtraLayout.EmptySpaceItem _EmptySpaceItem2;
        internal virtual DevExpress.XtraLayout.LayoutControlItem LayoutControlItem1
        {
            get
            {
                return _LayoutControlItem1;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _LayoutControlItem1 = value;
            }
        }

        private DevExpress.XtraLayout.LayoutControlItem _LayoutControlItem1;
        internal virtual DevExpress.XtraLayout.LayoutControlItem LayoutControlItem2
        {
            get
            {
                return _LayoutControlItem2;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _LayoutControlItem2 = value;
            }
        }

        private DevExpress.XtraLayout.LayoutControlItem _LayoutControlItem2;
        internal virtual DevExpress.Utils.Frames.NotePanel8_1 notePanel
        {
            get
            {
                return _notePanel;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _notePanel = value;
            }
        }

        private DevExpress.Utils.Frames.NotePanel8_1 _notePanel;
        internal virtual DevExpress.XtraLayout.LayoutControlItem LayoutControlItem4
        {
            get
            {
                return _LayoutControlItem4;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _LayoutControlItem4 = value;
            }
        }

        private DevExpress.XtraLayout.LayoutControlItem _LayoutControlItem4;
        internal virtual DevExpress.XtraLayout.EmptySpaceItem EmptySpaceItem3
        {
            get
            {
                return _EmptySpaceItem3;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _EmptySpaceItem3 = value;
            }
        }

        private DevExpress.XtraLayout.EmptySpaceItem _EmptySpaceItem3;
        internal virtual DevExpress.XtraLayout.EmptySpaceItem EmptySpaceItem4
        {
            get
            {
                return _EmptySpaceItem4;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _EmptySpaceItem4 = value;
            }
        }

        private DevExpress.XtraLayout.EmptySpaceItem _EmptySpaceItem4;
        internal virtual DevExpress.XtraGrid.Columns.GridColumn colFirstName
        {
            get
            {
                return _colFirstName;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _colFirstName = value;
            }
        }

        private DevExpress.XtraGrid.Columns.GridColumn _colFirstName;
        internal virtual DevExpress.XtraGrid.Columns.GridColumn colLastName
        {
            get
            {
                return _colLastName;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _colLastName = value;
            }
        }

        private DevExpress.XtraGrid.Columns.GridColumn _colLastName;
        internal virtual DevExpress.XtraGrid.Columns.GridColumn colBirthDate
        {
            get
            {
                return _colBirthDate;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _colBirthDate = value;
            }
        }

        private DevExpress.XtraGrid.Columns.GridColumn _colBirthDate;
        internal virtual DevExpress.XtraGrid.Columns.GridColumn colGender
        {
            get
            {
                return _colGender;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _colGender = value;
            }
        }

        private DevExpress.XtraGrid.Columns.GridColumn _colGender;
        internal virtual DevExpress.XtraGrid.Columns.GridColumn colRemarks
        {
            get
            {
                return _colRemarks;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _colRemarks = value;
            }
        }

        private DevExpress.XtraGrid.Columns.GridColumn _colRemarks;
        internal virtual DevExpress.XtraGrid.Columns.GridColumn colSLKEncoded
        {
            get
            {
                return _colSLKEncoded;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _colSLKEncoded = value;
            }
        }

        private DevExpress.XtraGrid.Columns.GridColumn _colSLKEncoded;
        internal virtual DevExpress.XtraEditors.SimpleButton sbPrint
        {
            get
            {
                return _sbPrint;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                var _with3 = _sbPrint;
                if (_with3 is not null)
                    _with3.Click -= sbPrint_Click;
                _sbPrint = value;
                _with3 = _sbPrint;
                if (_with3 is not null)
                    _with3.Click += sbPrint_Click;
            }
        }

        private DevExpress.XtraEditors.SimpleButton _sbPrint;
        internal virtual DevExpress.XtraLayout.LayoutControlItem LayoutControlItem5
        {
            get
            {
                return _LayoutControlItem5;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _LayoutControlItem5 = value;
            }
        }

        private DevExpress.XtraLayout.LayoutControlItem _LayoutControlItem5;
    }
}
