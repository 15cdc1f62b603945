/*
 * Shows one fee-schedule item, found by item code, in a read-only dialog and hands its fees back
 * to the caller. On load the code is first looked up as an MBS record and, failing that, as a DVA
 * allied health item; if neither exists the form cancels itself. Update copies the displayed
 * values into the public ...ToSet properties and closes with OK, while Close or a missing item
 * closes with Cancel, so the caller should read those properties only after an OK result. Which
 * properties get filled depends on which record was found.
 */
using System;
using System.ComponentModel;
using System.Windows.Forms;
using Microsoft.VisualBasic;
using DevExpress.Xpo;
using vellaLix;
using vellaLix.Data;

namespace vellaLix.UI
{
    public partial class MBSLookup
    {
        /// <summary>
        /// Set only by Update on the MBS path, where it takes the edit value of the 85% benefit
        /// box.
        /// </summary>
        private object _benefitFeeToSet;

        private string _itemCode;

        private MBS _mbsRecord;
        private DVAAlliedHealthItems _dvaRecord;

        public MBSLookup(string ItemCode)
        {
            Load += MBSLookup_Load;
            InitializeComponent();
            // Kept for MBSLookup_Load, which runs later when the form is shown rather than during
            // construction.
            _itemCode = ItemCode;
        }

        private void MBSLookup_Load(System.Object sender, System.EventArgs e)
        {
            UnitOfWork uow = new UnitOfWork(XpoDefault.DataLayer);
            // MBS is tried first, so a code present in both tables shows the MBS item; a key that
            // is not found gives null.
            _mbsRecord = uow.GetObjectByKey<MBS>(_itemCode);
            if (Information.IsNothing(_mbsRecord))
            {
                _dvaRecord = uow.GetObjectByKey<DVAAlliedHealthItems>(_itemCode);
                if (Information.IsNothing(_dvaRecord))
                {
                    // no record of this item
                    DialogResult = DialogResult.Cancel;
                    Close();
                    return;
                }

                // On the DVA path the benefit boxes stay empty and the schedule fee box holds the
                // DVA fee, which Update returns as DVAFeeToSet.
                txtScheduleFee.Text = _dvaRecord.Fee.ToString();
                txtItemCode.Text = _dvaRecord.ItemNum;
                txtDescription.Text = _dvaRecord.ItemDescription;
            }
            else
            {
                txtBenefit75.Text = _mbsRecord.Benefit75;
                txtBenefit85.Text = _mbsRecord.Benefit85;
                txtScheduleFee.Text = _mbsRecord.ScheduleFee;
                txtItemCode.Text = _mbsRecord.ItemNum;
                txtDescription.Text = _mbsRecord.Description;
            }
        }

        public object BenefitFeeToSet
        {
            get
            {
                return _benefitFeeToSet;
            }

            set
            {
                _benefitFeeToSet = value;
            }
        }

        private object _ScheduleFeeToSet;

        public object ScheduleFeeToSet
        {
            get
            {
                return _ScheduleFeeToSet;
            }

            set
            {
                _ScheduleFeeToSet = value;
            }
        }

        private object _DVAFeeToSet;

        public object DVAFeeToSet
        {
            get
            {
                return _DVAFeeToSet;
            }

            set
            {
                _DVAFeeToSet = value;
            }
        }

        private void SimpleButton1_Click(object sender, EventArgs e)
        {
            DialogResult = DialogResult.Cancel;
            Close();
        }

        private void btnUpdate_Click(object sender, EventArgs e)
        {
            // A null DVA record here means the MBS record was loaded, because Load closes the form
            // when neither record is found.
            if (Information.IsNothing(_dvaRecord))
            {
                // MBS item. Return 85% and Schedule
                BenefitFeeToSet = txtBenefit85.EditValue;
                ScheduleFeeToSet = txtScheduleFee.EditValue;
            }
            else
            {
                // DVA item. Return DVA fee.
                DVAFeeToSet = txtScheduleFee.EditValue;
            }

            DialogResult = DialogResult.OK;
            Close();
        }
    }
}
