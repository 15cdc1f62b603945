using System.Runtime.CompilerServices;
using Microsoft.VisualBasic.CompilerServices;

namespace vellaLix.UI
{
    [DesignerGenerated()]
    public partial class HealthIdentifierAlertForm : System.Windows.Forms.Form
    {
        //Form overrides dispose to clean up the component list.
        [System.Diagnostics.DebuggerNonUserCode()]
        protected override void Dispose(bool disposing)
        {
            try
            {
                if (disposing && components != null)
                {
                    components.Dispose();
                }
            }
            finally
            {
                base.Dispose(disposing);
            }
        }

        //Required by the Windows Form Designer

        private System.ComponentModel.IContainer components;
        // NOTE: The following procedure is required by the Windows Form Designer
        // It can be modified using the Windows Form Designer.  
        // Do not modify it using the code editor.
        [System.Diagnostics.DebuggerStepThrough()]
        private void InitializeComponent()
        {
            this.GridClientInfo = new global::DevExpress.XtraGrid.GridControl();
            this.GridView1 = new global::DevExpress.XtraGrid.Views.Grid.GridView();
            this.colClientGUID = new global::DevExpress.XtraGrid.Columns.GridColumn();
            this.colFirstName = new global::DevExpress.XtraGrid.Columns.GridColumn();
            this.colLastName = new global::DevExpress.XtraGrid.Columns.GridColumn();
            this.colDateOfBirth = new global::DevExpress.XtraGrid.Columns.GridColumn();
            this.colGender = new global::DevExpress.XtraGrid.Columns.GridColumn();
            this.colMedicareNo = new global::DevExpress.XtraGrid.Columns.GridColumn();
            this.colMedicareReferenceNumber = new global::DevExpress.XtraGrid.Columns.GridColumn();
            this.colHealthFundMemberID = new global::DevExpress.XtraGrid.Columns.GridColumn();
            this.colHealthIdentifier = new global::DevExpress.XtraGrid.Columns.GridColumn();
            this.PictureBox1 = new global::System.Windows.Forms.PictureBox();
            this.LabelBlurb = new global::System.Windows.Forms.Label();
            this.LabelBlurbHeader = new global::System.Windows.Forms.Label();
            ((global::System.ComponentModel.ISupportInitialize)(GridClientInfo)).BeginInit();
            ((global::System.ComponentModel.ISupportInitialize)(GridView1)).BeginInit();
            ((global::System.ComponentModel.ISupportInitialize)(PictureBox1)).BeginInit();
            this.SuspendLayout();
            // 
            // GridClientInfo
            // 
            this.GridClientInfo.Dock = global::System.Windows.Forms.DockStyle.Bottom;
            this.GridClientInfo.Location = new global::System.Drawing.Point(0, 122);
            this.GridClientInfo.MainView = this.GridView1;
            this.GridClientInfo.Name = "GridClientInfo";
            this.GridClientInfo.Size = new global::System.Drawing.Size(649, 165);
            this.GridClientInfo.TabIndex = 1;
            this.GridClientInfo.ViewCollection.AddRange(new DevExpress.XtraGrid.Views.Base.BaseView[] { this.GridView1 });
            // 
            // GridView1
            // 
            this.GridView1.Columns.AddRange(new DevExpress.XtraGrid.Columns.GridColumn[] { this.colClientGUID, this.colFirstName, this.colLastName, this.colDateOfBirth, this.colGender, this.colMedicareNo, this.colMedicareReferenceNumber, this.colHealthFundMemberID, this.colHealthIdentifier });
            this.GridView1.GridControl = this.GridClientInfo;
            this.GridView1.Name = "GridView1";
            this.GridView1.OptionsBehavior.AllowAddRows = global::DevExpress.Utils.DefaultBoolean.False;
            this.GridView1.OptionsBehavior.AllowDeleteRows = global::DevExpress.Utils.DefaultBoolean.False;
            this.GridView1.OptionsBehavior.AllowFixedGroups = global::DevExpress.Utils.DefaultBoolean.False;
            this.GridView1.OptionsBehavior.Editable = false;
            this.GridView1.OptionsBehavior.ReadOnly = true;
            this.GridView1.OptionsCustomization.AllowColumnMoving = false;
            this.GridView1.OptionsCustomization.AllowFilter = false;
            this.GridView1.OptionsCustomization.AllowGroup = false;
            this.GridView1.OptionsCustomization.AllowQuickHideColumns = false;
            this.GridView1.OptionsFilter.AllowColumnMRUFilterList = false;
            this.GridView1.OptionsFilter.AllowFilterEditor = false;
            this.GridView1.OptionsFind.AllowFindPanel = false;
            this.GridView1.OptionsLayout.Columns.AddNewColumns = false;
            this.GridView1.OptionsLayout.Columns.RemoveOldColumns = false;
            this.GridView1.OptionsView.ShowGroupPanel = false;
            // 
            // colClientGUID
            // 
            this.colClientGUID.Caption = "Client GUID";
            this.colClientGUID.FieldName = "ClientGUID";
            this.colClientGUID.Name = "colClientGUID";
            // 
            // colFirstName
            // 
            this.colFirstName.Caption = "First Name";
            this.colFirstName.FieldName = "FirstName";
            this.colFirstName.Name = "colFirstName";
            this.colFirstName.Visible = true;
            this.colFirstName.VisibleIndex = 0;
            // 
            // colLastName
            // 
            this.colLastName.Caption = "Last Name";
            this.colLastName.FieldName = "LastName";
            this.colLastName.Name = "colLastName";
            this.colLastName.Visible = true;
            this.colLastName.VisibleIndex = 1;
            // 
            // colDateOfBirth
            // 
            this.colDateOfBirth.Caption = "Date of Birth";
            this.colDateOfBirth.FieldName = "DateOfBirth";
            this.colDateOfBirth.Name = "colDateOfBirth";
            this.colDateOfBirth.Visible = true;
            this.colDateOfBirth.VisibleIndex = 2;
            // 
            // colGender
            // 
            this.colGender.Caption = "Gender";
            this.colGender.FieldName = "Gender";
            this.colGender.Name = "colGender";
            this.colGender.Visible = true;
            this.colGender.VisibleIndex = 3;
            // 
            // colMedicareNo
            // 
            this.colMedicareNo.Caption = "Medicare No";
            this.colMedicareNo.FieldName = "MedicareNo";
            this.colMedicareNo.Name = "colMedicareNo";
            this.colMedicareNo.Visible = true;
            this.colMedicareNo.VisibleIndex = 4;
            // 
            // colMedicareReferenceNumber
            // 
            this.colMedicareReferenceNumber.Caption = "Medicare IRN";
            this.colMedicareReferenceNumber.FieldName = "MedicareReferenceNumber";
            this.colMedicareReferenceNumber.Name = "colMedicareReferenceNumber";
            this.colMedicareReferenceNumber.Visible = true;
            this.colMedicareReferenceNumber.VisibleIndex = 5;
            // 
            // colHealthFundMemberID
            // 
            this.colHealthFundMemberID.Caption = "DVA Number";
            this.colHealthFundMemberID.FieldName = "HealthFundMemberID";
            this.colHealthFundMemberID.Name = "colHealthFundMemberID";
            this.colHealthFundMemberID.Visible = true;
            this.colHealthFundMemberID.VisibleIndex = 6;
            // 
            // colHealthIdentifier
            // 
            this.colHealthIdentifier.Caption = "Health Identifier (IHI)";
            this.colHealthIdentifier.FieldName = "HealthIdentifier";
            this.colHealthIdentifier.Name = "colHealthIdentifier";
            this.colHealthIdentifier.Visible = true;
            this.colHealthIdentifier.VisibleIndex = 7;
            // 
            // PictureBox1
            // 
            this.PictureBox1.Image = global::vellaLix.UI.My.Resources.Resources.Alert;
            this.PictureBox1.Location = new global::System.Drawing.Point(12, 12);
            this.PictureBox1.Name = "PictureBox1";
            this.PictureBox1.Size = new global::System.Drawing.Size(64, 73);
            this.PictureBox1.TabIndex = 3;
            this.PictureBox1.TabStop = false;
            // 
            // LabelBlurb
            // 
            this.LabelBlurb.Location = new global::System.Drawing.Point(82, 36);
            this.LabelBlurb.Name = "LabelBlurb";
            this.LabelBlurb.Size = new global::System.Drawing.Size(434, 73);
            this.LabelBlurb.TabIndex = 4;
            this.LabelBlurb.Text = "Label1";
            // 
            // LabelBlurbHeader
            // 
            this.LabelBlurbHeader.AutoSize = true;
            this.LabelBlurbHeader.Font = new global::System.Drawing.Font("Microsoft Sans Serif", 8.25f, global::System.Drawing.FontStyle.Bold, global::System.Drawing.GraphicsUnit.Point, 0);
            this.LabelBlurbHeader.Location = new global::System.Drawing.Point(82, 12);
            this.LabelBlurbHeader.Name = "LabelBlurbHeader";
            this.LabelBlurbHeader.Size = new global::System.Drawing.Size(45, 13);
            this.LabelBlurbHeader.TabIndex = 5;
            this.LabelBlurbHeader.Text = "Label1";
            // 
            // HealthIdentifierAlertForm
            // 
            this.AutoScaleDimensions = new global::System.Drawing.SizeF(6f, 13f);
            this.AutoScaleMode = global::System.Windows.Forms.AutoScaleMode.Font;
            this.ClientSize = new global::System.Drawing.Size(649, 287);
            this.Controls.Add(this.LabelBlurbHeader);
            this.Controls.Add(this.LabelBlurb);
            this.Controls.Add(this.PictureBox1);
            this.Controls.Add(this.GridClientInfo);
            this.Font = new global::System.Drawing.Font("Tahoma", 8.25f, global::System.Drawing.FontStyle.Regular, global::System.Drawing.GraphicsUnit.Point, 0);
            this.FormBorderStyle = global::System.Windows.Forms.FormBorderStyle.FixedDialog;
            this.MaximizeBox = false;
            this.MinimizeBox = false;
            this.Name = "HealthIdentifierAlertForm";
            this.Text = "Health Identifier Alert";
            ((global::System.ComponentModel.ISupportInitialize)(GridClientInfo)).EndInit();
            ((global::System.ComponentModel.ISupportInitialize)(GridView1)).EndInit();
            ((global::System.ComponentModel.ISupportInitialize)(PictureBox1)).EndInit();
            this.ResumeLayout(false);
            this.PerformLayout();
        }

        internal virtual global::DevExpress.XtraGrid.GridControl GridClientInfo
        {
            get
            {
                return _GridClientInfo;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _GridClientInfo = value;
            }
        }

        private global::DevExpress.XtraGrid.GridControl _GridClientInfo;
        internal virtual global::DevExpress.XtraGrid.Views.Grid.GridView GridView1
        {
            get
            {
                return _GridView1;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _GridView1 = value;
            }
        }

        private global::DevExpress.XtraGrid.Views.Grid.GridView _GridView1;
        internal virtual global::DevExpress.XtraGrid.Columns.GridColumn colClientGUID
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

        private global::DevExpress.XtraGrid.Columns.GridColumn _colClientGUID;
        internal virtual global::DevExpress.XtraGrid.Columns.GridColumn colFirstName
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

        private global::DevExpress.XtraGrid.Columns.GridColumn _colFirstName;
        internal virtual global::DevExpress.XtraGrid.Columns.GridColumn colLastName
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

        private global::DevExpress.XtraGrid.Columns.GridColumn _colLastName;
        internal virtual global::DevExpress.XtraGrid.Columns.GridColumn colDateOfBirth
        {
            get
            {
                return _colDateOfBirth;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _colDateOfBirth = value;
            }
        }

        private global::DevExpress.XtraGrid.Columns.GridColumn _colDateOfBirth;
        internal virtual global::DevExpress.XtraGrid.Columns.GridColumn colGender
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

        private global::DevExpress.XtraGrid.Columns.GridColumn _colGender;
        internal virtual global::DevExpress.XtraGrid.Columns.GridColumn colMedicareNo
        {
            get
            {
                return _colMedicareNo;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _colMedicareNo = value;
            }
        }

        private global::DevExpress.XtraGrid.Columns.GridColumn _colMedicareNo;
        internal virtual global::DevExpress.XtraGrid.Columns.GridColumn colMedicareReferenceNumber
        {
            get
            {
                return _colMedicareReferenceNumber;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _colMedicareReferenceNumber = value;
            }
        }

        private global::DevExpress.XtraGrid.Columns.GridColumn _colMedicareReferenceNumber;
        internal virtual global::DevExpress.XtraGrid.Columns.GridColumn colHealthFundMemberID
        {
            get
            {
                return _colHealthFundMemberID;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _colHealthFundMemberID = value;
            }
        }

        private global::DevExpress.XtraGrid.Columns.GridColumn _colHealthFundMemberID;
        internal virtual global::DevExpress.XtraGrid.Columns.GridColumn colHealthIdentifier
        {
            get
            {
                return _colHealthIdentifier;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _colHealthIdentifier = value;
            }
        }

        private global::DevExpress.XtraGrid.Columns.GridColumn _colHealthIdentifier;
        internal virtual global::System.Windows.Forms.PictureBox PictureBox1
        {
            get
            {
                return _PictureBox1;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _PictureBox1 = value;
            }
        }

        private global::System.Windows.Forms.PictureBox _PictureBox1;
        internal virtual global::System.Windows.Forms.Label LabelBlurb
        {
            get
            {
                return _LabelBlurb;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _LabelBlurb = value;
            }
        }

        private global::System.Windows.Forms.Label _LabelBlurb;
        internal virtual global::System.Windows.Forms.Label LabelBlurbHeader
        {
            get
            {
                return _LabelBlurbHeader;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _LabelBlurbHeader = value;
            }
        }

        private global::System.Windows.Forms.Label _LabelBlurbHeader;
    }
}
