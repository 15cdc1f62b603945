using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;
using System;
using System.ComponentModel;
using System.Diagnostics;
using System.Drawing;
using System.Runtime.CompilerServices;
using System.Windows.Forms;
namespace vellaLix.UI
{
	[DesignerGenerated]
	public partial class SplashScreen : DevExpress.XtraSplashScreen.SplashScreen, MPSync.ISyncView
	{
		private IContainer components;
		private DevExpress.XtraEditors.PictureEdit _pictureEdit2;

		private DevExpress.XtraEditors.PictureEdit _pictureEdit1;

		private DevExpress.XtraEditors.LabelControl _labelControl2;

		private DevExpress.XtraEditors.LabelControl _labelControl1;

		private DevExpress.XtraEditors.MarqueeProgressBarControl _marqueeProgressBarControl1;

		private DevExpress.XtraEditors.LabelControl _Version;
		
		[DebuggerNonUserCode]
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
		
		[DebuggerStepThrough]
		private void InitializeComponent()
		{
			this.pictureEdit2 = new DevExpress.XtraEditors.PictureEdit();
			this.pictureEdit1 = new DevExpress.XtraEditors.PictureEdit();
			this.labelControl2 = new DevExpress.XtraEditors.LabelControl();
			this.labelControl1 = new DevExpress.XtraEditors.LabelControl();
			this.marqueeProgressBarControl1 = new DevExpress.XtraEditors.MarqueeProgressBarControl();
			this.Version = new DevExpress.XtraEditors.LabelControl();
			((System.ComponentModel.ISupportInitialize)(this.pictureEdit2.Properties)).BeginInit();
			((System.ComponentModel.ISupportInitialize)(this.pictureEdit1.Properties)).BeginInit();
			((System.ComponentModel.ISupportInitialize)(this.marqueeProgressBarControl1.Properties)).BeginInit();
			this.SuspendLayout();
			// 
			// pictureEdit2
			// 
			this.pictureEdit2.Cursor = System.Windows.Forms.Cursors.Default;
			this.pictureEdit2.EditValue = My.Resources.Resources.LANVITORLogo;
			this.pictureEdit2.Location = new System.Drawing.Point(12, 12);
			this.pictureEdit2.Name = "pictureEdit2";
			this.pictureEdit2.Properties.AllowFocused = false;
			this.pictureEdit2.Properties.Appearance.BackColor = System.Drawing.Color.Transparent;
			this.pictureEdit2.Properties.Appearance.Options.UseBackColor = true;
			this.pictureEdit2.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder;
			this.pictureEdit2.Properties.ShowMenu = false;
			this.pictureEdit2.Properties.ZoomAccelerationFactor = 1.0;
			this.pictureEdit2.Size = new System.Drawing.Size(426, 180);
			this.pictureEdit2.TabIndex = 14;
			// 
			// pictureEdit1
			// 
			this.pictureEdit1.Cursor = System.Windows.Forms.Cursors.Default;
			this.pictureEdit1.EditValue = My.Resources.Resources.lanvitor64;
			this.pictureEdit1.Location = new System.Drawing.Point(361, 236);
			this.pictureEdit1.Name = "pictureEdit1";
			this.pictureEdit1.Properties.AllowFocused = false;
			this.pictureEdit1.Properties.Appearance.BackColor = System.Drawing.Color.Transparent;
			this.pictureEdit1.Properties.Appearance.Options.UseBackColor = true;
			this.pictureEdit1.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder;
			this.pictureEdit1.Properties.ShowMenu = false;
			this.pictureEdit1.Properties.SizeMode = DevExpress.XtraEditors.Controls.PictureSizeMode.Zoom;
			this.pictureEdit1.Properties.ZoomAccelerationFactor = 1.0;
			this.pictureEdit1.Size = new System.Drawing.Size(64, 64);
			this.pictureEdit1.TabIndex = 13;
			// 
			// labelControl2
			// 
			this.labelControl2.Location = new System.Drawing.Point(23, 192);
			this.labelControl2.Name = "labelControl2";
			this.labelControl2.Size = new System.Drawing.Size(50, 13);
			this.labelControl2.TabIndex = 12;
			this.labelControl2.Text = "Starting...";
			// 
			// labelControl1
			// 
			this.labelControl1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder;
			this.labelControl1.Location = new System.Drawing.Point(23, 286);
			this.labelControl1.Name = "labelControl1";
			this.labelControl1.Size = new System.Drawing.Size(115, 13);
			this.labelControl1.TabIndex = 11;
			this.labelControl1.Text = "Copyright © 2005-2018";
			// 
			// marqueeProgressBarControl1
			// 
			this.marqueeProgressBarControl1.EditValue = 0;
			this.marqueeProgressBarControl1.Location = new System.Drawing.Point(23, 210);
			this.marqueeProgressBarControl1.Name = "marqueeProgressBarControl1";
			this.marqueeProgressBarControl1.Size = new System.Drawing.Size(404, 12);
			this.marqueeProgressBarControl1.TabIndex = 10;
			// 
			// Version
			// 
			this.Version.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder;
			this.Version.Location = new System.Drawing.Point(206, 286);
			this.Version.Name = "Version";
			this.Version.Size = new System.Drawing.Size(143, 13);
			this.Version.TabIndex = 11;
			this.Version.Text = "Version {0}.{1}.{2}.{3} (SP2)";
			// 
			// SplashScreen
			// 
			this.AutoScaleDimensions = new System.Drawing.SizeF(6F, 13F);
			this.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font;
			this.ClientSize = new System.Drawing.Size(450, 320);
			this.Controls.Add(this.pictureEdit2);
			this.Controls.Add(this.pictureEdit1);
			this.Controls.Add(this.labelControl2);
			this.Controls.Add(this.Version);
			this.Controls.Add(this.labelControl1);
			this.Controls.Add(this.marqueeProgressBarControl1);
			this.Name = "SplashScreen";
			this.Text = "Form1";
			((System.ComponentModel.ISupportInitialize)(this.pictureEdit2.Properties)).EndInit();
			((System.ComponentModel.ISupportInitialize)(this.pictureEdit1.Properties)).EndInit();
			((System.ComponentModel.ISupportInitialize)(this.marqueeProgressBarControl1.Properties)).EndInit();
			this.ResumeLayout(false);
			this.PerformLayout();
		}

		private DevExpress.XtraEditors.PictureEdit pictureEdit2
		{
			get
			{
				return this._pictureEdit2;
			}

			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._pictureEdit2 = value;
			}
		}

		private DevExpress.XtraEditors.PictureEdit pictureEdit1
		{
			get
			{
				return this._pictureEdit1;
			}

			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._pictureEdit1 = value;
			}
		}

		private DevExpress.XtraEditors.LabelControl labelControl2
		{
			get
			{
				return this._labelControl2;
			}

			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._labelControl2 = value;
			}
		}

		private DevExpress.XtraEditors.LabelControl labelControl1
		{
			get
			{
				return this._labelControl1;
			}

			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._labelControl1 = value;
			}
		}

		private DevExpress.XtraEditors.MarqueeProgressBarControl marqueeProgressBarControl1
		{
			get
			{
				return this._marqueeProgressBarControl1;
			}

			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._marqueeProgressBarControl1 = value;
			}
		}

		private DevExpress.XtraEditors.LabelControl Version
		{
			get
			{
				return this._Version;
			}

			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._Version = value;
			}
		}
	}
}
