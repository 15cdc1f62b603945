/*
 * Builds a client's statement of account report and shows it in a preview. The constructor loads
 * the client, its address rows and the practitioner ID, and hooks the detail band's BeforePrint
 * event. After an optional LoadStatementTemplate, one of the FillStatement overloads loads the
 * practice location, runs the ledger query and binds it as the report data source. It then fills
 * the header labels, the opening and closing balances and the aged-balance boxes, and opens the
 * ribbon preview. The date range is shared state: DateTime.MinValue in _startDate and _endDate
 * means no range, and both the balance labels and the row filter read it.
 */
using System.Collections.Generic;
using System.Linq;
using System;
using System.Data;
using vellaLix.Data;
using DevExpress.Xpo;
using DevExpress.XtraReports.UI;
using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;
using static Microsoft.VisualBasic.Information;
using static Microsoft.VisualBasic.CompilerServices.Operators;
using static Microsoft.VisualBasic.CompilerServices.Conversions;
using static Microsoft.VisualBasic.Strings;
using static Microsoft.VisualBasic.Interaction;
using static Microsoft.VisualBasic.CompilerServices.NewLateBinding;
using CalteBex;using vellaLix.UI.My;using vellaLix.UI.My.Resources;

namespace vellaLix.UI
{
	/// <summary>
	/// Wraps one StatementOfAccount report for one client. Each instance is tied to the client GUID
	/// given to the constructor.
	/// </summary>
	public class StatementHelper
	{
		#region Declarations

		/// <summary>
		/// The report being filled. Every Process method writes into controls found on it by name.
		/// </summary>
		StatementOfAccount _sTemplate;
		/// <summary>
		/// Address rows for the client, loaded once in the constructor. Only the first row is ever
		/// read.
		/// </summary>
		DataTable _clientAddressDS;
		Client _client;
		/// <summary>
		/// Ledger rows for the client, one per transaction, ordered by date. Serves as the report
		/// data source and as input to the balance sums.
		/// </summary>
		DataTable _data;
		/// <summary>
		/// Practice location used for the header. It is null until GetPracticeInfo runs, so it must
		/// be loaded before ProcessPracticeAddress.
		/// </summary>
		Locations _location;
		/// <summary>
		/// Kept apart from _uowClient so that location lookups and the client object live in
		/// separate units of work on the same default data layer.
		/// </summary>
		UnitOfWork _uowLocations;
		int _practitionerID;
		UnitOfWork _uowClient;
		Guid _clientGUID;
		/// <summary>
		/// Practitioner's own ABN. It is set only as a side effect of UseBusinessABN, and only when
		/// that practitioner does not use the business ABN.
		/// </summary>
		string _userABN;
		/// <summary>
		/// Exclusive upper bound: one day after the end date the caller passed. DateTime.MinValue
		/// means no end date.
		/// </summary>
		DateTime _endDate;
		/// <summary>
		/// Inclusive lower bound of the printed range. DateTime.MinValue means no start date.
		/// </summary>
		DateTime _startDate;

		/// <summary>
		/// Produces one row per ledger entry for the client given as {0}, skipping rows with
		/// InvoiceStatus 5 or above, ordered by transaction date. GST sums item GST times quantity
		/// over the left-joined invoice items. Type 1 entries land in Credit, and types 2 and up
		/// land in Debit. Amount is signed: type 1 stays positive and every other type is negated.
		/// So an invoice of 100 gives -100 and a type 1 payment of 100 gives +100.
		/// </summary>
		private const string STR_SQL = "SELECT GeneralLedger.ClientGUID, GeneralLedger.GLTransactionDateTime, " + "GeneralLedger.GLID, SUM(InvoicesItems.ItemGSTAmount * InvoicesItems.ItemQuantity) AS GST, " + "CASE WHEN GLTransactionTypeID >= 2 THEN GLAmount END AS Debit, " + "CASE WHEN GLTransactionTypeID = 1 THEN GLAmount END AS Credit, " + "CASE WHEN GLTransactionTypeID = 1 THEN GLAmount ELSE GLAmount * - 1 END AS Amount, " + "CASE WHEN GLTransactionTypeID = 2 THEN 'Invoice' WHEN GLTransactionTypeID = 3 THEN 'Refund' " + "ELSE 'Payment' END AS TransactionType " + "FROM GeneralLedger LEFT OUTER JOIN InvoicesItems ON GeneralLedger.GLGUID = InvoicesItems.GLGUID " + "GROUP BY GeneralLedger.GLTransactionDateTime, GeneralLedger.GLID, GeneralLedger.InvoiceStatus, " + "CASE WHEN GLTransactionTypeID >= 2 THEN GLAmount END, GeneralLedger.ClientGUID, " + "CASE WHEN GLTransactionTypeID = 1 THEN GLAmount END, CASE WHEN GLTransactionTypeID = 1 THEN GLAmount " + "ELSE (GLAmount * - 1) END, CASE WHEN GLTransactionTypeID = 2 THEN 'Invoice' WHEN GLTransactionTypeID = 3 " + "THEN 'Refund' ELSE 'Payment' END HAVING (GeneralLedger.ClientGUID = '{0}' AND " + "GeneralLedger.InvoiceStatus < 5) ORDER BY GeneralLedger.GLTransactionDateTime";

		#endregion

		#region Constructor

		/// <summary> 
        /// Statement Helper class constructor
        /// </summary> 
		/// <param name="ClientGUID">Client</param> 
		public StatementHelper(Guid ClientGUID)
        {
			// Both units of work share XpoDefault.DataLayer, so it must be set up before a helper
			// is created.
			_uowLocations = new UnitOfWork(XpoDefault.DataLayer);
			_uowClient = new UnitOfWork(XpoDefault.DataLayer);
			_clientGUID = ClientGUID;

			_sTemplate = new StatementOfAccount();

			MPPresenter.DataTableBuilder dtb = new MPPresenter.DataTableBuilder();
			// The address query comes from a resource string with the client GUID in its {0} slot.
			// Its result is read later by ProcessClientAddress.
			_clientAddressDS = dtb.GetDataTableReport(string.Format(My.Resources.Resources.InvoiceHelper3, _clientGUID));

			_client = _uowClient.GetObjectByKey<Client>(_clientGUID);
			// Read once here. UseBusinessABN later uses it to look up the practitioner's user
			// record.
			_practitionerID = _client.ClientPractitionerID;

			// Registered once per instance. The handler reads _startDate and _endDate each time a
			// detail row prints, so it sees whatever range the last FillStatement call set.
			_sTemplate.Detail.BeforePrint += StatementDetail_BeforePrint;
		}

		#endregion

		#region Methods

		/// <summary> 
        /// Loads statement template
        /// </summary> 
		/// <param name="Template">String containing file location of report template</param> 
		public void LoadStatementTemplate(string Template)
        {
			// Replaces the report layout with the one stored at the given path. It must run before
			// FillStatement, because the Process methods look up controls in the current layout.
			_sTemplate.LoadLayout(Template);
		}

		/// <summary> 
        /// Fills report
        /// </summary> 
		public void FillStatement()
        {
			// Leaves both dates at DateTime.MinValue, unless an earlier call on this instance set
			// them. In that case no rows are filtered out, no opening balance is shown and the
			// closing balance covers every row.
			Fill();
		}

		/// <summary> 
        /// Fills report with startdate and enddate
        /// </summary> 
		/// <param name="StartDate">Start date</param> 
		/// <param name="EndDate">End date</param> 
		public void FillStatement(DateTime StartDate, DateTime EndDate)
        {
			_startDate = StartDate;
			// Adds a day so that the end date is included in full. For example, an end date of
			// 31/03 gives a bound of 01/04 00:00, and a 31/03 15:00 transaction still compares
			// below it.
			_endDate = DateAndTime.DateAdd(DateInterval.Day, 1, EndDate);
			Fill();
		}

		/// <summary> 
        /// Gets data from tables with the required sql
        /// </summary> 
		private void Fill()
        {
			// Must come before GetData, because ProcessPracticeAddress reads _location, which this
			// call sets.
			GetPracticeInfo();
			GetData();
		}

		/// <summary> 
        /// Gets practice info
        /// </summary> 
		private void GetPracticeInfo()
        {
			// The location key comes from application settings. The same location is used no
			// matter which client is shown.
			_location = _uowLocations.GetObjectByKey<Locations>(MyApplication.MPS.StatementLocationID);
		}

		/// <summary> 
        /// Calls queries and populates the practice and client details 
        /// </summary> 
		private void GetData()
        {
			// The client GUID fills the {0} slot in the HAVING clause of STR_SQL.
			string x = string.Format(STR_SQL, _clientGUID);
			MPPresenter.DataTableBuilder dtb = new MPPresenter.DataTableBuilder();
			_data = dtb.GetDataTableStatement(x);

			// The data source is set before the balance step, which reads _data rather than the
			// report.
			_sTemplate.DataSource = _data;

			ProcessClientName();
			ProcessClientAddress();
			ProcessABN();
			ProcessPracticeName();
			ProcessPracticeAddress();
			SetOpeningClosingBalance();

			DateTime endDateForAgedBalance;

			// No end date means an open statement. Ageing then runs against tomorrow's date, so
			// transactions dated today fall inside the first 30-day bucket, whose upper bound is
			// exclusive.
			if (_endDate.Equals(DateTime.MinValue))
            {
				endDateForAgedBalance = DateAndTime.DateAdd(DateInterval.Day, 1, DateAndTime.Today);
			}
			else
            {
				endDateForAgedBalance = _endDate;
				// With a date range, the aged-balance table is hidden. The buckets are still
				// computed from _endDate and written into their text boxes.
				_sTemplate.tblTrialAgedBalance.Visible = false;
			}

			var tb = new TrialAgedBalance(_clientGUID, endDateForAgedBalance);
			SetTrialAgedBalance(tb);

			// Opens the ribbon preview as the last step of every FillStatement call, after all
			// labels are set.
			_sTemplate.ShowRibbonPreview();
		}

		/// <summary>
		/// Copies each of the four aged buckets into its text box as a currency string. Any box
		/// missing from the loaded layout is skipped.
		/// </summary>
		private void SetTrialAgedBalance(TrialAgedBalance tb)
        {
			if (_sTemplate.FindControl("txt90Plus", true) is object)
            {
				_sTemplate.FindControl("txt90Plus", true).Text = string.Format("{0:C}", tb.OverNinetyDays);
			}

			if (_sTemplate.FindControl("txt6190", true) is object)
            {
				_sTemplate.FindControl("txt6190", true).Text = string.Format("{0:C}", tb.NinetyDays);
			}

			if (_sTemplate.FindControl("txt3160", true) is object)
            {
				_sTemplate.FindControl("txt3160", true).Text = string.Format("{0:C}", tb.SixtyDays);
			}

			if (_sTemplate.FindControl("txt030", true) is object)
            {
				_sTemplate.FindControl("txt030", true).Text = string.Format("{0:C}", tb.ThirtyDays);
			}
		}

        #endregion

        #region Print Statement Values

        /// <summary>
        /// Sets the statement opening and closing balances
        /// </summary>
        private void SetOpeningClosingBalance()
        {
            // The opening balance is shown only when a start date exists. It is the signed Amount
            // summed over every row dated before _startDate.
            if (!(_data == null) && !_startDate.Equals(DateTime.MinValue))
            {
                double bal = 0;

                foreach (DataRow dr in _data.Rows)
                {
                    // Rows before the start date do not print (see StatementDetail_BeforePrint),
                    // but they still count here. That way the opening balance carries the earlier
                    // history.
                    if (DateTime.Compare(Conversions.ToDate(dr["GLTransactionDateTime"]), _startDate) < 0)
                    {
                        bal += Conversions.ToDouble(dr["Amount"]);
                    }
                }

                string CreditOrDebit;

                // Amounts are signed so that charges are negative. A negative total therefore
                // means the client owes money, and it is labelled Debit. For example, a payment of
                // +100 and an invoice of -250 before the start date give -150 (Debit).
                if (bal < 0)
                {
                    CreditOrDebit = "Debit";
                }
                else
                {
                    CreditOrDebit = "Credit";
                }

                _sTemplate.lblOpeningBal.Text = string.Format("Opening Balance {0}  {1} ({2})  ", Format(_startDate, "dd/MM/yyyy"), Format(bal, "c"), CreditOrDebit);
            }
            else
            {
                _sTemplate.lblOpeningBal.Text = "";
            }

            double balance = 0;

            // The closing balance sums rows before the exclusive _endDate. That covers every
            // transaction up to and including the requested end date.
            if (!(_data == null) && !_endDate.Equals(DateTime.MinValue))
            {
                foreach (DataRow dr in _data.Rows)
                {
                    if (DateTime.Compare(Conversions.ToDate(dr["GLTransactionDateTime"]), _endDate) < 0)
                    {
                        balance += Conversions.ToDouble(dr["Amount"]);
                    }
                }

                string CreditDebit;

                if (balance < 0)
                {
                    CreditDebit = "Debit";
                }
                else
                {
                    CreditDebit = "Credit";
                }

                // The label shows _endDate minus one day, which is the end date the caller passed
                // rather than the internal exclusive bound.
                _sTemplate.lblClosingBal.Text = string.Format("Closing Balance {0}  {1} ({2})  ", Format(DateAndTime.DateAdd(DateInterval.Day, -1, _endDate), "dd/MM/yyyy"), Format(balance, "c"), CreditDebit);
            }
            else
            {
                // Without an end date, every row counts. The label then carries neither a date nor
                // a Debit or Credit tag.
                foreach (DataRow dr in _data.Rows)
                {
                    balance += Conversions.ToDouble(dr["Amount"]);
                }

                _sTemplate.lblClosingBal.Text = string.Format("Closing Balance {0}", Format(balance, "c"));
            }
        }

        #endregion

        #region Set Statement Values

        #region Practice

        /// <summary> 
        /// Sets practice name if the control exists
        /// </summary> 
        private void ProcessPracticeName()
        {
            // Checks for the control first, so layouts that leave out this field still fill
            // without error.
            if (_sTemplate.FindControl("PracticeNameValue", true) is object)
            {
                // An empty or null practice name clears the control rather than leaving the
                // layout's design-time text.
                if (!string.IsNullOrEmpty(MyApplication.MPS.PracticeName))
                {
                    _sTemplate.FindControl("PracticeNameValue", true).Text = MyApplication.MPS.PracticeName;
                }
                else
                {
                    _sTemplate.FindControl("PracticeNameValue", true).Text = string.Empty;
                }
            }
        }

        /// <summary> 
        /// Sets ABN if the control exists
        /// </summary> 
        private void ProcessABN()
        {
            var result = true;

            if (_sTemplate.FindControl("ABNValue", true) is object)
            {
                // This call also fills _userABN when the practitioner has their own ABN. It must
                // run before the else branch reads that field.
                var userBool = UseBusinessABN();

                if (userBool)
                {
                    if (userBool == result)
                    {
                        if (!string.IsNullOrEmpty(MyApplication.MPS.ABN))
                            _sTemplate.FindControl("ABNValue", true).Text = MyApplication.MPS.ABN;
                        else
                        {
                            _sTemplate.FindControl("ABNValue", true).Text = string.Empty;
                        }
                    }
                }
                else
                {
                    // _userABN holds the value UseBusinessABN just read. An empty or null value
                    // clears the control.
                    if (!string.IsNullOrEmpty(_userABN))
                    {
                        _sTemplate.FindControl("ABNValue", true).Text = _userABN;
                    }
                    else
                    {
                        _sTemplate.FindControl("ABNValue", true).Text = string.Empty;
                    }
                }
            }
        }

        /// <summary> 
        /// Checks whether the client's practitioner uses the business ABN, storing the practitioner's own ABN otherwise
        /// </summary> 
        private bool UseBusinessABN()
        {
            if (string.IsNullOrEmpty(_practitionerID.ToString()))
            {
                return true;
            }
            else
            {
                // A separate session on the default data layer, apart from both units of work held
                // by the class.
                var session = new Session(XpoDefault.DataLayer);
                var xpView = new XPView(session, typeof(Users));

                // The ID is an int, so it is concatenated into the criteria string as a bare
                // number.
                xpView.CriteriaString = "UserID = " + _practitionerID;
                xpView.Properties.AddRange(new[] { new ViewProperty("UserID", SortDirection.None, "[UserID]", false, true), new ViewProperty("UserUseBusinessABN", SortDirection.None, "[UserUseBusinessABN]", false, true), new ViewProperty("UserABN", SortDirection.None, "[UserABN]", false, true) });
                
                if (xpView.Count == 0)
                {
                    return true;
                }
                else
                {
                    // Only the first matching row is read.
                    var useBusinessABN = Conversions.ToBoolean(xpView[0]["UserUseBusinessABN"]);
                    
                    if (!useBusinessABN)
                    {
                        // Stored only in this branch. When the business ABN is used, _userABN
                        // keeps whatever value it already had.
                        _userABN = Conversions.ToString(xpView[0]["UserABN"]);
                    }

                    return useBusinessABN;
                }
            }
        }

        #endregion

        #region Client

        /// <summary> 
        /// Populates client name if the control exists
        /// </summary> 
        private void ProcessClientName()
        {
            // The name comes from the Client object loaded in the constructor, not from the
            // address query.
            if (_sTemplate.FindControl("ClientFirstLastName", true) is object)
            {
                _sTemplate.FindControl("ClientFirstLastName", true).Text = _client.ClientFirstLastName;
            }
        }

        /// <summary> 
        /// Populates client address lines and suburb postcode if the controls exist
        /// </summary> 
        private void ProcessClientAddress()
        {
            // With no address rows, all three address controls are cleared. With one or more rows,
            // only the first row is used.
            switch (_clientAddressDS.Rows.Count)
            {
                case 0:
                    {
                        if (_sTemplate.FindControl("ClientAddressLine1Value", true) is object)
                        {
                            _sTemplate.FindControl("ClientAddressLine1Value", true).Text = string.Empty;
                        }

                        if (_sTemplate.FindControl("ClientAddressLine2Value", true) is object)
                        {
                            _sTemplate.FindControl("ClientAddressLine2Value", true).Text = string.Empty;
                        }

                        if (_sTemplate.FindControl("ClientSuburbPostcode", true) is object)
                        {
                            _sTemplate.FindControl("ClientSuburbPostcode", true).Text = string.Empty;
                        }

                        break;
                    }

                case 1:
                    {
                        GetAddressInfo(0);
                        break;
                    }

                default:
                    {
                        GetAddressInfo(0);
                        break;
                    }
            }
        }

        /// <summary>
        /// Fills the two address lines and the suburb and postcode line from the given address row.
        /// DBNull values become empty text.
        /// </summary>
        private void GetAddressInfo(int rowindex)
        {
            DataRow dr = _clientAddressDS.Rows[rowindex];

            if (_sTemplate.FindControl("ClientAddressLine1Value", true) is object)
            {
                if (!IsDBNull(dr["AddressLine1"]))
                {
                    _sTemplate.FindControl("ClientAddressLine1Value", true).Text = (string)dr["AddressLine1"];
                }
                else
                {
                    _sTemplate.FindControl("ClientAddressLine1Value", true).Text = string.Empty;
                }
            }

            if (_sTemplate.FindControl("ClientAddressLine2Value", true) is object)
            {
                if (!IsDBNull(dr["AddressLine2"]))
                {
                    _sTemplate.FindControl("ClientAddressLine2Value", true).Text = (string)dr["AddressLine2"];
                }
                else
                {
                    _sTemplate.FindControl("ClientAddressLine2Value", true).Text = string.Empty;
                }
            }

            if (_sTemplate.FindControl("ClientSuburbPostcode", true) is object)
            {
                // Suburb and postcode are shown only when the row has a postcode link that is
                // neither DBNull nor Guid.Empty. Otherwise the line is cleared.
                if (!IsDBNull(dr["PostcodeGUID"]) && (!dr["PostcodeGUID"].Equals(Guid.Empty)))
                {
                    _sTemplate.FindControl("ClientSuburbPostcode", true).Text = string.Format("{0} {1}", (string)dr["Suburb"], (string)dr["Postcode"]);

                    if (!(_sTemplate.FindControl("ClientAddressLine2Value", true) == null))
                    {
                        if (CompareString(_sTemplate.FindControl("ClientAddressLine2Value", true).Text, string.Empty, false) == 0)
                        {
                            _sTemplate.FindControl("ClientAddressLine2Value", true).Text = _sTemplate.FindControl("ClientSuburbPostcode", true).Text;
                            _sTemplate.FindControl("ClientSuburbPostcode", true).Text = string.Empty;
                        }
                    }
                }
                else
                {
                    _sTemplate.FindControl("ClientSuburbPostcode", true).Text = string.Empty;
                }
            }

            dr = null;
        }

        #endregion

        #region Location

        /// <summary> 
        /// Sets practice location address lines and suburb if the controls exist
        /// </summary> 
        private int ProcessPracticeAddress()
        {
            // Relies on _location having been loaded by GetPracticeInfo. Every text below is read
            // from that one Locations object.
            Locations l = _location;

            if (_sTemplate.FindControl("lblLocation", true) is object)
            {
                if (!IsNothing(l.Location))
                {
                    _sTemplate.FindControl("lblLocation", true).Text = l.Location;
                }
                else
                {
                    _sTemplate.FindControl("lblLocation", true).Text = string.Empty;
                }
            }

            if (_sTemplate.FindControl("PracticeLocationAddressLine1", true) is object)
            {
                if (!IsNothing(l.LocationAddressLine1))
                {
                    _sTemplate.FindControl("PracticeLocationAddressLine1", true).Text = l.LocationAddressLine1;
                }
                else
                {
                    _sTemplate.FindControl("PracticeLocationAddressLine1", true).Text = string.Empty;
                }
            }

            // The controls ending in 'a' get the same values as their plain counterparts, so a
            // layout can show the practice address in two places.
            if (_sTemplate.FindControl("PracticeLocationAddressLine1a", true) is object)
            {
                if (!IsNothing(l.LocationAddressLine1))
                {
                    _sTemplate.FindControl("PracticeLocationAddressLine1a", true).Text = l.LocationAddressLine1;
                }
                else
                {
                    _sTemplate.FindControl("PracticeLocationAddressLine1a", true).Text = string.Empty;
                }
            }

            if (_sTemplate.FindControl("PracticeLocationAddressLine2", true) is object)
            {
                if (!IsNothing(l.LocationAddressLine2))
                {
                    _sTemplate.FindControl("PracticeLocationAddressLine2", true).Text = l.LocationAddressLine2;
                }
                else
                {
                    _sTemplate.FindControl("PracticeLocationAddressLine2", true).Text = string.Empty;
                }
            }

            if (_sTemplate.FindControl("PracticeLocationAddressLine2a", true) is object)
            {
                if (!IsNothing(l.LocationAddressLine2))
                {
                    _sTemplate.FindControl("PracticeLocationAddressLine2a", true).Text = l.LocationAddressLine2;
                }
                else
                {
                    _sTemplate.FindControl("PracticeLocationAddressLine2a", true).Text = string.Empty;
                }
            }

            // The suburb text is copied directly, without the null check used for the other
            // fields.
            if (_sTemplate.FindControl("PracticeLocationSuburb", true) is object)
            {
                _sTemplate.FindControl("PracticeLocationSuburb", true).Text = l.SuburbPostcode;
            }

            if (_sTemplate.FindControl("PracticeLocationSuburba", true) is object)
            {
                _sTemplate.FindControl("PracticeLocationSuburba", true).Text = l.SuburbPostcode;
            }

            if (_sTemplate.FindControl("PracticeLocationPhone", true) is object)
            {
                if (!IsNothing(l.LocationPhone))
                {
                    _sTemplate.FindControl("PracticeLocationPhone", true).Text = l.LocationPhone;
                }
                else
                {
                    _sTemplate.FindControl("PracticeLocationPhone", true).Text = string.Empty;
                }
            }

            l = null;
            // Always returns 0. GetData calls this method without using the result.
            return 0;
        }

        #endregion

        #endregion

        #region Event Handlers

        /// <summary> 
        /// Skips detail rows that fall outside the statement date range
        /// </summary> 
        private void StatementDetail_BeforePrint(object sender, System.Drawing.Printing.PrintEventArgs e)
        {
            var dummyDate = DateTime.MinValue;

            // Filtering runs only when a start date is set. The end-date check sits inside this
            // block, so an end date alone filters nothing. Both FillStatement overloads either set
            // both dates or leave both untouched.
            if (!dummyDate.Equals(_startDate))
            {
                // Rows dated before the start date are hidden. They are still counted in the
                // opening balance.
                if (DateTime.Compare(Conversions.ToDate(_sTemplate.GetCurrentColumnValue("GLTransactionDateTime")), _startDate) < 0)
                {
                    e.Cancel = true;
                }

                dummyDate = DateTime.MinValue;

                if (!dummyDate.Equals(_endDate))
                {
                    // Rows dated on or after _endDate (the day after the requested end date) are
                    // hidden, matching the range of the closing balance.
                    if (DateTime.Compare(Conversions.ToDate(_sTemplate.GetCurrentColumnValue("GLTransactionDateTime")), _endDate) >= 0)
                    {
                        e.Cancel = true;
                    }
                }
            }
        }

        #endregion

        #region Extra classes
        /// <summary>
        /// Computes a client's outstanding invoice balance in four age buckets, counted back from a
        /// base date. All the work happens in the constructor, so each property is ready as soon as
        /// the object exists.
        /// </summary>
        public class TrialAgedBalance
        {
            /// <summary>
            /// Calculates the client's aged outstanding balances up to the given date
            /// </summary>
            /// <param name="clientGuid">Client</param>
            /// <param name="BaseDate">Date the balances are aged from</param>
            public TrialAgedBalance(Guid clientGuid, DateTime BaseDate)
            {
                // Must be set before the queries run, because the DateMinus properties are
                // computed from it.
                _baseDate = BaseDate;
                ProcessTrialBalance(clientGuid);
            }

            /// <summary>
            /// Runs four scalar queries on one command and one connection, opened here and closed
            /// after the last query. Each bucket covers [later − N, later), where later is the next
            /// newer bound: [base − 30, base), [base − 60, base − 30), [base − 90, base − 60), and
            /// everything before base − 90. Dates are formatted as yyyy-MM-dd, which drops the time
            /// of day.
            /// </summary>
            private void ProcessTrialBalance(Guid clientGuid)
            {
                IDbCommand command = CalteBex.Config.getDBCommand();
                command.Connection.Open();

                object result;

                // For example, a base date of 15/04 in a non-leap year gives 16/03 for
                // DateMinus30, 14/02 for DateMinus60 and 15/01 for DateMinus90. So this first
                // bucket covers invoices dated from 16/03 up to, but not including, 15/04.
                command.CommandText = string.Format(STR_SQLTAB, Format(DateMinus30, "yyyy-MM-dd"), Format(_baseDate, "yyyy-MM-dd"), clientGuid);
                result = command.ExecuteScalar();
                // When the client has no qualifying invoices in the range, the outer query returns
                // no row and ExecuteScalar yields null. The bucket then becomes 0.
                ThirtyDays = IsNothing(result) ? 0 : Conversions.ToDouble(result);

                command.CommandText = string.Format(STR_SQLTAB, Format(DateMinus60, "yyyy-MM-dd"), Format(DateMinus30, "yyyy-MM-dd"), clientGuid);
                result = command.ExecuteScalar();
                SixtyDays = IsNothing(result) ? 0 : Conversions.ToDouble(result);

                command.CommandText = string.Format(STR_SQLTAB, Format(DateMinus90, "yyyy-MM-dd"), Format(DateMinus60, "yyyy-MM-dd"), clientGuid);
                result = command.ExecuteScalar();
                NinetyDays = IsNothing(result) ? 0 : Conversions.ToDouble(result);

                // The oldest bucket has only an upper bound: invoices dated before DateMinus90.
                command.CommandText = string.Format(STR_SQLRemainder, Format(DateMinus90, "yyyy-MM-dd"), clientGuid);
                result = command.ExecuteScalar();
                OverNinetyDays = IsNothing(result) ? 0 : Conversions.ToDouble(result);

                command.Connection.Close();
            }

            /// <summary>
            /// Recomputed from _baseDate on every read, so it stays consistent with the date the
            /// constructor stored.
            /// </summary>
            public DateTime DateMinus30
            {
                get
                {
                    return DateAndTime.DateAdd(DateInterval.Day, -30, _baseDate);
                }
            }

            public DateTime DateMinus60
            {
                get
                {
                    return DateAndTime.DateAdd(DateInterval.Day, -60, _baseDate);
                }
            }

            public DateTime DateMinus90
            {
                get
                {
                    return DateAndTime.DateAdd(DateInterval.Day, -90, _baseDate);
                }
            }

            /// <summary>
            /// Inner query: one row per type 2 ledger entry dated in [{0}, {1}), with its amount,
            /// its summed payments (nulls count as 0) and the difference. An entry is kept if it
            /// has an outstanding balance above zero, or if it has a positive amount and no payment
            /// rows. The outer query subtracts total paid from total invoiced for client {2}.
            /// </summary>
            private readonly string STR_SQLTAB = "SELECT SUM(InvoiceAmount) - SUM(AmountPaid) AS Balance FROM (SELECT     GeneralLedger.ClientGUID, GeneralLedger.GLTransactionDateTime, GeneralLedger.GLAmount AS InvoiceAmount, SUM(COALESCE (GeneralLedgerPayment.AmountPaid, 0)) AS AmountPaid, " + "GeneralLedger.GLAmount - SUM(COALESCE (GeneralLedgerPayment.AmountPaid, 0)) AS OutstandingBalance FROM          GeneralLedger " + "INNER JOIN Client ON GeneralLedger.ClientGUID = Client.ClientGUID LEFT OUTER JOIN GeneralLedgerPayment ON GeneralLedger.GLGUID = GeneralLedgerPayment.GLPaymentForGLGUID GROUP BY " + "GeneralLedger.ClientGUID, GeneralLedger.GLTransactionTypeID, GeneralLedger.GLTransactionDateTime,  GeneralLedgerPayment.GLPaymentForGLGUID, GeneralLedger.GLAmount HAVING      (GeneralLedger.GLTransactionTypeID = 2) " + "AND (GeneralLedger.GLAmount - SUM(COALESCE (GeneralLedgerPayment.AmountPaid, 0)) > 0) AND  (GeneralLedger.GLTransactionDateTime >= CONVERT(DATETIME, '{0}', 102)) AND  " + "(GeneralLedger.GLTransactionDateTime < CONVERT(DATETIME, '{1}', 102)) OR (GeneralLedger.GLTransactionTypeID = 2) AND (GeneralLedger.GLTransactionDateTime >= CONVERT(DATETIME, '{0}', 102)) AND  (GeneralLedger.GLTransactionDateTime < CONVERT(DATETIME, " + "'{1}', 102)) AND  (GeneralLedgerPayment.GLPaymentForGLGUID IS NULL) AND (GeneralLedger.GLAmount > 0)) AS a GROUP BY ClientGUID HAVING (ClientGUID = '{2}')";

            /// <summary>
            /// Same as STR_SQLTAB but with only an upper date bound {0}. The client GUID moves to
            /// {1}.
            /// </summary>
            private readonly string STR_SQLRemainder = "SELECT SUM(InvoiceAmount) - SUM(AmountPaid) AS Balance FROM (SELECT     GeneralLedger.ClientGUID, GeneralLedger.GLTransactionDateTime, GeneralLedger.GLAmount AS InvoiceAmount, SUM(COALESCE (GeneralLedgerPayment.AmountPaid, 0)) AS AmountPaid, " + "GeneralLedger.GLAmount - SUM(COALESCE (GeneralLedgerPayment.AmountPaid, 0)) AS OutstandingBalance FROM          GeneralLedger " + "INNER JOIN Client ON GeneralLedger.ClientGUID = Client.ClientGUID LEFT OUTER JOIN GeneralLedgerPayment ON GeneralLedger.GLGUID = GeneralLedgerPayment.GLPaymentForGLGUID GROUP BY " + "GeneralLedger.ClientGUID, GeneralLedger.GLTransactionTypeID, GeneralLedger.GLTransactionDateTime,  GeneralLedgerPayment.GLPaymentForGLGUID, GeneralLedger.GLAmount HAVING      (GeneralLedger.GLTransactionTypeID = 2) " + "AND (GeneralLedger.GLAmount - SUM(COALESCE (GeneralLedgerPayment.AmountPaid, 0)) > 0) AND  (GeneralLedger.GLTransactionDateTime < CONVERT(DATETIME, '{0}', 102)) OR (GeneralLedger.GLTransactionTypeID = 2) AND " + "(GeneralLedger.GLTransactionDateTime < CONVERT(DATETIME, '{0}', 102)) AND  (GeneralLedgerPayment.GLPaymentForGLGUID IS NULL) AND (GeneralLedger.GLAmount > 0)) AS a GROUP BY ClientGUID HAVING (ClientGUID = '{1}')";
            /// <summary>
            /// Field initializers run before the constructor body, so both query strings are ready
            /// when ProcessTrialBalance runs.
            /// </summary>
            private DateTime _baseDate = DateTime.MinValue;
            private DataTable _dt;
            private double _thirtyDays;

            /// <summary>
            /// Outstanding amount on invoices less than 30 days older than the base date.
            /// </summary>
            public double ThirtyDays
            {
                get
                {
                    return _thirtyDays;
                }

                set
                {
                    _thirtyDays = value;
                }
            }

            private double _sixtyDays;

            /// <summary>
            /// Outstanding amount on invoices from 30 up to, but not including, 60 days before the
            /// base date.
            /// </summary>
            public double SixtyDays
            {
                get
                {
                    return _sixtyDays;
                }

                set
                {
                    _sixtyDays = value;
                }
            }

            private double _ninetyDays;

            /// <summary>
            /// Outstanding amount on invoices from 60 up to, but not including, 90 days before the
            /// base date.
            /// </summary>
            public double NinetyDays
            {
                get
                {
                    return _ninetyDays;
                }

                set
                {
                    _ninetyDays = value;
                }
            }

            private double _overNinetyDays;

            /// <summary>
            /// Outstanding amount on invoices dated before base date minus 90 days, with no lower
            /// bound.
            /// </summary>
            public double OverNinetyDays
            {
                get
                {
                    return _overNinetyDays;
                }

                set
                {
                    _overNinetyDays = value;
                }
            }
        }

        #endregion

    }
}
