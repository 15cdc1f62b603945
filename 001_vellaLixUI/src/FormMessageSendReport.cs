/*
 * Shows a fixed-size, read-only text report in a dialog. The constructor builds the designer
 * layout and then places the supplied message in a memo box that cannot take focus. The single OK
 * button closes the form with DialogResult.OK. On disposal the designer component container is
 * released before the base form cleans up.
 */
namespace vellaLix.UI
{
    using global::System;
    using global::System.Collections.Generic;
    using global::System.ComponentModel;
    using global::System.Diagnostics;
    using global::System.Drawing;
    using global::System.Runtime.CompilerServices;
    using global::System.Windows.Forms;
    using Microsoft.VisualBasic;
    using Microsoft.VisualBasic.CompilerServices;


    [DesignerGenerated]
    public class FormMessageSendReport : System.Windows.Forms.Form
    {
        // Form overrides dispose to clean up the component list.
        [DebuggerNonUserCode()]
        protected override void Dispose(bool disposing)
        {
            // The finally block makes the base form dispose itself even if releasing the component
            // container throws.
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

        // Required by the Windows Form Designer
        private System.ComponentModel.IContainer components;

        // NOTE: The following procedure is required by the Windows Form Designer
        // It can be modified using the Windows Form Designer.  
        // Do not modify it using the code editor.
        [DebuggerStepThrough()]
        private void InitializeComponent()
        {
            meMessage = new DevExpress.XtraEditors.MemoEdit();
            sbOK = new DevExpress.XtraEditors.SimpleButton();
            ((System.ComponentModel.ISupportInitialize)meMessage.Properties).BeginInit();
            SuspendLayout();
            // 
            // meMessage
            // 
            meMessage.Location = new System.Drawing.Point(13, 12);
            meMessage.Name = "meMessage";
            meMessage.Properties.AllowFocused = false;
            meMessage.Properties.ReadOnly = true;
            meMessage.Size = new System.Drawing.Size(341, 319);
            meMessage.TabIndex = 0;
            meMessage.UseOptimizedRendering = true;
            // 
            // sbOK
            // 
            sbOK.DialogResult = DialogResult.OK;
            sbOK.Location = new System.Drawing.Point(133, 339);
            sbOK.Name = "sbOK";
            sbOK.Size = new System.Drawing.Size(116, 31);
            sbOK.TabIndex = 1;
            sbOK.Text = "&OK";
            // 
            // FormMessageSendReport
            // 
            this.AutoScaleDimensions = new System.Drawing.SizeF(6f, 13f);
            this.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font;
            ClientSize = new System.Drawing.Size(366, 380);
            Controls.Add(sbOK);
            Controls.Add(meMessage);
            MaximizeBox = false;
            MinimizeBox = false;
            Name = "FormMessageSendReport";
            Text = "Message Sending Report";
            ((System.ComponentModel.ISupportInitialize)meMessage.Properties).EndInit();
            ResumeLayout(false);
        }

        internal virtual DevExpress.XtraEditors.MemoEdit meMessage
        {
            get
            {
                return this._meMessage;
            }

            // A synchronized instance setter locks on the form itself, so concurrent assignments
            // of the control are serialized; the getter takes no lock.
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                this._meMessage = value;
            }
        }

        private DevExpress.XtraEditors.MemoEdit _meMessage;
        internal virtual DevExpress.XtraEditors.SimpleButton sbOK
        {
            get
            {
                return this._sbOK;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                this._sbOK = value;
            }
        }

        private DevExpress.XtraEditors.SimpleButton _sbOK;

        /// <summary>
        /// The dialog shows whatever text is passed in; a null or empty message just leaves the
        /// memo blank.
        /// </summary>
        public FormMessageSendReport(string Message)
        {
            // InitializeComponent must run first because meMessage is null until it creates the
            // memo; the text is then set through the TextEdit base type.
            this.InitializeComponent();
            ((DevExpress.XtraEditors.TextEdit)this.meMessage).Text = Message;
        }
    }

}
