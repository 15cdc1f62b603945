/*
 * Modal dialog that lets the user pick a new invoice status from a radio group. The caller chooses
 * which statuses can be selected and sets the label text. The caller should call SetInitialValues
 * before showing the form, then read NewStatusValue after an OK result and compare it with
 * InitialValue.
 */
using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;
using System;

namespace vellaLix.UI
{
    public partial class InvoiceStatusView
    {

        private int _statusValue;
        private int _initialValue;


        public InvoiceStatusView()
        {
            InitializeComponent();
        }

        public void SetInitialValues(int CurrentValue, bool Draft, bool AwaitingPayment, bool Paid, bool Void, bool Deleted, string LabelText)
        {
            InitialValue = CurrentValue;
            NewStatusValue = CurrentValue;
            rgrpStatus.EditValue = InitialValue;
            // The handler is attached after the start value is selected and NewStatusValue is
            // already seeded, so NewStatusValue equals InitialValue until the user picks another
            // item.
            rgrpStatus.EditValueChanged += rgrpStatus_EditValueChanged;

            // The indexes follow the designer's item order, so index 1 is "Awaiting Payment" with
            // value 3, and no item has value 2.
            rgrpStatus.Properties.Items[0].Enabled = Draft;
            rgrpStatus.Properties.Items[1].Enabled = AwaitingPayment;
            rgrpStatus.Properties.Items[2].Enabled = Paid;
            rgrpStatus.Properties.Items[3].Enabled = Void;
            rgrpStatus.Properties.Items[4].Enabled = Deleted;

            LabelControl1.Text = LabelText;
        }

        private void rgrpStatus_EditValueChanged(object sender, EventArgs e)
        {
            NewStatusValue = Conversions.ToInteger(rgrpStatus.EditValue);
        }

        private void Cancel_Button_Click(object sender, EventArgs e)
        {
            DialogResult = System.Windows.Forms.DialogResult.Cancel;
            Close();
        }

        private void btnOK_Click(object sender, EventArgs e)
        {
            // Setting DialogResult before Close makes ShowDialog return OK to the caller.
            DialogResult = System.Windows.Forms.DialogResult.OK;
            Close();
        }

        public int NewStatusValue
        {
            get
            {
                return _statusValue;
            }
            set
            {
                _statusValue = value;
            }
        }

        public int InitialValue
        {
            get
            {
                return _initialValue;
            }
            set
            {
                _initialValue = value;
            }
        }
    }
}
