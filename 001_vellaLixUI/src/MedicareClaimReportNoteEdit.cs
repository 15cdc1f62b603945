/*
 * Edits the notes stored on the MedicareClaimHistory record behind one view row. The constructor
 * keeps the row and fills the label's placeholders, Load copies the row's ClaimNotes into the
 * memo, and OK writes the memo text back through a new unit of work; Cancel closes without saving.
 */
using System;
using System.Windows.Forms;
using System.Runtime.CompilerServices;
using DevExpress.XtraEditors;
using DevExpress.XtraEditors.DXErrorProvider;
using DevExpress.XtraLayout.Utils;

using DevExpress.XtraEditors.Controls;

using DevExpress.Xpo;
using vellaLix.Data;
using DevExpress.Data.Filtering;
using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;

namespace vellaLix.UI
{
    public partial class MedicareClaimReportNoteEdit : DevExpress.XtraEditors.XtraForm
    {

        /// <summary>
        /// Set in the constructor and read by Load and OK, so the passed object must be a
        /// ViewRecord with ClaimID, Client, ClaimNotes and MedicareClaimHistoryGUID columns.
        /// </summary>
        private DevExpress.Xpo.ViewRecord _claimRow;

        public MedicareClaimReportNoteEdit(object ClaimRow)
        {
            this.Load += MedicareClaimReportNoteEdit_Load;
            // This call is required by the designer.
            InitializeComponent();
            _claimRow = (ViewRecord)ClaimRow;
            // Must follow InitializeComponent, which sets the {0}/{1} template that Format fills.
            LabelControl1.Text = string.Format(LabelControl1.Text, _claimRow["ClaimID"], _claimRow["Client"]);
            this.StartPosition = FormStartPosition.CenterScreen;
        }
        private void MedicareClaimReportNoteEdit_Load(object sender, EventArgs e)
        {
            // Get record...
            object objNote = _claimRow["ClaimNotes"];
            // A DBNull note shows as empty text.
            if (Information.IsDBNull(objNote))
            {
                MedicareClaimReportNoteEditMemoEdit.Text = "";
            }
            else
            {
                MedicareClaimReportNoteEditMemoEdit.Text = Conversions.ToString(objNote);
            }
        }
        private void btnOK_Click(object sender, EventArgs e)
        {
            UnitOfWork uow = new UnitOfWork(XpoDefault.DataLayer);
            // Get record...
            object keyValue = _claimRow["MedicareClaimHistoryGUID"];
            // A null key becomes Guid.Empty.
            Guid historyKey = keyValue == null ? Guid.Empty : (Guid)keyValue;
            MedicareClaimHistory historyClaim = uow.GetObjectByKey<MedicareClaimHistory>(historyKey);
            historyClaim.ClaimNotes = MedicareClaimReportNoteEditMemoEdit.Text;
            // The commit comes before DialogResult is set, so the caller sees OK only after the
            // save returns.
            uow.CommitChanges();
            this.DialogResult = DialogResult.OK;
            this.Close();
        }

        private void btnCancel_Click(object sender, EventArgs e)
        {
            this.DialogResult = DialogResult.Cancel;
            this.Close();
        }
    }
}
