/*
 * Shows a dialog listing image files from the configured body chart folder and returns the chosen
 * file's full path through SelectedBodyChart. On load it fills the checked list, preselects the
 * default chart, and closes at once when there is nothing to choose: with Cancel if no image is
 * found, or with OK if exactly one is found. Otherwise OK or a double-click stores the highlighted
 * item's value and closes with OK, while Cancel closes with Cancel.
 */
using System;
using System.IO;
using System.Windows.Forms;
using DevExpress.XtraEditors;
using Microsoft.VisualBasic.CompilerServices;

namespace vellaLix.UI
{
	public partial class SelectBodyChart
	{
        /// <summary>
        /// Matched by a substring test against the lowercased extension, so ".PNG" becomes ".png"
        /// and is found in this list.
        /// </summary>
        const string extensionList = ".jpg;.jpeg;.png;.bmp;";
        string _SelectedBodyChart;
        public SelectBodyChart()
		{
            Load += SelectBodyChart_Load;
			InitializeComponent();
		}
        public string SelectedBodyChart
        {
            get { return _SelectedBodyChart; }
            set { _SelectedBodyChart = value; }
        }

        private void SelectBodyChart_Load(object sender, EventArgs e)
        {
            Icon = My.Resources.Resources.bpa;
            foreach (string f in My.MyProject.Computer.FileSystem.GetFiles(My.MyApplication.MPS.BodyChartFolder))
            {
                System.IO.FileInfo fInfo = My.MyProject.Computer.FileSystem.GetFileInfo(f);
                if (extensionList.Contains(fInfo.Extension.ToLower()))
                {
                    // The item's value is the full path and its text is just the file name, so
                    // SelectedValue later yields the full path.
                    chkFileList.Items.Add(f, fInfo.Name, CheckState.Unchecked, true);
                }
            }
            if (chkFileList.Items.Count == 0)
            {
                DevExpress.XtraEditors.XtraMessageBox.Show("No Body Chart Images can be found.  Please select a default Image in Options > Client Details", "No Image Found", MessageBoxButtons.OK, MessageBoxIcon.Information);
                this.DialogResult = DialogResult.Cancel;
                this.Close();
            }
            else
            {
                // Preselection matches by value, so the default chart must be stored as the same
                // full path.
                chkFileList.SelectedValue = My.MyApplication.MPS.DefaultBodyChart;
                if(chkFileList.Items.Count == 1)
                {
                    chkFileList.SelectedIndex = 0;
                    chkFileList.Items[0].CheckState = CheckState.Checked;
                    SelectedBodyChart = Conversions.ToString(chkFileList.SelectedValue);
                    this.DialogResult = DialogResult.OK;
                    this.Close();
                }
            }
        }

        private void chkFileList_DoubleClick(object sender, EventArgs e)
        {
            SelectAndClose();
        }

        private void SelectAndClose()
        {
            // Reads the highlighted item's value; the check boxes play no part in the result.
            SelectedBodyChart = Conversions.ToString(chkFileList.SelectedValue);
            this.DialogResult = DialogResult.OK;
            this.Close();
        }
        private void btnOK_Click(object sender, EventArgs e)
        {
            SelectAndClose();
        }

        private void btnCancel_Click(object sender, EventArgs e)
        {
            this.DialogResult = DialogResult.Cancel;
            this.Close();
        }
    }
}
