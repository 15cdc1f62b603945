/*
 * Shows a modal alert listing client rows in a grid below a header and explanatory text.
 */
using System.Data;

namespace vellaLix.UI
{
    public partial class HealthIdentifierAlertForm
    {
        public HealthIdentifierAlertForm()
        {
            InitializeComponent();
        }

        public void Display(string BlurbHeader, string Blurb, DataTable data)
        {
            {
                // Binds the table directly with an empty DataMember and fits columns to the data
                // before ShowDialog blocks.
                var withBlock = GridClientInfo;
                withBlock.DataMember = "";
                withBlock.DataSource = data;
                GridView1.BestFitColumns();
            }

            this.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent;
            this.LabelBlurbHeader.Text = BlurbHeader;
            LabelBlurb.Text = Blurb;
            this.ShowDialog();
        }
    }
}
