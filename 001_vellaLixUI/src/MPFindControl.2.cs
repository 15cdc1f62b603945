using System;
using System.ComponentModel;
using System.Drawing.Printing;
using System.Windows.Forms;
using DevExpress.XtraEditors;
using DevExpress.XtraGrid;
using DevExpress.XtraGrid.Columns;
using DevExpress.XtraGrid.Views.Base;

namespace vellaLix.UI
{
    public partial class MPFindControl : DevExpress.XtraGrid.Controls.FindControl
    {
        /// <summary>
        /// This method is executed when 'click' event is fired on the add referrer button
        /// </summary>
        private void btnAddReferrer_Click(object sender, EventArgs e)
        {

        }
    } // Class


    public class MPGridControl : DevExpress.XtraGrid.GridControl
    {
        public MPGridControl()
        {
        }

        protected override BaseView CreateDefaultView()
        {
            // The name must match MPGridView.ViewName and the registrator's ViewName, or the
            // lookup finds no view.
            return CreateView("MPGridView");
        }

        protected override void RegisterAvailableViewsCore(DevExpress.XtraGrid.Registrator.InfoCollection collection)
        {
            base.RegisterAvailableViewsCore(collection);
            collection.Add(new MPGridViewInfoRegistrator());
        }
    }

    [DesignerCategory("")]
    public class MPGridView : DevExpress.XtraGrid.Views.Grid.GridView
    {
        /// <summary>
        /// Passing null creates the view without a grid, as the designer does before attaching it.
        /// </summary>
        public MPGridView() : this(null)
        {
        }

        public MPGridView(DevExpress.XtraGrid.GridControl grid) : base(grid)
        {
        }

        // this view is required, to create the view via the CreateView method
        protected override string ViewName
        {
            get { return "MPGridView"; }
        }

        protected override DevExpress.XtraGrid.Controls.FindControl CreateFindPanel(object findPanelProperties)
        {
            // Every find panel this view opens is an MPFindControl, which is how the Add New
            // Referrer button reaches the grid.
            return new MPFindControl(this, findPanelProperties);
        }
    }

    public class MPGridViewInfoRegistrator : DevExpress.XtraGrid.Registrator.GridInfoRegistrator
    {
        public MPGridViewInfoRegistrator()
        {
        }

        // this method is required, to register your view in design mode
        public override string ViewName
        {
            get { return "MPGridView"; }
        }

        // this method is required, to create the view when the grid is created
        public override BaseView CreateView(DevExpress.XtraGrid.GridControl grid)
        {
            // The registrator ties the "MPGridView" name to this concrete type.
            return new MPGridView(grid);
        }
    }
}
