using System;
using System.Runtime.CompilerServices;
using System.Windows.Forms;
using Microsoft.VisualBasic.CompilerServices;

namespace vellaLix.UI
{
    [global::Microsoft.VisualBasic.CompilerServices.DesignerGenerated()]
    public partial class Options_DatabaseBackup : DevExpress.XtraEditors.XtraUserControl
    {
        [global::System.Diagnostics.DebuggerNonUserCode()]
        protected override void Dispose(bool disposing)
        {
            if (disposing && components != null)
                components.Dispose();
            base.Dispose(disposing);
        }
        /// <remarks>Required by the Windows Form Designer</remarks>
        private global::System.ComponentModel.IContainer components;

        [global::System.Diagnostics.DebuggerStepThrough()]
        private void InitializeComponent()
        {
            this.components = new global::System.ComponentModel.Container();
            this.LayoutControl1 = new DevExpress.XtraLayout.LayoutControl();
            this.tlBackupFiles = new DevExpress.XtraTreeList.TreeList();
            this.colID = new DevExpress.XtraTreeList.Columns.TreeListColumn();
            this.colParentID = new DevExpress.XtraTreeList.Columns.TreeListColumn();
            this.colImageIndex = new DevExpress.XtraTreeList.Columns.TreeListColumn();
            this.colBackupFile = new DevExpress.XtraTreeList.Columns.TreeListColumn();
            this.colBackupFilePath = new DevExpress.XtraTreeList.Columns.TreeListColumn();
            this.colFileDate1 = new DevExpress.XtraTreeList.Columns.TreeListColumn();
            this.ddFileDateTime = new DevExpress.XtraEditors.Repository.RepositoryItemTextEdit();
            this.btnRestore = new DevExpress.XtraEditors.SimpleButton();
            this.chkDoNotPromptOnShutdown = new DevExpress.XtraEditors.CheckEdit();
            this.btnDBBackup = new DevExpress.XtraEditors.SimpleButton();
            this.btnDBBackupLocationSelect = new DevExpress.XtraEditors.SimpleButton();
            this.DBBackupLocationTextEdit = new DevExpress.XtraEditors.TextEdit();
            this.LayoutControlGroup1 = new DevExpress.XtraLayout.LayoutControlGroup();
            this.LayoutControlItem1 = new DevExpress.XtraLayout.LayoutControlItem();
            this.LayoutControlItem2 = new DevExpress.XtraLayout.LayoutControlItem();
            this.LayoutControlItem4 = new DevExpress.XtraLayout.LayoutControlItem();
            this.LayoutControlItem3 = new DevExpress.XtraLayout.LayoutControlItem();
            this.LayoutControlGroup2 = new DevExpress.XtraLayout.LayoutControlGroup();
            this.LayoutControlItem6 = new DevExpress.XtraLayout.LayoutControlItem();
            this.LayoutControlItem5 = new DevExpress.XtraLayout.LayoutControlItem();
            this.mnuBackup = new global::System.Windows.Forms.ContextMenuStrip(this.components);
            this.btnDelete = new global::System.Windows.Forms.ToolStripMenuItem();
            this.dsBackupFiles = new global::System.Data.DataSet();
            this.tblBackupFiles = new global::System.Data.DataTable();
            this.DataColumn1 = new global::System.Data.DataColumn();
            this.DataColumn2 = new global::System.Data.DataColumn();
            this.DataColumn3 = new global::System.Data.DataColumn();
            this.DataColumn4 = new global::System.Data.DataColumn();
            this.DataColumn5 = new global::System.Data.DataColumn();
            this.DataColumn6 = new global::System.Data.DataColumn();
            ((global::System.ComponentModel.ISupportInitialize)this.LayoutControl1).BeginInit();
            this.LayoutControl1.SuspendLayout();
            ((global::System.ComponentModel.ISupportInitialize)this.tlBackupFiles).BeginInit();
            ((global::System.ComponentModel.ISupportInitialize)this.ddFileDateTime).BeginInit();
            ((global::System.ComponentModel.ISupportInitialize)this.chkDoNotPromptOnShutdown.Properties).BeginInit();
            ((global::System.ComponentModel.ISupportInitialize)this.DBBackupLocationTextEdit.Properties).BeginInit();
            ((global::System.ComponentModel.ISupportInitialize)this.LayoutControlGroup1).BeginInit();
            ((global::System.ComponentModel.ISupportInitialize)this.LayoutControlItem1).BeginInit();
            ((global::System.ComponentModel.ISupportInitialize)this.LayoutControlItem2).BeginInit();
            ((global::System.ComponentModel.ISupportInitialize)this.LayoutControlItem4).BeginInit();
            ((global::System.ComponentModel.ISupportInitialize)this.LayoutControlItem3).BeginInit();
            ((global::System.ComponentModel.ISupportInitialize)this.LayoutControlGroup2).BeginInit();
            ((global::System.ComponentModel.ISupportInitialize)this.LayoutControlItem6).BeginInit();
            ((global::System.ComponentModel.ISupportInitialize)this.LayoutControlItem5).BeginInit();
            this.mnuBackup.SuspendLayout();
            ((global::System.ComponentModel.ISupportInitialize)this.dsBackupFiles).BeginInit();
            ((global::System.ComponentModel.ISupportInitialize)this.tblBackupFiles).BeginInit();
            this.SuspendLayout();
            // 
            // LayoutControl1
            // 
            this.LayoutControl1.Controls.Add(this.tlBackupFiles);
            this.LayoutControl1.Controls.Add(this.btnRestore);
            this.LayoutControl1.Controls.Add(this.chkDoNotPromptOnShutdown);
            this.LayoutControl1.Controls.Add(this.btnDBBackup);
            this.LayoutControl1.Controls.Add(this.btnDBBackupLocationSelect);
            this.LayoutControl1.Controls.Add(this.DBBackupLocationTextEdit);
            this.LayoutControl1.Dock = global::System.Windows.Forms.DockStyle.Fill;
            this.LayoutControl1.Location = new global::System.Drawing.Point(0, 0);
            this.LayoutControl1.Name = "LayoutControl1";
            this.LayoutControl1.Root = this.LayoutControlGroup1;
            this.LayoutControl1.Size = new global::System.Drawing.Size(660, 700);
            this.LayoutControl1.TabIndex = 0;
            this.LayoutControl1.Text = "LayoutControl1";
            // 
            // tlBackupFiles
            // 
            this.tlBackupFiles.Columns.AddRange(new DevExpress.XtraTreeList.Columns.TreeListColumn[] { this.colID, this.colParentID, this.colImageIndex, this.colBackupFile, this.colBackupFilePath, this.colFileDate1 });
            this.tlBackupFiles.Cursor = global::System.Windows.Forms.Cursors.Default;
            this.tlBackupFiles.DataMember = "tblBackupFiles";
            this.tlBackupFiles.Location = new global::System.Drawing.Point(24, 132);
            this.tlBackupFiles.Name = "tlBackupFiles";
            this.tlBackupFiles.RepositoryItems.AddRange(new DevExpress.XtraEditors.Repository.RepositoryItem[] { this.ddFileDateTime });
            this.tlBackupFiles.Size = new global::System.Drawing.Size(612, 518);
            this.tlBackupFiles.TabIndex = 14;
            // 
            // colID
            // 
            this.colID.Caption = "ID";
            this.colID.FieldName = "ID";
            this.colID.Name = "colID";
            this.colID.Width = 50;
            // 
            // colParentID
            // 
            this.colParentID.Caption = "ParentID";
            this.colParentID.FieldName = "ParentID";
            this.colParentID.Name = "colParentID";
            // 
            // colImageIndex
            // 
            this.colImageIndex.Caption = "ImageIndex";
            this.colImageIndex.FieldName = "ImageIndex";
            this.colImageIndex.Name = "colImageIndex";
            // 
            // colBackupFile
            // 
            this.colBackupFile.Caption = "Backup File";
            this.colBackupFile.FieldName = "BackupFile";
            this.colBackupFile.MinWidth = 34;
            this.colBackupFile.Name = "colBackupFile";
            this.colBackupFile.Visible = true;
            this.colBackupFile.VisibleIndex = 0;
            this.colBackupFile.Width = 80;
            // 
            // colBackupFilePath
            // 
            this.colBackupFilePath.Caption = "BackupFilePath";
            this.colBackupFilePath.FieldName = "BackupFilePath";
            this.colBackupFilePath.Name = "colBackupFilePath";
            this.colBackupFilePath.Width = 80;
            // 
            // colFileDate1
            // 
            this.colFileDate1.Caption = "Date";
            this.colFileDate1.ColumnEdit = this.ddFileDateTime;
            this.colFileDate1.FieldName = "FileDate";
            this.colFileDate1.Name = "colFileDate1";
            this.colFileDate1.Visible = true;
            this.colFileDate1.VisibleIndex = 1;
            // 
            // ddFileDateTime
            // 
            this.ddFileDateTime.AutoHeight = false;
            this.ddFileDateTime.Name = "ddFileDateTime";
            // 
            // btnRestore
            // 
            this.btnRestore.Enabled = false;
            this.btnRestore.Location = new global::System.Drawing.Point(24, 654);
            this.btnRestore.Name = "btnRestore";
            this.btnRestore.Size = new global::System.Drawing.Size(612, 22);
            this.btnRestore.StyleController = this.LayoutControl1;
            this.btnRestore.TabIndex = 13;
            this.btnRestore.Text = "Restore Selected File";
            // 
            // chkDoNotPromptOnShutdown
            // 
            this.chkDoNotPromptOnShutdown.Location = new global::System.Drawing.Point(12, 52);
            this.chkDoNotPromptOnShutdown.Name = "chkDoNotPromptOnShutdown";
            this.chkDoNotPromptOnShutdown.Properties.Caption = "Do not prompt to backup on shutdown";
            this.chkDoNotPromptOnShutdown.Size = new global::System.Drawing.Size(636, 19);
            this.chkDoNotPromptOnShutdown.StyleController = this.LayoutControl1;
            this.chkDoNotPromptOnShutdown.TabIndex = 12;
            // 
            // btnDBBackup
            // 
            this.btnDBBackup.Image = (global::System.Drawing.Image)vellaLix.UI.My.Resources.Resources.Backup32;
            this.btnDBBackup.Location = new global::System.Drawing.Point(12, 12);
            this.btnDBBackup.Name = "btnDBBackup";
            this.btnDBBackup.Size = new global::System.Drawing.Size(636, 36);
            this.btnDBBackup.StyleController = this.LayoutControl1;
            this.btnDBBackup.TabIndex = 9;
            this.btnDBBackup.Text = "Backup";
            // 
            // btnDBBackupLocationSelect
            // 
            this.btnDBBackupLocationSelect.Location = new global::System.Drawing.Point(618, 75);
            this.btnDBBackupLocationSelect.Name = "btnDBBackupLocationSelect";
            this.btnDBBackupLocationSelect.Size = new global::System.Drawing.Size(30, 22);
            this.btnDBBackupLocationSelect.StyleController = this.LayoutControl1;
            this.btnDBBackupLocationSelect.TabIndex = 11;
            this.btnDBBackupLocationSelect.Text = "...";
            // 
            // DBBackupLocationTextEdit
            // 
            this.DBBackupLocationTextEdit.Enabled = false;
            this.DBBackupLocationTextEdit.Location = new global::System.Drawing.Point(129, 75);
            this.DBBackupLocationTextEdit.Name = "DBBackupLocationTextEdit";
            this.DBBackupLocationTextEdit.Size = new global::System.Drawing.Size(485, 20);
            this.DBBackupLocationTextEdit.StyleController = this.LayoutControl1;
            this.DBBackupLocationTextEdit.TabIndex = 10;
            // 
            // LayoutControlGroup1
            // 
            this.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.True;
            this.LayoutControlGroup1.GroupBordersVisible = false;
            this.LayoutControlGroup1.Items.AddRange(new DevExpress.XtraLayout.BaseLayoutItem[] { this.LayoutControlItem1, this.LayoutControlItem2, this.LayoutControlItem4, this.LayoutControlItem3, this.LayoutControlGroup2 });
            this.LayoutControlGroup1.Location = new global::System.Drawing.Point(0, 0);
            this.LayoutControlGroup1.Name = "LayoutControlGroup1";
            this.LayoutControlGroup1.Size = new global::System.Drawing.Size(660, 700);
            this.LayoutControlGroup1.TextVisible = false;
            // 
            // LayoutControlItem1
            // 
            this.LayoutControlItem1.Control = this.chkDoNotPromptOnShutdown;
            this.LayoutControlItem1.Location = new global::System.Drawing.Point(0, 40);
            this.LayoutControlItem1.Name = "LayoutControlItem1";
            this.LayoutControlItem1.Size = new global::System.Drawing.Size(640, 23);
            this.LayoutControlItem1.TextSize = new global::System.Drawing.Size(0, 0);
            this.LayoutControlItem1.TextVisible = false;
            // 
            // LayoutControlItem2
            // 
            this.LayoutControlItem2.Control = this.btnDBBackup;
            this.LayoutControlItem2.Location = new global::System.Drawing.Point(0, 0);
            this.LayoutControlItem2.Name = "LayoutControlItem2";
            this.LayoutControlItem2.Size = new global::System.Drawing.Size(640, 40);
            this.LayoutControlItem2.TextSize = new global::System.Drawing.Size(0, 0);
            this.LayoutControlItem2.TextVisible = false;
            // 
            // LayoutControlItem4
            // 
            this.LayoutControlItem4.Control = this.DBBackupLocationTextEdit;
            this.LayoutControlItem4.Location = new global::System.Drawing.Point(0, 63);
            this.LayoutControlItem4.Name = "LayoutControlItem4";
            this.LayoutControlItem4.Size = new global::System.Drawing.Size(606, 26);
            this.LayoutControlItem4.Text = "Backup to this Location:";
            this.LayoutControlItem4.TextSize = new global::System.Drawing.Size(114, 13);
            // 
            // LayoutControlItem3
            // 
            this.LayoutControlItem3.Control = this.btnDBBackupLocationSelect;
            this.LayoutControlItem3.Location = new global::System.Drawing.Point(606, 63);
            this.LayoutControlItem3.Name = "LayoutControlItem3";
            this.LayoutControlItem3.Size = new global::System.Drawing.Size(34, 26);
            this.LayoutControlItem3.TextSize = new global::System.Drawing.Size(0, 0);
            this.LayoutControlItem3.TextVisible = false;
            // 
            // LayoutControlGroup2
            // 
            this.LayoutControlGroup2.Items.AddRange(new DevExpress.XtraLayout.BaseLayoutItem[] { this.LayoutControlItem6, this.LayoutControlItem5 });
            this.LayoutControlGroup2.Location = new global::System.Drawing.Point(0, 89);
            this.LayoutControlGroup2.Name = "LayoutControlGroup2";
            this.LayoutControlGroup2.Size = new global::System.Drawing.Size(640, 591);
            this.LayoutControlGroup2.Text = "Restore";
            // 
            // LayoutControlItem6
            // 
            this.LayoutControlItem6.Control = this.btnRestore;
            this.LayoutControlItem6.Location = new global::System.Drawing.Point(0, 522);
            this.LayoutControlItem6.Name = "LayoutControlItem6";
            this.LayoutControlItem6.Size = new global::System.Drawing.Size(616, 26);
            this.LayoutControlItem6.TextSize = new global::System.Drawing.Size(0, 0);
            this.LayoutControlItem6.TextVisible = false;
            // 
            // LayoutControlItem5
            // 
            this.LayoutControlItem5.Control = this.tlBackupFiles;
            this.LayoutControlItem5.Location = new global::System.Drawing.Point(0, 0);
            this.LayoutControlItem5.Name = "LayoutControlItem5";
            this.LayoutControlItem5.Size = new global::System.Drawing.Size(616, 522);
            this.LayoutControlItem5.TextSize = new global::System.Drawing.Size(0, 0);
            this.LayoutControlItem5.TextVisible = false;
            // 
            // mnuBackup
            // 
            this.mnuBackup.ImageScalingSize = new global::System.Drawing.Size(20, 20);
            this.mnuBackup.Items.AddRange(new global::System.Windows.Forms.ToolStripItem[] { this.btnDelete });
            this.mnuBackup.Name = "mnuBackup";
            this.mnuBackup.Size = new global::System.Drawing.Size(157, 52);
            // 
            // btnDelete
            // 
            this.btnDelete.Image = (global::System.Drawing.Image)vellaLix.UI.My.Resources.Resources.Delete16;
            this.btnDelete.Name = "btnDelete";
            this.btnDelete.Size = new global::System.Drawing.Size(156, 26);
            this.btnDelete.Text = "Delete";
            // 
            // dsBackupFiles
            // 
            this.dsBackupFiles.DataSetName = "dsBackupFiles";
            this.dsBackupFiles.Tables.AddRange(new global::System.Data.DataTable[] { this.tblBackupFiles });
            // 
            // tblBackupFiles
            // 
            this.tblBackupFiles.Columns.AddRange(new global::System.Data.DataColumn[] { this.DataColumn1, this.DataColumn2, this.DataColumn3, this.DataColumn4, this.DataColumn5, this.DataColumn6 });
            this.tblBackupFiles.Constraints.AddRange(new global::System.Data.Constraint[] { new global::System.Data.UniqueConstraint("Constraint1", new string[] { "ID" }, true) });
            this.tblBackupFiles.PrimaryKey = new global::System.Data.DataColumn[] { this.DataColumn1 };
            this.tblBackupFiles.TableName = "tblBackupFiles";
            // 
            // DataColumn1
            // 
            this.DataColumn1.AllowDBNull = false;
            this.DataColumn1.ColumnName = "ID";
            this.DataColumn1.DataType = typeof(int);
            // 
            // DataColumn2
            // 
            this.DataColumn2.ColumnName = "ParentID";
            this.DataColumn2.DataType = typeof(int);
            // 
            // DataColumn3
            // 
            this.DataColumn3.ColumnName = "ImageIndex";
            this.DataColumn3.DataType = typeof(int);
            // 
            // DataColumn4
            // 
            this.DataColumn4.ColumnName = "BackupFile";
            // 
            // DataColumn5
            // 
            this.DataColumn5.ColumnName = "BackupFilePath";
            // 
            // DataColumn6
            // 
            this.DataColumn6.ColumnName = "FileDate";
            this.DataColumn6.DataType = typeof(global::System.DateTime);
            // 
            // Options_DatabaseBackup
            // 
            this.AutoScaleDimensions = new global::System.Drawing.SizeF(6f, 13f);
            this.AutoScaleMode = global::System.Windows.Forms.AutoScaleMode.Font;
            this.Controls.Add(this.LayoutControl1);
            this.Name = "Options_DatabaseBackup";
            this.Size = new global::System.Drawing.Size(660, 700);
            ((global::System.ComponentModel.ISupportInitialize)this.LayoutControl1).EndInit();
            this.LayoutControl1.ResumeLayout(false);
            ((global::System.ComponentModel.ISupportInitialize)this.tlBackupFiles).EndInit();
            ((global::System.ComponentModel.ISupportInitialize)this.ddFileDateTime).EndInit();
            ((global::System.ComponentModel.ISupportInitialize)this.chkDoNotPromptOnShutdown.Properties).EndInit();
            ((global::System.ComponentModel.ISupportInitialize)this.DBBackupLocationTextEdit.Properties).EndInit();
            ((global::System.ComponentModel.ISupportInitialize)this.LayoutControlGroup1).EndInit();
            ((global::System.ComponentModel.ISupportInitialize)this.LayoutControlItem1).EndInit();
            ((global::System.ComponentModel.ISupportInitialize)this.LayoutControlItem2).EndInit();
            ((global::System.ComponentModel.ISupportInitialize)this.LayoutControlItem4).EndInit();
            ((global::System.ComponentModel.ISupportInitialize)this.LayoutControlItem3).EndInit();
            ((global::System.ComponentModel.ISupportInitialize)this.LayoutControlGroup2).EndInit();
            ((global::System.ComponentModel.ISupportInitialize)this.LayoutControlItem6).EndInit();
            ((global::System.ComponentModel.ISupportInitialize)this.LayoutControlItem5).EndInit();
            this.mnuBackup.ResumeLayout(false);
            ((global::System.ComponentModel.ISupportInitialize)this.dsBackupFiles).EndInit();
            ((global::System.ComponentModel.ISupportInitialize)this.tblBackupFiles).EndInit();
            this.ResumeLayout(false);

        }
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

        internal virtual DevExpress.XtraEditors.CheckEdit chkDoNotPromptOnShutdown
        {
            get
            {
                return _chkDoNotPromptOnShutdown;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _chkDoNotPromptOnShutdown = value;
            }
        }

        private DevExpress.XtraEditors.CheckEdit _chkDoNotPromptOnShutdown;

        internal virtual DevExpress.XtraEditors.SimpleButton btnDBBackup
        {
            get
            {
                return _btnDBBackup;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler handler = this.btnDBBackup_Click;
                DevExpress.XtraEditors.SimpleButton temp = _btnDBBackup;
                if (temp != null)
                {
                    temp.Click -= handler;
                }

                _btnDBBackup = value;
                temp = _btnDBBackup;
                if (temp != null)
                {
                    temp.Click += handler;
                }
            }
        }

        private DevExpress.XtraEditors.SimpleButton _btnDBBackup;

        internal virtual DevExpress.XtraEditors.SimpleButton btnDBBackupLocationSelect
        {
            get
            {
                return _btnDBBackupLocationSelect;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler handler = this.btnDBBackupLocationSelect_Click;
                DevExpress.XtraEditors.SimpleButton temp = _btnDBBackupLocationSelect;
                if (temp != null)
                {
                    temp.Click -= handler;
                }

                _btnDBBackupLocationSelect = value;
                temp = _btnDBBackupLocationSelect;
                if (temp != null)
                {
                    temp.Click += handler;
                }
            }
        }

        private DevExpress.XtraEditors.SimpleButton _btnDBBackupLocationSelect;

        internal virtual DevExpress.XtraEditors.TextEdit DBBackupLocationTextEdit
        {
            get
            {
                return _DBBackupLocationTextEdit;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _DBBackupLocationTextEdit = value;
            }
        }

        private DevExpress.XtraEditors.TextEdit _DBBackupLocationTextEdit;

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

        internal virtual DevExpress.XtraTreeList.TreeList tlBackupFiles
        {
            get
            {
                return _tlBackupFiles;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                KeyEventHandler handler = this.tlBackupFiles_KeyDown;
                DevExpress.XtraTreeList.TreeList temp = _tlBackupFiles;
                if (temp != null)
                {
                    temp.KeyDown -= handler;
                }

                _tlBackupFiles = value;
                temp = _tlBackupFiles;
                if (temp != null)
                {
                    temp.KeyDown += handler;
                }
            }
        }

        private DevExpress.XtraTreeList.TreeList _tlBackupFiles;

        internal virtual DevExpress.XtraTreeList.Columns.TreeListColumn colID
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

        private DevExpress.XtraTreeList.Columns.TreeListColumn _colID;

        internal virtual DevExpress.XtraTreeList.Columns.TreeListColumn colParentID
        {
            get
            {
                return _colParentID;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _colParentID = value;
            }
        }

        private DevExpress.XtraTreeList.Columns.TreeListColumn _colParentID;

        internal virtual DevExpress.XtraTreeList.Columns.TreeListColumn colImageIndex
        {
            get
            {
                return _colImageIndex;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _colImageIndex = value;
            }
        }

        private DevExpress.XtraTreeList.Columns.TreeListColumn _colImageIndex;

        internal virtual DevExpress.XtraTreeList.Columns.TreeListColumn colBackupFile
        {
            get
            {
                return _colBackupFile;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _colBackupFile = value;
            }
        }

        private DevExpress.XtraTreeList.Columns.TreeListColumn _colBackupFile;

        internal virtual DevExpress.XtraTreeList.Columns.TreeListColumn colBackupFilePath
        {
            get
            {
                return _colBackupFilePath;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _colBackupFilePath = value;
            }
        }

        private DevExpress.XtraTreeList.Columns.TreeListColumn _colBackupFilePath;

        internal virtual DevExpress.XtraTreeList.Columns.TreeListColumn colFileDate1
        {
            get
            {
                return _colFileDate1;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _colFileDate1 = value;
            }
        }

        private DevExpress.XtraTreeList.Columns.TreeListColumn _colFileDate1;

        internal virtual DevExpress.XtraEditors.Repository.RepositoryItemTextEdit ddFileDateTime
        {
            get
            {
                return _ddFileDateTime;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _ddFileDateTime = value;
            }
        }

        private DevExpress.XtraEditors.Repository.RepositoryItemTextEdit _ddFileDateTime;

        internal virtual DevExpress.XtraEditors.SimpleButton btnRestore
        {
            get
            {
                return _btnRestore;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler handler = this.btnRestore_Click;
                DevExpress.XtraEditors.SimpleButton temp = _btnRestore;
                if (temp != null)
                {
                    temp.Click -= handler;
                }

                _btnRestore = value;
                temp = _btnRestore;
                if (temp != null)
                {
                    temp.Click += handler;
                }
            }
        }

        private DevExpress.XtraEditors.SimpleButton _btnRestore;

        internal virtual DevExpress.XtraLayout.LayoutControlGroup LayoutControlGroup2
        {
            get
            {
                return _LayoutControlGroup2;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _LayoutControlGroup2 = value;
            }
        }

        private DevExpress.XtraLayout.LayoutControlGroup _LayoutControlGroup2;

        internal virtual DevExpress.XtraLayout.LayoutControlItem LayoutControlItem6
        {
            get
            {
                return _LayoutControlItem6;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _LayoutControlItem6 = value;
            }
        }

        private DevExpress.XtraLayout.LayoutControlItem _LayoutControlItem6;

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

        internal virtual global::System.Windows.Forms.ContextMenuStrip mnuBackup
        {
            get
            {
                return _mnuBackup;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _mnuBackup = value;
            }
        }

        private global::System.Windows.Forms.ContextMenuStrip _mnuBackup;

        internal virtual global::System.Windows.Forms.ToolStripMenuItem btnDelete
        {
            get
            {
                return _btnDelete;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler handler = this.btnDelete_Click;
                global::System.Windows.Forms.ToolStripMenuItem temp = _btnDelete;
                if (temp != null)
                {
                    temp.Click -= handler;
                }

                _btnDelete = value;
                temp = _btnDelete;
                if (temp != null)
                {
                    temp.Click += handler;
                }
            }
        }

        private global::System.Windows.Forms.ToolStripMenuItem _btnDelete;

        internal virtual global::System.Data.DataSet dsBackupFiles
        {
            get
            {
                return _dsBackupFiles;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _dsBackupFiles = value;
            }
        }

        private global::System.Data.DataSet _dsBackupFiles;

        internal virtual global::System.Data.DataTable tblBackupFiles
        {
            get
            {
                return _tblBackupFiles;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _tblBackupFiles = value;
            }
        }

        private global::System.Data.DataTable _tblBackupFiles;

        internal virtual global::System.Data.DataColumn DataColumn1
        {
            get
            {
                return _DataColumn1;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _DataColumn1 = value;
            }
        }

        private global::System.Data.DataColumn _DataColumn1;

        internal virtual global::System.Data.DataColumn DataColumn2
        {
            get
            {
                return _DataColumn2;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _DataColumn2 = value;
            }
        }

        private global::System.Data.DataColumn _DataColumn2;

        internal virtual global::System.Data.DataColumn DataColumn3
        {
            get
            {
                return _DataColumn3;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _DataColumn3 = value;
            }
        }

        private global::System.Data.DataColumn _DataColumn3;

        internal virtual global::System.Data.DataColumn DataColumn4
        {
            get
            {
                return _DataColumn4;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _DataColumn4 = value;
            }
        }

        private global::System.Data.DataColumn _DataColumn4;

        internal virtual global::System.Data.DataColumn DataColumn5
        {
            get
            {
                return _DataColumn5;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _DataColumn5 = value;
            }
        }

        private global::System.Data.DataColumn _DataColumn5;

        internal virtual global::System.Data.DataColumn DataColumn6
        {
            get
            {
                return _DataColumn6;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _DataColumn6 = value;
            }
        }

        private global::System.Data.DataColumn _DataColumn6;
    }
}
