/*
 * Runs the dialog that creates a new client record. On load it commits a placeholder Client
 * through the presenter's unit of work, so a real ClientGUID exists before the access grid, the
 * health identifier lookup and the referral lists are bound to it. OK validates the fields through
 * the shared ErrorProvider, checks the client ID and the primary practitioner, then copies the
 * form onto that placeholder and commits it. Closing with any DialogResult other than OK deletes
 * the placeholder and resets the next client ID. Load must run before OK or FormClosing touch
 * _client.
 */
using System;
using System.Runtime.CompilerServices;
using System.Windows.Forms;
using DevExpress.XtraEditors;
using DevExpress.XtraEditors.Controls;
using DevExpress.XtraEditors.DXErrorProvider;
using DevExpress.XtraGrid.Views.Base;
using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;
using CalteBex;
using MPSync;
using vellaLix;
using vellaLix.Data;
using vellaLix.MPPresenter;

namespace vellaLix.UI
{
	public partial class ClientNew : DevExpress.XtraEditors.XtraForm, vellaLix.MPPresenter.IClientNew, vellaLix.MPPresenter.IClientAccess
	{
		internal virtual DevExpress.XtraLayout.EmptySpaceItem EmptySpaceItem2 { get; set; }

		internal virtual DevExpress.XtraEditors.LookUpEdit ddReferredByClient { get; set; }

		internal virtual DevExpress.XtraLayout.LayoutControlItem LayoutControlItem34 { get; set; }

		internal virtual DevExpress.XtraLayout.EmptySpaceItem EmptySpaceItem6 { get; set; }

		/// <summary>
		/// Built in ClientNew_Load, made read-only there and hosted inside ClientAccessPopup.
		/// </summary>
		internal virtual ClientAccessGrid ClientAccess { get; set; }

		public ClientNew()
		{
			FormClosing += ClientNew_FormClosing;
			Load += ClientNew_Load;
			// Per-user folder: the user-files root joined with the current user's ID. It is
			// computed before InitializeComponent runs.
			userDir = System.IO.Path.Combine(My.MyApplication.MPS.UserFiles, My.MyApplication.CurrentUser.UserID.ToString());
			InitializeComponent();
			Icon = My.Resources.Resources.bpa;
			LoadLayout();
			presenter = new vellaLix.MPPresenter.ClientNewPresenter((MPPresenter.IClientNew)this);
			ApplicationEnums.CheckDefaultIDGenerationOptions();
			// The option is lower-cased and compared with "true", so "TRUE" also counts. Any other
			// value, including the empty default, leaves the ID editable.
			if (!Config.getDBOptionValue("AutoGenerateClientID", "").ToLower().Equals("true"))
			{
				this.txtFriendlyClientID.Enabled = true;
			}
			else
			{
				this.txtFriendlyClientID.Enabled = false;
			}
			// The presenter proposes an ID in both modes. When auto-generation is on, the box is
			// disabled and the user cannot change the ID.
			this.txtFriendlyClientID.Text = this.presenter.GetNewClientID();
		}

		private void btnOK_Click(object sender, EventArgs e)
		{
			// Kept so the finally block can restore the cursor whichever exit path is taken.
			Cursor defaultCursor = Cursor.Current;
			try
			{
				((DevExpress.XtraBars.BarItem)((MainForm)My.MyProject.Application.OpenForms["MainForm"]).statBarLeft).Caption = "Saving Client...";
				Cursor.Current = Cursors.WaitCursor;
				// Errors from an earlier OK attempt are cleared so they cannot block this one.
				ErrorProvider.ClearErrors();
				// The helpers take the editor and the provider by ref, so both are copied into
				// locals and the provider is written back after each call.
				DevExpress.XtraEditors.BaseEdit argEdit = MedicareNumberTextEdit;
				var argprov = this.ErrorProvider;
				vellaLix.UI.HIServiceFormHelper.Validate_MedicareNumber(ref argEdit, ref argprov, true);
				this.ErrorProvider = argprov;
				DevExpress.XtraEditors.BaseEdit argEdit1 = MedicareReferenceNumberList;
				var argprov1 = this.ErrorProvider;
				vellaLix.UI.HIServiceFormHelper.Validate_MedicareReferenceNumber(ref argEdit1, ref argprov1, true);
				this.ErrorProvider = argprov1;
				DevExpress.XtraEditors.BaseEdit argEdit2 = DVANumberTextEdit;
				var argprov2 = this.ErrorProvider;
				vellaLix.UI.HIServiceFormHelper.Validate_DvaCardNumber(ref argEdit2, ref argprov2, true);
				this.ErrorProvider = argprov2;
				ValidatePhoneAndEmail();
				ValidateHealthIdentifier();
				// Every validator above only adds errors, so a single failed check stops the save
				// here.
				if (this.ErrorProvider.HasErrors == true)
				{
					XtraMessageBox.Show("Please correct all errors.", "New Client", MessageBoxButtons.OK, MessageBoxIcon.Hand);
					return;
				}
				string strID = txtFriendlyClientID.Text;
				// An empty ID skips the uniqueness check and is saved as entered.
				if (strID.Length > 0 && ValidateClientID(strID) == false)
				{
					XtraMessageBox.Show(string.Format("Client ID must be unique - ID: {0} already exists in the database. Please enter another.", strID), "Duplicate Client ID detected", MessageBoxButtons.OK, MessageBoxIcon.Hand);
					return;
				}
				bool blnPrimaryPractitionerFound = false;
				// At least one permitted user with a non-null User must be flagged
				// PrimaryPractitioner. Entries without a User are ignored.
				foreach (ClientAccess item in this.PermittedUsers)
				{
					if (!(item.User is null))
					{
						if (item.PrimaryPractitioner == true)
							blnPrimaryPractitionerFound = true;
					}
				}
				if (!blnPrimaryPractitionerFound)
				{
					XtraMessageBox.Show("Please set the Primary Practitioner before proceeding.", "No Primary Practitioner selected", MessageBoxButtons.OK, MessageBoxIcon.Hand);
					return;
				}
				// If the lookup holds an unverified identifier and the discard prompt returns
				// false, the form stays open without saving.
				if (this.hiLookup.HasUnverifiedHealthIdentifier() && !this.hiLookup.PromptDiscardUnverifiedHealthIdentifier())
					return;
				// DialogResult is set to OK only after AddClient returns, so FormClosing keeps the
				// record rather than deleting it.
				AddClient();
				DialogResult = DialogResult.OK;
				Close();
			}
			catch (Exception ex)
			{
				var argEx = ex;
				XtraMessageBox.Show(argEx.Message, "Error adding New Client...", MessageBoxButtons.OK, MessageBoxIcon.Hand);
			}
			finally
			{
				((DevExpress.XtraBars.BarItem)((MainForm)My.MyProject.Application.OpenForms["MainForm"]).statBarLeft).Caption = "Ready...";
				// The status bar caption and the cursor are restored on success, early return or
				// error alike.
				Cursor.Current = defaultCursor;
			}
		}

		/// <summary>
		/// Adds an error only when the database option is "true" (any case) and the lookup has no
		/// verified identifier.
		/// </summary>
		private void ValidateHealthIdentifier()
		{
			if (Config.getDBOptionValue("HIService_ClientHealthIdentifierRequired", "").ToLower().Equals("true") && this.hiLookup.VerifiedHealthIdentifier is null)
			{
				this.ErrorProvider.SetError(HealthIdentifierTextEdit, "A verified health identifier is required");
			}
		}

		private bool ValidateClientID(string ID)
		{
			return this.presenter.ValidateClientID(ID);
		}

		/// <summary>
		/// Also checks the required names and the address. For example, SMS checked with an empty
		/// phone number puts an error on PhoneNoTextEdit. The single &amp; operators evaluate both
		/// sides, so IsMobilePhoneTypeSelected runs its query even when SMS is unchecked.
		/// </summary>
		private void ValidatePhoneAndEmail()
		{
			if (string.IsNullOrEmpty(FirstNameTextEdit.Text))
				this.ErrorProvider.SetError(FirstNameTextEdit, "First name is required");
			if (string.IsNullOrEmpty(LastNameTextEdit.Text))
				this.ErrorProvider.SetError(LastNameTextEdit, "Last name is required");
			if (SMS_ReminderCheckEdit.Checked == true & PhoneNoTextEdit.Text == string.Empty)
				this.ErrorProvider.SetError(PhoneNoTextEdit, "SMS Reminder Required, but no Phone Number supplied");
			if (Email_ReminderCheckEdit.Checked == true & EmailAddressTextEdit.Text == string.Empty)
				this.ErrorProvider.SetError(EmailAddressTextEdit, "Email Reminder Required, but no EmailAddress supplied");
			if (SMS_ReminderCheckEdit.Checked == true & !IsMobilePhoneTypeSelected())
				this.ErrorProvider.SetError(PhoneTypeIDLookUpEdit, "SMS Reminder Required, but the Phone Type selected is not a Mobile Phone");
			if (Phone_ReminderCheckEdit.Checked == true && PhoneTypeIDLookUpEdit.EditValue is null)
				this.ErrorProvider.SetError(PhoneTypeIDLookUpEdit, "Phone Reminder Required, but no Phone Type selected");
			if (PhoneNoTextEdit.Text != "" & PhoneTypeIDLookUpEdit.EditValue is null)
				this.ErrorProvider.SetError(PhoneTypeIDLookUpEdit, "Phone number entered, but no Phone Type selected");
			if (PhoneNoTextEdit.Text == "" & PhoneTypeIDLookUpEdit.EditValue != null)
				this.ErrorProvider.SetError(PhoneNoTextEdit, "Phone Type selected, but no Phone Number entered");
			// Text in either address line requires a suburb/postcode selection.
			if ((teAddressLine1.Text != "" | teAddressLine2.Text != "") & lueSuburb.EditValue is null)
				this.ErrorProvider.SetError(lueSuburb, "Entered an address, but no Post Code selected");
		}

		/// <summary>
		/// Reloads the selected PhoneType by its GUID through the presenter's unit of work and
		/// reads IsMobilePhoneType. No selection returns false.
		/// </summary>
		private bool IsMobilePhoneTypeSelected()
		{
			if (PhoneTypeIDLookUpEdit.EditValue is null)
			{
				return false;
			}
			else
			{
				return presenter.Uow.FindObject<PhoneType>(DevExpress.Data.Filtering.CriteriaOperator.Parse("PhoneTypeGUID = ?", ((PhoneType)(PhoneTypeIDLookUpEdit.EditValue)).PhoneTypeGUID)).IsMobilePhoneType;
			}
		}

		/// <summary>
		/// Any close that did not set OK (Cancel, the close box, or a failed save) removes the
		/// placeholder client committed in Load.
		/// </summary>
		private void ClientNew_FormClosing(object sender, FormClosingEventArgs e)
		{
			if (DialogResult != DialogResult.OK)
			{
				this.presenter.ResetNextClientID();
				this.presenter.Uow.Delete(_client);
				this.presenter.Uow.CommitChanges();
			}
		}

		private void ClientNew_Load(object sender, EventArgs e)
		{
			// The placeholder is committed at once so its GUID exists in the database for the
			// grid, the lookup and the referral query below. AddClient later overwrites the
			// "DeleteMe" names.
			_client = new Client(presenter.Uow);
			_client.FirstName = "DeleteMe";
			_client.LastName = "DeleteMe";
			this.presenter.Uow.CommitChanges();
			ClientGUID = _client.ClientGUID;

			// The grid is given this form and loads its data before it is made read-only and
			// placed in the popup.
			ClientAccess = new ClientAccessGrid(this);
			ClientAccess.LoadData();
			ClientAccess.gvPermitted.OptionsBehavior.Editable = false;
			ClientAccessPopup.Controls.Add(ClientAccess);
			// Created after ClientAccess exists, because the access presenter is constructed
			// against this form.
			this.presenterClientAccess = new vellaLix.MPPresenter.ClientAccessPresenter(this, true);
			// The lookup reads its search inputs (names, DOB, gender, card numbers) straight from
			// these controls. No practitioner control is supplied.
			HILookupComponent withBlock = this.hiLookup;
			withBlock.Initialise(HealthIdentifierTextEdit, HealthIdentifierStatusTextEdit, btnFindHealthIdentifier);
			withBlock.FirstNameControl = FirstNameTextEdit;
			withBlock.LastNameControl = LastNameTextEdit;
			withBlock.DOBControl = deBirthdate;
			withBlock.GenderControl = ddGender;
			withBlock.ClientGuid = ClientGUID;
			withBlock.MedicareNumberControl = MedicareNumberTextEdit;
			withBlock.MedicareIRNControl = MedicareReferenceNumberList;
			withBlock.DVANumberControl = DVANumberTextEdit;
			withBlock.HealthFundNumberControl = HealthFundNumberTextEdit;
			withBlock.NDISNumberControl = NDISNumberTextEdit;
			withBlock.PractitionerControl = null;

			// Needs _client, which was created above.
			this.GetClientReferrals();

			var withBlock1 = this.ddReferredByClient.Properties;
			string columnName;
			// One column name, chosen by the name-order setting, drives the sort, the display
			// member and the only visible column.
			if (My.MyApplication.MPS.ClientNameLastFirst)
				columnName = Client.Fields.ClientLastFirstName.PropertyName;
			else
				columnName = Client.Fields.ClientFirstLastName.PropertyName;
			// Uses a separate UnitOfWork on the default data layer, not the presenter's. The list
			// holds clients with entry type 1 and excludes the new client itself.
			withBlock1.DataSource = new DevExpress.Xpo.XPCollection<Client>(new DevExpress.Xpo.UnitOfWork(DevExpress.Xpo.XpoDefault.DataLayer), DevExpress.Data.Filtering.CriteriaOperator.Parse("[ClientEntryTypeID] = ? AND (NOT ClientGUID = ?)", 1, this.ClientGUID), new DevExpress.Xpo.SortProperty[] { new DevExpress.Xpo.SortProperty(columnName, DevExpress.Xpo.DB.SortingDirection.Ascending) });
			withBlock1.ValueMember = "ClientGUID";
			withBlock1.DisplayMember = columnName;
			withBlock1.Columns.Clear();
			withBlock1.Columns.Add(new LookUpColumnInfo(columnName));
			withBlock1.ShowHeader = false;

			this.ddPractitionerList.CustomDisplayText += ddPractitionerList_CustomDisplayText;

		}

		/// <summary>
		/// Runs only when both names are non-empty. It copies each field onto the placeholder.
		/// Lookups are copied only when one is selected, so the rest keep the Client defaults.
		/// Child records are added next, and one commit saves everything.
		/// </summary>
		private void AddClient()
		{
			try
			{
				if (Strings.Len(FirstNameTextEdit.Text) > 0 && Strings.Len(LastNameTextEdit.Text) > 0)
				{
					_client.FirstName = FirstNameTextEdit.Text;
					_client.LastName = LastNameTextEdit.Text;
					_client.ClientLastUpdatedBy = My.MyApplication.CurrentUser.UserID;
					_client.ClientLastUpdated = DateAndTime.Now;
					_client.ClientCreatedBy = My.MyApplication.CurrentUser.UserID;
					_client.ClientCreated = DateTime.Now;
					_client.SMS_Reminder = SMS_ReminderCheckEdit.Checked;
					_client.Email_Reminder = Email_ReminderCheckEdit.Checked;
					_client.Phone_Reminder = Phone_ReminderCheckEdit.Checked;
					_client.FriendlyClientID = txtFriendlyClientID.Text;
					_client.ClientEntryTypeID = 1;
					_client.MedicareNo = MedicareNumberTextEdit.Text;
					// An empty IRN is stored as 0. Otherwise Conversions.ToInteger converts the
					// text and throws on non-numeric input, which reaches btnOK_Click's handler.
					if (string.IsNullOrEmpty(MedicareReferenceNumberList.Text))
					{
						_client.MedicareReferenceNumber = 0;
					}
					else
					{
						_client.MedicareReferenceNumber = Conversions.ToInteger(MedicareReferenceNumberList.Text);
					}
					_client.MedicareExpiry = MedicareExpiryDate.Text;
					_client.DVANumber = DVANumberTextEdit.Text;
					_client.HealthFundMemberID = HealthFundNumberTextEdit.Text;
					_client.NDISNumber = NDISNumberTextEdit.Text;
					// No referring client selected is stored as Guid.Empty.
					_client.ReferredByClient = ddReferredByClient.EditValue != null ? (Guid)ddReferredByClient.EditValue : default(Guid);
					if (!ReferenceEquals(deBirthdate.EditValue, null))
						_client.DateOfBirth = Conversions.ToDate(deBirthdate.EditValue);
					if (!ReferenceEquals(lueMaritalStatus.EditValue, null))
						_client.MaritalStatusGUID = ((MaritalStatus)lueMaritalStatus.EditValue).MaritalStatusGUID;
					if (!ReferenceEquals(ddGender.EditValue, null))
						_client.Gender = Conversions.ToString(ddGender.EditValue);
					_client.PreferredName = tePreferredName.Text;
					if (!ReferenceEquals(lueTitle.EditValue, null))
						_client.ClientTitleGUID = ((Titles)lueTitle.EditValue).TitleGUID;
					if (!ReferenceEquals(lueOccupation.EditValue, null))
						_client.OccupationGUID = ((Occupations)lueOccupation.EditValue).OccupationGUID;
					if (!ReferenceEquals(lueEthnicity.EditValue, null))
						_client.EthnicityGUID = ((Ethnicity)lueEthnicity.EditValue).EthnicityGUID;
					if (!ReferenceEquals(lueHealthFund.EditValue, null))
						_client.HealthFundGUID = ((HealthFund)lueHealthFund.EditValue).HealthFundGUID;
					if (!ReferenceEquals(luePaymentType.EditValue, null))
						_client.PreferredPaymentTypeGUID = ((PaymentTypes)luePaymentType.EditValue).PaymentTypeGUID;
					if (!ReferenceEquals(ThirdPartyBillLookupEdit.EditValue, null))
						_client.ThirdPartyBillableGUID = ((Client)ThirdPartyBillLookupEdit.EditValue).ClientGUID;

					// A false result from AddAddress or AddPhone returns before CommitChanges. The
					// field changes stay pending in the unit of work.
					if (AddAddress() == false)
						return;
					AddClientHistory();
					AddEmail();
					if (AddPhone() == false)
						return;
					AddHealthIdentifier();
					// This single commit persists the client together with its address, history,
					// email, phone and health identifier.
					this.presenter.Uow.CommitChanges();
					((MainForm)My.MyProject.Application.OpenForms["MainForm"]).SyncGroup(MPSync.MPSync.ScopeGroup.Data);
					// The appointment book refresh is skipped when MainForm.ApptBook is null.
					if (!ReferenceEquals(MainForm.ApptBook, null))
						MainForm.ApptBook.LoadWaitListClients();
				}
			}
			catch (Exception ex)
			{
				// A bare throw keeps the original stack trace, and the caller shows the message.
				var EX = ex;
				throw;
			}
		}

		private bool AddAddress()
		{
			if (!string.IsNullOrEmpty(teAddressLine1.Text) && ReferenceEquals(lueSuburb.EditValue, null))
			{
				XtraMessageBox.Show("An address must include a Postcode", "No Postcode Selected", MessageBoxButtons.OK, MessageBoxIcon.Information);
				return false;
			}
			else if (!(string.IsNullOrEmpty(teAddressLine1.Text) || ReferenceEquals(lueSuburb.EditValue, null)))
			{
				try
				{
					{
						var withBlock = new Address(this.presenter.Uow);
						withBlock.AddressLine1 = teAddressLine1.Text;
						withBlock.AddressLine2 = teAddressLine2.Text;
						withBlock.Postcode = (Postcode)lueSuburb.EditValue;
						// The address type is found by the name "Home" in the presenter's unit of
						// work.
						withBlock.AddressType = presenter.Uow.FindObject<AddressType>(DevExpress.Data.Filtering.CriteriaOperator.Parse("AddressType_ = ?", "Home"));
						_client.Addresses.Add(withBlock);
					}
				}
				catch (Exception ex)
				{
					var Ex = ex;
					XtraMessageBox.Show(Ex.Message, "Error adding Address", MessageBoxButtons.OK, MessageBoxIcon.Hand);
					return false;
				}
				return true;
			}

			return true;
		}

		/// <summary>
		/// Adds one email, marked primary, only when the address box is not empty.
		/// </summary>
		private void AddEmail()
		{
			if (!(EmailAddressTextEdit.Text == string.Empty))
			{
				{
					var withBlock = new Email(this.presenter.Uow);
					withBlock.EmailAddress = EmailAddressTextEdit.Text;
					withBlock.PrimaryEmail = true;
					_client.Emails.Add(withBlock);
				}
			}
		}

		/// <summary>
		/// Both fields empty returns true with nothing added. A number without a type shows a
		/// message and returns false. Every other combination adds a primary phone, including a
		/// type with an empty number, which ValidatePhoneAndEmail already rejects.
		/// </summary>
		private bool AddPhone()
		{
			if (string.IsNullOrEmpty(PhoneNoTextEdit.Text) && PhoneTypeIDLookUpEdit.EditValue is null)
			{
				// All good, no phone details
				return true;
			}
			else if (!string.IsNullOrEmpty(PhoneNoTextEdit.Text) && ReferenceEquals(PhoneTypeIDLookUpEdit.EditValue, null))
			{
				XtraMessageBox.Show("Please select a Phone Type when entering a Phone Number", "No Phone Type Selected", MessageBoxButtons.OK, MessageBoxIcon.Information);
				return false;
			}
			else
			{
				{
					var withBlock = new Phone(this.presenter.Uow);
					withBlock.PhoneNo = PhoneNoTextEdit.Text;
					withBlock.PhoneType = (PhoneType)PhoneTypeIDLookUpEdit.EditValue;
					withBlock.PrimaryPhone = true;
					_client.Phones.Add(withBlock);
				}
			}

			return true;
		}

		/// <summary>
		/// The new history row is linked to the client and saved by AddClient's commit.
		/// </summary>
		private void AddClientHistory()
		{
			new ClientHistory(this.presenter.Uow).Client = _client;
		}

		/// <summary>
		/// Errors are shown but not rethrown, so the client is still committed without the
		/// identifier.
		/// </summary>
		private void AddHealthIdentifier()
		{
			try
			{
				_client.HealthIdentifierUpdate(this.presenter.Uow, hiLookup.VerifiedHealthIdentifier, true);
			}
			catch (Exception ex)
			{
				var ex2 = ex;
				XtraMessageBox.Show(ex2.Message, "Error adding health identifier", MessageBoxButtons.OK, MessageBoxIcon.Hand);
			}
		}

		/// <summary>
		/// Setting Cancel makes ClientNew_FormClosing delete the placeholder.
		/// </summary>
		private void btnCancel_Click(object sender, EventArgs e)
		{
			DialogResult = DialogResult.Cancel;
			Close();
		}

		private Guid _clientID;
		/// <summary>
		/// Set in ClientNew_Load from the placeholder client. The HI lookup and the referred-by
		/// filter read it from here.
		/// </summary>
		public Guid ClientGUID
		{
			get
			{
				return _clientID;
			}

			set
			{
				_clientID = value;
			}
		}

		/// <summary>
		/// blnStatus is always true, so this acts only when SMS becomes checked and no phone type
		/// is chosen. It then preselects a mobile phone type found by FindObject, or warns when
		/// none exists.
		/// </summary>
		private void SMS_ReminderCheckEdit_CheckedChanged(object sender, EventArgs e)
		{
			bool blnStatus = true;
			bool cmdValue = SMS_ReminderCheckEdit.Checked;
			if (cmdValue && cmdValue == blnStatus && ReferenceEquals(PhoneTypeIDLookUpEdit.EditValue, null))
			{
				PhoneTypeIDLookUpEdit.EditValue = presenter.Uow.FindObject<PhoneType>(DevExpress.Data.Filtering.CriteriaOperator.Parse("IsMobilePhoneType = ?", true));
				if (PhoneTypeIDLookUpEdit.EditValue is null)
					XtraMessageBox.Show("There are no Mobile Phone Types defined in the database.  An SMS must be sent to a Mobile Phone.  See the System > Data Maintenance menu to edit the Phone Types", "No Mobile Phone Type Defined", MessageBoxButtons.OK, MessageBoxIcon.Warning);
			}
		}

		/// <summary>
		/// ValueMember "This" makes the edit value the Referral object itself. Only referrals
		/// belonging to this form's client are listed, loaded through the presenter's unit of work.
		/// </summary>
		public void GetClientReferrals()
		{
			var rileReferral = ddReferral.Properties;
			rileReferral.ValueMember = "This";
			if (My.MyApplication.MPS.ClientNameLastFirst)
				rileReferral.DisplayMember = "ReferrerLastFirstName";
			else
				rileReferral.DisplayMember = "ReferrerFirstLastName";
			rileReferral.DataSource = new DevExpress.Xpo.XPCollection<Referral>(presenter.Uow, DevExpress.Data.Filtering.CriteriaOperator.Parse("Client.ClientGUID = ?", this._client.ClientGUID));
			ddReferral.Properties.Columns.Clear();
			// The first column follows the display member chosen above. The remaining columns show
			// the date, the visit total, the EAP quantity used and the referral number.
			ddReferral.Properties.Columns.Add(new LookUpColumnInfo(rileReferral.DisplayMember.ToString(), 200, "Name"));
			ddReferral.Properties.Columns.Add(new LookUpColumnInfo("ReferralDate", 100, "Date"));
			ddReferral.Properties.Columns.Add(new LookUpColumnInfo("ReferralDurationNoOfVisits", 80, "Total"));
			ddReferral.Properties.Columns.Add(new LookUpColumnInfo("EAPReferralQtyUsed", 80, "Used"));
			ddReferral.Properties.Columns.Add(new LookUpColumnInfo("EAPReferralNumber", 150, "Referral Number"));
		}
	}
}
