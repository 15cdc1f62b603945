using System;
using System.ComponentModel;
using System.Diagnostics;
using System.Drawing;
using System.Runtime.CompilerServices;
using System.Windows.Forms;
using vellaLix.UI;

namespace vellaLix.UI
{
	[global::Microsoft.VisualBasic.CompilerServices.DesignerGenerated()]
	public partial class SelectBodyChart : Form
	{
		
		// Form overrides dispose to clean up the component list.
		[DebuggerNonUserCode()]
		protected override void Dispose(bool disposing)
		{
			try {
				if (disposing && components != null) {
					components.Dispose();
				}
			} finally {
				base.Dispose(disposing);
			}
		}
		
		//Required by the Windows Form Designer
		private System.ComponentModel.IContainer components;
		
		// NOTE: The following procedure is required by the Windows Form Designer
		// It can be modified using the Windows Form Designer.  
		// Do not modify it using the code editor.
		[DebuggerStepThrough()]
		private void InitializeComponent()
		{
			this.chkFileList = new DevExpress.XtraEditors.CheckedListBoxControl();
			this.btnCancel = new DevExpress.XtraEditors.SimpleButton();
			this.btnOK = new DevExpress.XtraEditors.SimpleButton();
			((System.ComponentModel.ISupportInitialize)this.chkFileList).BeginInit();
			this.SuspendLayout();
			//
			//chkFileList
			//
			this.chkFileList.Location = new System.Drawing.Point(13, 13);
			this.chkFileList.Name = "chkFileList";
			this.chkFileList.Size = new System.Drawing.Size(286, 100);
			this.chkFileList.TabIndex = 0;
			//
			//btnCancel
			//
			this.btnCancel.Location = new System.Drawing.Point(224, 130);
			this.btnCancel.Name = "btnCancel";
			this.btnCancel.Size = new System.Drawing.Size(75, 23);
			this.btnCancel.TabIndex = 1;
			this.btnCancel.Text = "&Cancel";
			//
			//btnOK
			//
			this.btnOK.Location = new System.Drawing.Point(143, 130);
			this.btnOK.Name = "btnOK";
			this.btnOK.Size = new System.Drawing.Size(75, 23);
			this.btnOK.TabIndex = 1;
			this.btnOK.Text = "&Ok";
			//
			//SelectBodyChart
			//
			this.AutoScaleDimensions = new System.Drawing.SizeF(6f, 13f);
			this.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font;
			this.ClientSize = new System.Drawing.Size(311, 172);
			this.Controls.Add(this.btnOK);
			this.Controls.Add(this.btnCancel);
			this.Controls.Add(this.chkFileList);
			this.Name = "SelectBodyChart";
			this.Text = "Select Body Chart...";
			((System.ComponentModel.ISupportInitialize)this.chkFileList).EndInit();
			this.ResumeLayout(false);
		}
		internal virtual DevExpress.XtraEditors.CheckedListBoxControl chkFileList {
			get { return _chkFileList; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set {
				EventHandler DoubleClickEventHandler = this.chkFileList_DoubleClick;
				if (_chkFileList != null) {
					_chkFileList.DoubleClick -= DoubleClickEventHandler;
				}
				_chkFileList = value;
				if (_chkFileList != null) {
					_chkFileList.DoubleClick += DoubleClickEventHandler;
				}
			}
		}
		private DevExpress.XtraEditors.CheckedListBoxControl _chkFileList;
		internal virtual DevExpress.XtraEditors.SimpleButton btnCancel {
			get { return _btnCancel; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set {
				EventHandler ClickEventHandler = this.btnCancel_Click;
				if (_btnCancel != null) {
					_btnCancel.Click -= ClickEventHandler;
				}
				_btnCancel = value;
				if (_btnCancel != null) {
					_btnCancel.Click += ClickEventHandler;
				}
			}
		}
		private DevExpress.XtraEditors.SimpleButton _btnCancel;
		internal virtual DevExpress.XtraEditors.SimpleButton btnOK {
			get { return _btnOK; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set {
				EventHandler ClickEventHandler = this.btnOK_Click;
				if (_btnOK != null) {
					_btnOK.Click -= ClickEventHandler;
				}
				_btnOK = value;
				if (_btnOK != null) {
					_btnOK.Click += ClickEventHandler;
				}
			}
		}
		private DevExpress.XtraEditors.SimpleButton _btnOK;
	}
}
