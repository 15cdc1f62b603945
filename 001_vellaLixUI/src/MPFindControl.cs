/*
 * Extends the grid's find panel. The constructor taking a view and properties builds the base
 * panel, then InitializeComponent adds an add-referrer button to its layout, hides the
 * close-button item and sizes the panel to 571 by 52.
 */
using System.ComponentModel;
using System.Diagnostics;
using DevExpress.XtraGrid;
using DevExpress.XtraGrid.Views.Base;

namespace vellaLix.UI
{
    public partial class MPFindControl
    {
        /// <summary>
        /// This constructor skips InitializeComponent, so it never creates the add-referrer button.
        /// </summary>
        public MPFindControl() : base()
        {
                
        }

        /// <summary>
        /// base(view, properties) runs before this body, so InitializeComponent adjusts inherited
        /// items such as teFind and layoutControl1 after the base constructor has run.
        /// </summary>
        public MPFindControl(ColumnView view, object properties) : base(view, properties)
        {
                
            //This call is required by the designer.
            InitializeComponent();

            //Add any initialization after the InitializeComponent() call.
                
        }

        //NOTE: The following procedure is required by the Designer
        //It can be modified using the Designer.  
        //Do not modify it using the code editor.
        [DebuggerStepThrough()]
        private void InitializeComponent()
        {
            this.btnAddReferrer = new DevExpress.XtraEditors.SimpleButton();
            this.LayoutControlItem1 = new DevExpress.XtraLayout.LayoutControlItem();
            ((System.ComponentModel.ISupportInitialize)(this.lciCloseButton)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.teFind.Properties)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.lciFind)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.layoutControl1)).BeginInit();
            this.layoutControl1.SuspendLayout();
            ((System.ComponentModel.ISupportInitialize)(this.lciFindButton)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.lciClearButton)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.lcGroupMain)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.LayoutControlItem1)).BeginInit();
            this.SuspendLayout();
            //
            //btClear
            //
            this.btClear.Location = new System.Drawing.Point(352, 15);
            //
            //lciCloseButton
            //
            this.lciCloseButton.Location = new System.Drawing.Point(404, 0);
            this.lciCloseButton.Size = new System.Drawing.Size(20, 32);
            //
            //btClose
            //
            this.btClose.Location = new System.Drawing.Point(416, 12);
            this.btClose.Size = new System.Drawing.Size(16, 28);
            //
            //teFind
            //
            this.teFind.Location = new System.Drawing.Point(12, 16);
            this.teFind.Size = new System.Drawing.Size(272, 20);
            //
            //lciFind
            //
            this.lciFind.Location = new System.Drawing.Point(0, 0);
            this.lciFind.Size = new System.Drawing.Size(276, 32);
            //
            //layoutControl1
            //
            this.layoutControl1.Controls.Add(this.btnAddReferrer);
            this.layoutControl1.HiddenItems.AddRange(new DevExpress.XtraLayout.BaseLayoutItem[] {
                this.lciCloseButton});
            this.layoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = new System.Drawing.Rectangle(86, 121, 1936, 1056);
            this.layoutControl1.OptionsView.UseSkinIndents = false;
            this.layoutControl1.Size = new System.Drawing.Size(571, 52);
            this.layoutControl1.Controls.SetChildIndex(this.btClear, 0);
            this.layoutControl1.Controls.SetChildIndex(this.btFind, 0);
            this.layoutControl1.Controls.SetChildIndex(this.btClose, 0);
            this.layoutControl1.Controls.SetChildIndex(this.teFind, 0);
            this.layoutControl1.Controls.SetChildIndex(this.btnAddReferrer, 0);
            //
            //btFind
            //
            this.btFind.Location = new System.Drawing.Point(288, 15);
            //
            //lciFindButton
            //
            this.lciFindButton.Location = new System.Drawing.Point(276, 0);
            this.lciFindButton.Size = new System.Drawing.Size(64, 32);
            //
            //lciClearButton
            //
            this.lciClearButton.Location = new System.Drawing.Point(340, 0);
            this.lciClearButton.Size = new System.Drawing.Size(64, 32);
            //
            //lcGroupMain
            //
            this.lcGroupMain.Items.AddRange(new DevExpress.XtraLayout.BaseLayoutItem[] {
                this.LayoutControlItem1});
            this.lcGroupMain.Name = "Root";
            this.lcGroupMain.OptionsItemText.TextToControlDistance = 5;
            this.lcGroupMain.Size = new System.Drawing.Size(571, 52);
            this.lcGroupMain.Text = "Root";
            //
            //btnAddReferrer
            //
            this.btnAddReferrer.Image = global::vellaLix.UI.My.Resources.Resources.add_16;
            this.btnAddReferrer.Location = new System.Drawing.Point(439, 15);
            this.btnAddReferrer.Name = "btnAddReferrer";
            this.btnAddReferrer.Size = new System.Drawing.Size(117, 22);
            this.btnAddReferrer.StyleController = this.layoutControl1;
            this.btnAddReferrer.TabIndex = 8;
            this.btnAddReferrer.Text = "Add New Referrer";
            //
            //LayoutControlItem1
            //
            this.LayoutControlItem1.Control = this.btnAddReferrer;
            this.LayoutControlItem1.CustomizationFormText = "LayoutControlItem1";
            this.LayoutControlItem1.Location = new System.Drawing.Point(424, 0);
            this.LayoutControlItem1.MaxSize = new System.Drawing.Size(127, 32);
            this.LayoutControlItem1.MinSize = new System.Drawing.Size(127, 32);
            this.LayoutControlItem1.Name = "LayoutControlItem1";
            this.LayoutControlItem1.Size = new System.Drawing.Size(127, 32);
            this.LayoutControlItem1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom;
            this.LayoutControlItem1.Text = "LayoutControlItem1";
            this.LayoutControlItem1.TextSize = new System.Drawing.Size(0, 0);
            this.LayoutControlItem1.TextToControlDistance = 0;
            this.LayoutControlItem1.TextVisible = false;
            //
            //MPFindControl
            //
            this.AutoScaleDimensions = new System.Drawing.SizeF(6.0f, 13.0f);
            this.Name = "MPFindControl";
            this.Size = new System.Drawing.Size(571, 52);
            ((System.ComponentModel.ISupportInitialize)(this.lciCloseButton)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.teFind.Properties)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.lciFind)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.layoutControl1)).EndInit();
            this.layoutControl1.ResumeLayout(false);
            ((System.ComponentModel.ISupportInitialize)(this.lciFindButton)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.lciClearButton)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.lcGroupMain)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.LayoutControlItem1)).EndInit();
            this.ResumeLayout(false);
        }
    }
}
