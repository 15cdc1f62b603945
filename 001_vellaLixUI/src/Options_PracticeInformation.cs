/*
 * Loads practice-wide settings into the editors, binds the location editors to a list of
 * locations, and writes everything back when changes are applied. Practice values come from the
 * application-level MPS settings object and from named options read and written through
 * CalteBex.Config. Location data, location types, postcodes and the division of general practice
 * come from the presenter. The presenter is only created in the Load handler, so LoadSettings and
 * ApplyChanges must run after Load.
 */
using System;
using DevExpress.Xpo;
using DevExpress.XtraEditors;
using Microsoft.VisualBasic.CompilerServices;
using vellaLix.Data;
using vellaLix.MPPresenter;

namespace vellaLix.UI
{
    public partial class Options_PracticeInformation : XtraUserControl, IOptions_PracticeInformation
    {
        private Options_PracticeInformationPresenter presenter;

        /// <summary>
        /// Data bindings are added on every call, so calling this twice on the same control binds a
        /// property a second time, which WinForms rejects with an exception.
        /// </summary>
        public void LoadSettings()
        {
            // Setting up the value for each for the various options on this page

            GetLocations();
            GetDivisionOfGeneralPractice();
            GetPostcodes();
            // SETUP PRACTICE INFORMATION

            MPSettings practiceInfo = My.MyApplication.MPS;
            // The ABN is read only from MPS, although SaveSettings also writes it to the
            // "Bank_ABN" option.
            PracticeHealthIdentifierTextEdit.EditValue = practiceInfo.PracticeHPIO;
            txtABN.Text = practiceInfo.ABN;
            practiceInfo = null;
            if (string.IsNullOrEmpty(txtABN.Text))
            {
                txtABN.Text = My.MyApplication.MPS.ABN;
            }

            // A missing option reads as an empty string, except PracticeName, which defaults to
            // "Not Set", and GSTRate, which defaults to "10".
            teBankName.Text = CalteBex.Config.getDBOptionValue("Bank_Name", "");
            teBankSuburb.Text = CalteBex.Config.getDBOptionValue("Bank_Suburb", "");
            teBSBNumber.Text = CalteBex.Config.getDBOptionValue("Bank_BSB", "");
            teBankAccountNumber.Text = CalteBex.Config.getDBOptionValue("Bank_Account_Number", "");
            teBankAccountName.Text = CalteBex.Config.getDBOptionValue("Bank_Account_Name", "");
            PracticeNameTextEdit.EditValue = CalteBex.Config.getDBOptionValue("PracticeName", "Not Set");
            txtGSTRate.EditValue = CalteBex.Config.getDBOptionValue("GSTRate", "10");
            txtNDISRegistrationNumber.EditValue = CalteBex.Config.getDBOptionValue("NDISRegistrationNumber", "");


            // SETUP LOCATIONS
            LocationTextEdit.DataBindings.Add("EditValue", LocationsBindingSource, "Location");
            // Each location editor is bound to the current item of LocationsBindingSource, so
            // moving with LocationsDataNavigator refreshes all of these editors together.
            LocationAddressLine1TextEdit.DataBindings.Add("EditValue", LocationsBindingSource, "LocationAddressLine1");
            LocationAddressLine2TextEdit.DataBindings.Add("EditValue", LocationsBindingSource, "LocationAddressLine2");

            // assign to LUE
            PostcodeIDLookUpEdit.DataBindings.Add("EditValue", LocationsBindingSource, "Postcode!");
            LocationPhoneTextEdit.DataBindings.Add("EditValue", LocationsBindingSource, "LocationPhone");
            LocationFaxTextEdit.DataBindings.Add("EditValue", LocationsBindingSource, "LocationFax");
            LocationEmailTextEdit.DataBindings.Add("EditValue", LocationsBindingSource, "LocationEmail");
            LocationColourColorEdit.DataBindings.Add("EditValue", LocationsBindingSource, "LocationColour");
            txtLocationAbbreviation.DataBindings.Add("EditValue", LocationsBindingSource, "LocationAbbreviation");
            ddLocationType.DataBindings.Add("EditValue", LocationsBindingSource, "LocationTypeCode");
            chkLocationInactive.DataBindings.Add("EditValue", LocationsBindingSource, "LocationInactive");
            LocationIDTextEdit.DataBindings.Add("EditValue", LocationsBindingSource, "LocationID");
        }

        /// <summary>
        /// The HPI-O and ABN go into the MPS object; the other values are written as named options,
        /// with the ABN stored both ways.
        /// </summary>
        public void SaveSettings()
        {
            MPSettings practiceInfo = My.MyApplication.MPS;
            practiceInfo.PracticeHPIO = Conversions.ToString(PracticeHealthIdentifierTextEdit.EditValue);
            practiceInfo.ABN = txtABN.Text;
            CalteBex.Config.setDBOptionValue("Bank_ABN", txtABN.Text);
            CalteBex.Config.setDBOptionValue("Bank_Name", teBankName.Text);
            CalteBex.Config.setDBOptionValue("Bank_Suburb", teBankSuburb.Text);
            CalteBex.Config.setDBOptionValue("Bank_BSB", teBSBNumber.Text);
            CalteBex.Config.setDBOptionValue("Bank_Account_Number", teBankAccountNumber.Text);
            CalteBex.Config.setDBOptionValue("Bank_Account_Name", teBankAccountName.Text);
            CalteBex.Config.setDBOptionValue("GSTRate", txtGSTRate.Text);
            CalteBex.Config.setDBOptionValue("PracticeName", PracticeNameTextEdit.Text);
            CalteBex.Config.setDBOptionValue("NDISRegistrationNumber", txtNDISRegistrationNumber.Text);
        }

        public bool ApplyChanges()
        {
            try
            {
                // EndEdit runs first so that a value still being edited on the current location is
                // committed before the presenter applies the location changes.
                LocationsBindingSource.EndEdit();
                presenter.ApplyChanges();
                UpdateDivisionOfGP();
                SaveSettings();


            }
            catch (Exception ex)
            {
                
            }
            return default;
        }
        private void GetLocations()
        {
            // Binding is suspended while the data source is replaced, so the bound editors do not
            // react while the change is in progress.
            LocationsBindingSource.SuspendBinding();
            LocationsBindingSource.DataSource = presenter.ModelLocations;
            LocationsBindingSource.ResumeBinding();

            ddLocationType.Properties.DataSource = presenter.ModelLocationTypes;
            // The code is used as both the value and the display text, so the drop-down lists
            // location type codes.
            ddLocationType.Properties.ValueMember = "LocationTypeCode";
            ddLocationType.Properties.DisplayMember = "LocationTypeCode";
        }

        public XPCollection<Postcode> PostcodeList
        {
            set
            {
                PostcodeIDLookUpEdit.Properties.DataSource = value;
            }
        }

        private void GetDivisionOfGeneralPractice()
        {
            _divisionOfGeneralPractice = presenter.GetDivisionOfGeneralPractice();
            // Setting Text raises TextChanged, which stores the same text in the field again, so
            // the box and the field start out equal.
            txtDivisionOfGP.Text = _divisionOfGeneralPractice;
        }

        private void PracticeHPIOTextEdit_Validating(object sender, System.ComponentModel.CancelEventArgs e)
        {
            var argControl = (BaseEdit)PracticeHealthIdentifierTextEdit;
            var argProvider = OptionsErrorProvider;
            // The helper gets the control and the error provider by reference and is not passed e,
            // so it can show an error but cannot cancel the focus change.
            HIServiceFormHelper.Validate_HealthIdentifier(ref argControl, ref argProvider, true);
            OptionsErrorProvider = argProvider;
        }

        private void LocationTextEdit_Validating(object sender, System.ComponentModel.CancelEventArgs e)
        {
            var argControl = (BaseEdit)LocationTextEdit;
            var argProvider = OptionsErrorProvider;
            FormHelperModule.Validate_EmptyStringRule(ref argControl, ref argProvider);
            OptionsErrorProvider = argProvider;
        }

        private void PostcodeIDLookUpEdit_Validating(object sender, System.ComponentModel.CancelEventArgs e)
        {
            var argControl = (BaseEdit)PostcodeIDLookUpEdit;
            var argProvider = OptionsErrorProvider;
            // The postcode lookup is checked with the same empty-string rule as the location name.
            FormHelperModule.Validate_EmptyStringRule(ref argControl, ref argProvider);
            OptionsErrorProvider = argProvider;
        }

        private string _divisionOfGeneralPractice;

        public string DivisionOfGeneralPractice
        {
            get
            {
                return _divisionOfGeneralPractice;
            }
            set
            {
                _divisionOfGeneralPractice = value;
            }
        }

        private void txtDivisionOfGP_TextChanged(object sender, EventArgs e)
        {
            // Keeps the backing field in step with what the user types, so
            // DivisionOfGeneralPractice returns the current text.
            _divisionOfGeneralPractice = txtDivisionOfGP.Text;
        }

        private void Options_PracticeInformation_Load(object sender, EventArgs e)
        {
            // Every other method that uses the presenter depends on this line having run first.
            presenter = new Options_PracticeInformationPresenter(this);
        }

        private void GetPostcodes()
        {
            this.PostcodeList = presenter.ModelPostcodes;
        }

        private void UpdateDivisionOfGP()
        {
            presenter.Update_DivisionOfGP();
        }
    }
}
