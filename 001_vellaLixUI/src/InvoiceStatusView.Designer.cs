using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;
using System;
using System.ComponentModel;
using System.Diagnostics;
using System.Drawing;
using System.Runtime.CompilerServices;
using DevExpress.Utils;
using DevExpress.XtraBars;
using DevExpress.XtraEditors;
using DevExpress.XtraLayout;
using System.Windows.Forms;

namespace vellaLix.UI
{
    [DesignerGenerated()]
    public partial class InvoiceStatusView : Form
    {
        private IContainer components;
        private LayoutControl _LayoutControl1;
        private LayoutControlGroup _LayoutControlGroup1;
        private LabelControl _LabelControl1;
        private SimpleButton _btnCancel;
        private SimpleButton _btnOK;
        private RadioGroup _rgrpStatus;
        private LayoutControlItem _LayoutControlItem1;
        private EmptySpaceItem _EmptySpaceItem1;
        private LayoutControlItem _LayoutControlItem2;
        private LayoutControlItem _LayoutControlItem3;
        private LayoutControlItem _LayoutControlItem4;

        [DebuggerNonUserCode()]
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

        [DebuggerStepThrough()]
        private void InitializeComponent()
        {
            LayoutControl1 = new LayoutControl();
            LabelControl1 = new LabelControl();
            btnCancel = new SimpleButton();
            btnOK = new SimpleButton();
            rgrpStatus = new RadioGroup();
            LayoutControlGroup1 = new LayoutControlGroup();
            LayoutControlItem1 = new LayoutControlItem();
            EmptySpaceItem1 = new EmptySpaceItem();
            LayoutControlItem2 = new LayoutControlItem();
            LayoutControlItem3 = new LayoutControlItem();
            LayoutControlItem4 = new LayoutControlItem();
            LayoutControl1.BeginInit();
            LayoutControl1.SuspendLayout();
            rgrpStatus.Properties.BeginInit();
            LayoutControlGroup1.BeginInit();
            LayoutControlItem1.BeginInit();
            EmptySpaceItem1.BeginInit();
            LayoutControlItem2.BeginInit();
            LayoutControlItem3.BeginInit();
            LayoutControlItem4.BeginInit();
            SuspendLayout();
            // 
            // LayoutControl1
            // 
            LayoutControl1.Controls.Add(LabelControl1);
            LayoutControl1.Controls.Add(btnCancel);
            LayoutControl1.Controls.Add(btnOK);
            LayoutControl1.Controls.Add(rgrpStatus);
            LayoutControl1.Dock = DockStyle.Fill;
            LayoutControl1.Location = new Point(0, 0);
            LayoutControl1.Name = "LayoutControl1";
            LayoutControl1.Root = LayoutControlGroup1;
            LayoutControl1.Size = new Size(435, 315);
            LayoutControl1.TabIndex = 1;
            LayoutControl1.Text = "LayoutControl1";
            // 
            // LabelControl1
            // 
            LabelControl1.AllowHtmlString = true;
            LabelControl1.AutoSizeMode = LabelAutoSizeMode.Vertical;
            LabelControl1.Location = new Point(12, 251);
            LabelControl1.Name = "LabelControl1";
            LabelControl1.Size = new Size(411, 26);
            LabelControl1.StyleController = LayoutControl1;
            LabelControl1.TabIndex = 7;
            LabelControl1.Text = "Dummy Text" + Constants.vbCrLf + "Dummy Text 2";
            // 
            // btnCancel
            // 
            btnCancel.DialogResult = DialogResult.Cancel;
            btnCancel.Location = new Point(323, 281);
            btnCancel.Name = "btnCancel";
            btnCancel.Size = new Size(100, 22);
            btnCancel.StyleController = LayoutControl1;
            btnCancel.TabIndex = 6;
            btnCancel.Text = "&Cancel";
            // 
            // btnOK
            // 
            btnOK.DialogResult = DialogResult.OK;
            btnOK.Location = new Point(219, 281);
            btnOK.Name = "btnOK";
            btnOK.Size = new Size(100, 22);
            btnOK.StyleController = LayoutControl1;
            btnOK.TabIndex = 5;
            btnOK.Text = "&OK";
            // 
            // rgrpStatus
            // 
            rgrpStatus.Location = new Point(12, 12);
            rgrpStatus.Name = "rgrpStatus";
            rgrpStatus.Properties.Items.AddRange(new DevExpress.XtraEditors.Controls.RadioGroupItem[] { new DevExpress.XtraEditors.Controls.RadioGroupItem(1, "Draft"), new DevExpress.XtraEditors.Controls.RadioGroupItem(3, "Awaiting Payment"), new DevExpress.XtraEditors.Controls.RadioGroupItem(4, "Paid"), new DevExpress.XtraEditors.Controls.RadioGroupItem(5, "Void"), new DevExpress.XtraEditors.Controls.RadioGroupItem(6, "Deleted") });
            rgrpStatus.Size = new Size(411, 235);
            rgrpStatus.StyleController = LayoutControl1;
            rgrpStatus.TabIndex = 4;
            // 
            // LayoutControlGroup1
            // 
            LayoutControlGroup1.EnableIndentsWithoutBorders = DefaultBoolean.True;
            LayoutControlGroup1.GroupBordersVisible = false;
            LayoutControlGroup1.Items.AddRange(new BaseLayoutItem[] { LayoutControlItem1, EmptySpaceItem1, LayoutControlItem2, LayoutControlItem3, LayoutControlItem4 });
            LayoutControlGroup1.Location = new Point(0, 0);
            LayoutControlGroup1.Name = "LayoutControlGroup1";
            LayoutControlGroup1.Size = new Size(435, 315);
            LayoutControlGroup1.TextVisible = false;
            // 
            // LayoutControlItem1
            // 
            LayoutControlItem1.Control = rgrpStatus;
            LayoutControlItem1.Location = new Point(0, 0);
            LayoutControlItem1.Name = "LayoutControlItem1";
            LayoutControlItem1.Size = new Size(415, 239);
            LayoutControlItem1.TextLocation = Locations.Right;
            LayoutControlItem1.TextSize = new Size(0, 0);
            LayoutControlItem1.TextVisible = false;
            // 
            // EmptySpaceItem1
            // 
            EmptySpaceItem1.AllowHotTrack = false;
            EmptySpaceItem1.Location = new Point(0, 269);
            EmptySpaceItem1.Name = "EmptySpaceItem1";
            EmptySpaceItem1.Size = new Size(207, 26);
            EmptySpaceItem1.TextSize = new Size(0, 0);
            // 
            // LayoutControlItem2
            // 
            LayoutControlItem2.Control = btnOK;
            LayoutControlItem2.Location = new Point(207, 269);
            LayoutControlItem2.Name = "LayoutControlItem2";
            LayoutControlItem2.Size = new Size(104, 26);
            LayoutControlItem2.TextSize = new Size(0, 0);
            LayoutControlItem2.TextVisible = false;
            // 
            // LayoutControlItem3
            // 
            LayoutControlItem3.Control = btnCancel;
            LayoutControlItem3.Location = new Point(311, 269);
            LayoutControlItem3.Name = "LayoutControlItem3";
            LayoutControlItem3.Size = new Size(104, 26);
            LayoutControlItem3.TextSize = new Size(0, 0);
            LayoutControlItem3.TextVisible = false;
            // 
            // LayoutControlItem4
            // 
            LayoutControlItem4.Control = LabelControl1;
            LayoutControlItem4.Location = new Point(0, 239);
            LayoutControlItem4.Name = "LayoutControlItem4";
            LayoutControlItem4.Size = new Size(415, 30);
            LayoutControlItem4.TextSize = new Size(0, 0);
            LayoutControlItem4.TextVisible = false;
            // 
            // InvoiceStatusView
            // 
            AutoScaleDimensions = new SizeF(6.0f, 13.0f);
            AutoScaleMode = AutoScaleMode.Font;
            ClientSize = new Size(435, 315);
            Controls.Add(LayoutControl1);
            FormBorderStyle = FormBorderStyle.FixedDialog;
            MaximizeBox = false;
            MinimizeBox = false;
            Name = "InvoiceStatusView";
            ShowInTaskbar = false;
            StartPosition = FormStartPosition.CenterParent;
            Text = "Invoice Status Update";
            LayoutControl1.EndInit();
            LayoutControl1.ResumeLayout(false);
            rgrpStatus.Properties.EndInit();
            LayoutControlGroup1.EndInit();
            LayoutControlItem1.EndInit();
            EmptySpaceItem1.EndInit();
            LayoutControlItem2.EndInit();
            LayoutControlItem3.EndInit();
            LayoutControlItem4.EndInit();
            ResumeLayout(false);
        }

        internal virtual LayoutControl LayoutControl1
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
        internal virtual LayoutControlGroup LayoutControlGroup1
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

        internal virtual SimpleButton btnCancel
        {
            get
            {
                return _btnCancel;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler obj = Cancel_Button_Click;
                var _btnCancel = this._btnCancel;
                if (_btnCancel != null)
                {
                    _btnCancel.Click -= obj;
                }

                this._btnCancel = value;
                _btnCancel = this._btnCancel;
                if (_btnCancel != null)
                {
                    _btnCancel.Click += obj;
                }
            }
        }

        internal virtual SimpleButton btnOK
        {
            get
            {
                return _btnOK;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler obj = btnOK_Click;
                var _btnOK = this._btnOK;
                if (_btnOK != null)
                {
                    _btnOK.Click -= obj;
                }

                this._btnOK = value;
                _btnOK = this._btnOK;
                if (_btnOK != null)
                {
                    _btnOK.Click += obj;
                }
            }
        }

        internal virtual RadioGroup rgrpStatus
        {
            get
            {
                return _rgrpStatus;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _rgrpStatus = value;
            }
        }
        internal virtual LayoutControlItem LayoutControlItem1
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
        internal virtual EmptySpaceItem EmptySpaceItem1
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
        internal virtual LayoutControlItem LayoutControlItem2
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
        internal virtual LayoutControlItem LayoutControlItem3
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
        internal virtual LayoutControlItem LayoutControlItem4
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
    }
}
