/*
 * Fills a letter template in a DevExpress rich edit control, replacing placeholders written as
 * "(Caption)" with client, appointment and computed values, and adds spell checking and toolbar
 * insertions. Callers hand in data through the public properties, which mostly just store
 * references; only SnippetItems and ClientItems bind lists when set. The field methods read a
 * layout table whose column 1 is the caption seen in the document and column 2 the underlying
 * field name, find each placeholder with Document.FindAll and replace it by a value formatted from
 * its type and field name. The two ProcessDataCollection overloads fill _collectionFieldList,
 * which ProcessXPCollection then reads.
 */
using System;
using System.Data;
using System.Globalization;
using System.IO;
using System.Windows.Forms;
using DevExpress.Xpo;
using DevExpress.XtraBars;
using DevExpress.XtraEditors;
using DevExpress.XtraGrid;
using DevExpress.XtraRichEdit.API.Native;
using DevExpress.XtraSpellChecker;

namespace vellaLix.UI
{
	public partial class TemplateEditorDX : XtraForm, vellaLix.MPPresenter.ITemplateEditorTX
	{
		#region "Data Properties"

		/// <summary>
		/// The setter clears the grid's DataSource first because LoadSnippetList binds only an
		/// unbound grid; without the reset a second assignment would leave the old collection
		/// showing.
		/// </summary>
		public XPCollection<vellaLix.Data.SnippetCategory> SnippetItems
		{
			get
			{
				return _snippetItems;
			}
			set
			{
				_snippetItems = value;
				lstSnippets.DataSource = null;
				LoadSnippetList(lstSnippets, _snippetItems);
			}
		}

		/// <summary>
		/// The first assignment binds the table to lstClient; later ones merge new rows into the
		/// table already bound, so the getter can return a table other than the one the list shows.
		/// </summary>
		public DataTable ClientItems
		{
			get
			{
				return _clientItems;
			}
			set
			{
				_clientItems = value;
				LoadList(lstClient, value);
			}
		}

		/// <summary>
		/// This and the following data properties only store the reference; setting them triggers
		/// no binding or field processing.
		/// </summary>
		public DataTable AppointmentData
		{
			get
			{
				return _appointmentData;
			}
			set
			{
				_appointmentData = value;
			}
		}

		public XPCollection<vellaLix.Data.Client> ClientData
		{
			get
			{
				return _clientData;
			}
			set
			{
				_clientData = value;
			}
		}

		public XPCollection<vellaLix.Data.ClientHistory> ClientHistory
		{
			get
			{
				return _clientHistoryData;
			}
			set
			{
				_clientHistoryData = value;
			}
		}

		public DataTable ConsultationData
		{
			get
			{
				return _consultationData;
			}
			set
			{
				_consultationData = value;
			}
		}

		public DataTable ReferrerData
		{
			get
			{
				return _referrerData;
			}
			set
			{
				_referrerData = value;
			}
		}

		public DataTable ClientAddressData
		{
			get
			{
				return _clientAddressData;
			}
			set
			{
				_clientAddressData = value;
			}
		}

		public DataTable ClientEmailData
		{
			get
			{
				return _clientEmailData;
			}
			set
			{
				_clientEmailData = value;
			}
		}

		/// <summary>
		/// Read fresh from ClientLayoutHelper on every get; nothing is cached.
		/// </summary>
		public string LayoutFilePath
		{
			get
			{
				return ClientLayoutHelper.GetLayoutFile();
			}
		}

		#endregion

		#region "List Loading"

		/// <summary>
		/// Linear scan comparing column 2 as text, so merging n rows into a table of m rows costs
		/// up to n*m comparisons; an empty table always gives false.
		/// </summary>
		private bool HasDuplicateValue(DataTable sourceTable, string sValue)
		{
			foreach (DataRow row in sourceTable.Rows)
			{
				if (row[2].ToString() == sValue)
				{
					return true;
				}
			}
			return false;
		}

		/// <summary>
		/// On an unbound list the table is bound with column 0 as value and column 1 as display
		/// text. Otherwise both tables get column 1 as primary key, which needs that column's
		/// values to be unique in each, and incoming rows are imported unless their column 2
		/// already appears. Example: bound rows with column 2 "Email", incoming "Email" and
		/// "Phone", so only "Phone" is added.
		/// </summary>
		private void LoadList(ListBoxControl listbx, DataTable value)
		{
			if (listbx.DataSource == null)
			{
				listbx.DataSource = value;
				listbx.ValueMember = value.Columns[0].ColumnName;
				listbx.DisplayMember = value.Columns[1].ColumnName;
				return;
			}

			DataTable currentTable = (DataTable)listbx.DataSource;
			currentTable.PrimaryKey = new DataColumn[] { currentTable.Columns[1] };
			value.PrimaryKey = new DataColumn[] { value.Columns[1] };
			foreach (DataRow row in value.Rows)
			{
				if (!HasDuplicateValue(currentTable, Convert.ToString(row[2])))
				{
					currentTable.ImportRow(row);
				}
			}
		}

		/// <summary>
		/// Binds only when the grid has no DataSource; otherwise the call has no effect.
		/// </summary>
		private void LoadSnippetList(GridControl grd, XPCollection<vellaLix.Data.SnippetCategory> value)
		{
			if (grd.DataSource == null)
			{
				grd.DataSource = value;
			}
		}

		#endregion

		#region "Toolbar"

		/// <summary>
		/// Only the captions Today and Tomorrow, in any case, insert text at the caret; every
		/// clicked caption is still added as a document variable whose value is the caption in
		/// parentheses, e.g. "(Tomorrow)", which ProcessCommonFields later turns into a weekday
		/// name.
		/// </summary>
		private void baritmDayOfWeek_ListItemClick(object sender, ListItemClickEventArgs e)
		{
			string caption = baritmDayOfWeek.ItemLinks[e.Index].Caption;
			switch (caption.ToLower())
			{
				case "today":
					Document.InsertText(Document.CaretPosition, "(Today)");
					break;
				case "tomorrow":
					Document.InsertText(Document.CaretPosition, "(Tomorrow)");
					break;
			}
			Document.Variables.Add(caption, string.Format("({0})", caption));
		}

		private void barbtnitmSpellCheck_ItemClick(object sender, ItemClickEventArgs e)
		{
			CheckSpelling();
		}

		/// <summary>
		/// Hands the template's file name without folder or extension, plus the current client, to
		/// the main form so the letter is rebuilt from the template.
		/// </summary>
		private void barbtnitmReloadTemplateSmall_ItemClick(object sender, ItemClickEventArgs e)
		{
			My.MyProject.Forms.MainForm.GetLetter(Path.GetFileNameWithoutExtension(selectedTemplatePath), ClientGUID, true);
		}

		#endregion

		#region "Spell Checking"

		/// <summary>
		/// With a selection, its text is checked as a plain string and the corrected string
		/// replaces the selection; with none, the whole control is checked interactively.
		/// </summary>
		private void CheckSpelling()
		{
			if (Document.Selection.Length > 0)
			{
				Document.Replace(Document.Selection, SpellChecker1.Check(Document.GetText(Document.Selection)));
				return;
			}
			SpellChecker1.Check(RichEditControl);
		}

		/// <summary>
		/// Sets Australian English, the Word-style spelling dialog and shared dictionaries.
		/// </summary>
		private void LoadDictionaries()
		{
			SpellChecker1.Culture = new CultureInfo("en-AU");
			SpellChecker1.SpellingFormType = SpellingFormType.Word;
			SpellChecker1.UseSharedDictionaries = true;
		}

		/// <summary>
		/// Change replaces whole-word matches of the original word only inside the current
		/// selection, while ChangeAll replaces them across the whole document.
		/// </summary>
		private void SpellChecker1_AfterCheckWord(object sender, AfterCheckWordEventArgs e)
		{
			if (e.Operation == SpellCheckOperation.Change)
			{
				Document.ReplaceAll(e.OriginalWord, e.ChangedWord, SearchOptions.WholeWord, Document.Selection);
			}
			if (e.Operation == SpellCheckOperation.ChangeAll)
			{
				Document.ReplaceAll(e.OriginalWord, e.ChangedWord, SearchOptions.WholeWord);
			}
		}

		#endregion

		/// <summary>
		/// Caches the screen DPI in dpiX and dpiY, refreshed on every paint.
		/// </summary>
		private void TemplateEditorDX_Paint(object sender, PaintEventArgs e)
		{
			System.Drawing.Graphics graphics = e.Graphics;
			dpiX = graphics.DpiX;
			dpiY = graphics.DpiY;
		}

		private Document Document
		{
			get
			{
				return RichEditControl.Document;
			}
		}

		#region "Field Processing"

		/// <summary>
		/// Only the first row of table is used. If table is null or has no rows, every layout field
		/// counts as found and every matching placeholder is blanked. A caption of 98 characters or
		/// more makes "(caption)" longer than 99, which shows a message and abandons the remaining
		/// layout rows, while those already handled stay replaced.
		/// </summary>
		private void ProcessDataTableNEW(DataTable table, DataTable tblItems)
		{
			DataRow dataRow = null;
			if (table != null && table.Rows.Count > 0)
			{
				dataRow = table.Rows[0];
			}

			foreach (DataRow item in tblItems.Rows)
			{
				string fieldCaption = item[1].ToString();
				string searchText = string.Format("({0})", fieldCaption);
				if (searchText.Length > 99)
				{
					XtraMessageBox.Show("The Client Details Layout Field Name called\r\n" + fieldCaption + "\" is too long\r\nAll Client Details Layout Field Names must be less than 95 characters\r\n\r\nTo correct this, close the letter editor, open Client Details and adjust the field name so it is less than 95 characters long", "Unable to process - field name too long", MessageBoxButtons.OK, MessageBoxIcon.Hand);
					return;
				}

				string fieldName = Convert.ToString(item[2]);
				bool fieldFound = false;
				if (dataRow == null)
				{
					fieldFound = true;
				}
				else
				{
					// Fields absent from the table's columns are skipped, so their placeholders
					// stay in the document as typed.
					for (int i = 0; i < dataRow.ItemArray.Length; i++)
					{
						if (dataRow.Table.Columns[i].ColumnName == fieldName)
						{
							fieldFound = true;
							break;
						}
					}
				}

				if (!fieldFound)
				{
					continue;
				}

				// Tests run in order: DBNull blanks; the text "True" or "False" becomes a single
				// Wingdings character; names containing "Time" get the short time format, even if
				// they also contain "Date"; then the numeric and date rules below; anything else
				// is inserted as text.
				foreach (DocumentRange range in Document.FindAll(searchText, options))
				{
					if (dataRow == null)
					{
						Document.Replace(range, "");
					}
					else if (Convert.IsDBNull(dataRow[fieldName]))
					{
						Document.Replace(range, "");
					}
					else if (Convert.ToString(dataRow[fieldName]) == "True")
					{
						Document.Replace(range, "þ");
						CharacterProperties cp = Document.BeginUpdateCharacters(range);
						cp.FontName = "Wingdings";
						Document.EndUpdateCharacters(cp);
					}
					else if (Convert.ToString(dataRow[fieldName]) == "False")
					{
						Document.Replace(range, "p");
						CharacterProperties cp = Document.BeginUpdateCharacters(range);
						cp.FontName = "Wingdings";
						Document.EndUpdateCharacters(cp);
					}
					else if (fieldName.Contains("Time"))
					{
						Document.Replace(range, Convert.ToDateTime(dataRow[fieldName]).ToString("t"));
					}
					else
					{
						// Exact names CNumeric1 to CNumeric9 get one decimal only under practice
						// types 1, 2 or 3, or 5 with PsychDietCalculations; otherwise they fall
						// through to the two-decimal rule. Example: 12.3456 gives "12.3" here and
						// "12.35" below.
						if (fieldName.Equals("CNumeric1") || fieldName.Equals("CNumeric2") || fieldName.Equals("CNumeric3") || fieldName.Equals("CNumeric4") || fieldName.Equals("CNumeric5") || fieldName.Equals("CNumeric6") || fieldName.Equals("CNumeric7") || fieldName.Equals("CNumeric8") || fieldName.Equals("CNumeric9"))
						{
							if (My.MyApplication.MPS.PracticeType == 1 || My.MyApplication.MPS.PracticeType == 2 || My.MyApplication.MPS.PracticeType == 3 || (My.MyApplication.MPS.PracticeType == 5 && My.MyApplication.MPS.PsychDietCalculations))
							{
								string numericText;
								if (Convert.IsDBNull(dataRow[fieldName]) || Convert.ToString(dataRow[fieldName]).Length == 0)
								{
									numericText = "0.0";
								}
								else
								{
									numericText = Convert.ToString(dataRow[fieldName]);
									// Parsing and formatting use the current culture, so the
									// stored text must parse as a decimal in it.
									numericText = string.Format("{0:F1}", Convert.ToDecimal(numericText));
								}
								Document.Replace(range, numericText);
								// Skips the generic Numeric rule for this range only; the loop
								// goes on with the next match.
								continue;
							}
						}

						// Substring tests, so any name containing "Numeric" or "Date" takes these
						// branches.
						if (fieldName.Contains("Numeric"))
						{
							string numericText;
							if (Convert.IsDBNull(dataRow[fieldName]))
							{
								numericText = "0";
							}
							else
							{
								numericText = Convert.ToString(dataRow[fieldName]);
								numericText = string.Format("{0:F2}", Convert.ToDecimal(numericText));
							}
							Document.Replace(range, numericText);
						}
						else if (fieldName.Contains("Date"))
						{
							string dateText;
							if (Convert.IsDBNull(dataRow[fieldName]))
							{
								dateText = "";
							}
							else
							{
								dateText = string.Format("{0:" + My.MyApplication.MPS.DefaultDateFormat + "}", Convert.ToDateTime(dataRow[fieldName]));
							}
							Document.Replace(range, dateText);
						}
						else
						{
							Document.Replace(range, Convert.ToString(dataRow[fieldName]));
						}
					}
				}
			}
		}

		/// <summary>
		/// Does nothing for a null collection; otherwise records the collection's displayable
		/// property names, split on ';', and fills fields from its first object only.
		/// </summary>
		private void ProcessDataCollection(XPCollection<vellaLix.Data.Client> coll, DataTable tblItems)
		{
			if (coll != null)
			{
				_collectionFieldList = coll.DisplayableProperties.Split(new char[] { ';' });
				ProcessXPCollection(coll[0], tblItems);
			}
		}

		/// <summary>
		/// Same as the Client overload, for client history objects.
		/// </summary>
		private void ProcessDataCollection(XPCollection<vellaLix.Data.ClientHistory> coll, DataTable tblItems)
		{
			if (coll != null)
			{
				_collectionFieldList = coll.DisplayableProperties.Split(new char[] { ';' });
				ProcessXPCollection(coll[0], tblItems);
			}
		}

		/// <summary>
		/// Mirrors ProcessDataTableNEW but reads values with GetMemberValue, and only fields named
		/// in _collectionFieldList are filled; a null member value blanks the placeholder.
		/// </summary>
		private void ProcessXPCollection(vellaLix.Data.MPBaseObject itm, DataTable tblItems)
		{
			foreach (DataRow item in tblItems.Rows)
			{
				string fieldCaption = item[1].ToString();
				string searchText = string.Format("({0})", fieldCaption);
				if (searchText.Length > 99)
				{
					XtraMessageBox.Show("The Client Details Layout Field Name called\r\n" + fieldCaption + "\" is too long\r\nAll Client Details Layout Field Names must be less than 95 characters\r\n\r\nTo correct this, close the letter editor, open Client Details and adjust the field name so it is less than 95 characters long", "Unable to process - field name too long", MessageBoxButtons.OK, MessageBoxIcon.Hand);
					return;
				}

				string fieldName = Convert.ToString(item[2]);
				bool fieldFound = false;
				for (int i = 0; i < _collectionFieldList.Length; i++)
				{
					if (_collectionFieldList[i] == fieldName)
					{
						fieldFound = true;
						break;
					}
				}

				if (!fieldFound)
				{
					continue;
				}

				foreach (DocumentRange range in Document.FindAll(searchText, options))
				{
					object memberValue = itm.GetMemberValue(fieldName);
					if (memberValue == null)
					{
						Document.Replace(range, "");
					}
					else if (memberValue.ToString() == "True")
					{
						Document.Replace(range, "þ");
						CharacterProperties cp = Document.BeginUpdateCharacters(range);
						cp.FontName = "Wingdings";
						Document.EndUpdateCharacters(cp);
					}
					else if (memberValue.ToString() == "False")
					{
						Document.Replace(range, "p");
						CharacterProperties cp = Document.BeginUpdateCharacters(range);
						cp.FontName = "Wingdings";
						Document.EndUpdateCharacters(cp);
					}
					else if (fieldName.Contains("Time"))
					{
						Document.Replace(range, Convert.ToDateTime(memberValue).ToString("t"));
					}
					else
					{
						if (fieldName.Equals("CNumeric1") || fieldName.Equals("CNumeric2") || fieldName.Equals("CNumeric3") || fieldName.Equals("CNumeric4") || fieldName.Equals("CNumeric5") || fieldName.Equals("CNumeric6") || fieldName.Equals("CNumeric7") || fieldName.Equals("CNumeric8") || fieldName.Equals("CNumeric9"))
						{
							if (My.MyApplication.MPS.PracticeType == 1 || My.MyApplication.MPS.PracticeType == 2 || My.MyApplication.MPS.PracticeType == 3 || (My.MyApplication.MPS.PracticeType == 5 && My.MyApplication.MPS.PsychDietCalculations))
							{
								string numericText;
								if (memberValue == null || memberValue.ToString().Length == 0)
								{
									numericText = "0.0";
								}
								else
								{
									numericText = Convert.ToString(memberValue);
									numericText = string.Format("{0:F1}", Convert.ToDecimal(numericText));
								}
								Document.Replace(range, numericText);
								continue;
							}
						}

						if (fieldName.Contains("Numeric"))
						{
							string numericText;
							if (memberValue == null)
							{
								numericText = "0";
							}
							else
							{
								numericText = Convert.ToString(memberValue);
								numericText = string.Format("{0:F2}", Convert.ToDecimal(numericText));
							}
							Document.Replace(range, numericText);
						}
						else if (fieldName.Contains("Date"))
						{
							string dateText;
							if (memberValue == null)
							{
								dateText = "";
							}
							else
							{
								dateText = string.Format("{0:" + My.MyApplication.MPS.DefaultDateFormat + "}", Convert.ToDateTime(memberValue));
							}
							Document.Replace(range, dateText);
						}
						else
						{
							Document.Replace(range, memberValue.ToString());
						}
					}
				}
			}
		}

		/// <summary>
		/// These fields compute their own values, so the empty value passed is ignored.
		/// </summary>
		private void ProcessCommonFields()
		{
			ProcessCommonFields_Sub("CurrentUserName", "");
			ProcessCommonFields_Sub("TodaysDate", "");
			ProcessCommonFields_Sub("TodaysShortDate", "");
			ProcessCommonFields_Sub("Today", "");
			ProcessCommonFields_Sub("Tomorrow", "");
			ProcessCommonFields_Sub("FirstAppointmentDate", "");
			ProcessCommonFields_Sub("NextAppointmentDate", "");
		}

		/// <summary>
		/// Matching is case-insensitive: "M" or "m" gives "male", "F" or "f" gives "female",
		/// anything else removes the placeholder.
		/// </summary>
		private void ProcessGenderExpanded(string Gender)
		{
			switch (Gender.ToLower())
			{
				case "m":
					ProcessCommonFields_Sub("Gender Expanded", "male");
					break;
				case "f":
					ProcessCommonFields_Sub("Gender Expanded", "female");
					break;
				default:
					ProcessCommonFields_Sub("Gender Expanded", "");
					break;
			}
		}

		/// <summary>
		/// DateTime.MinValue means no appointment and blanks the field; otherwise the weekday name
		/// is followed by the date in DefaultDateFormat, e.g. "Monday " plus the formatted date.
		/// </summary>
		private void ProcessAppointmentDateDay(DateTime AppointmentDate)
		{
			string dayDate = "";
			if (DateTime.Compare(AppointmentDate, DateTime.MinValue) != 0)
			{
				dayDate = string.Format("{0} {1}", AppointmentDate.DayOfWeek, string.Format("{0:" + My.MyApplication.MPS.DefaultDateFormat + "}", AppointmentDate));
			}
			ProcessCommonFields_Sub("AppointmentDayDate", dayDate);
		}

		/// <summary>
		/// The presenter turns the GUID into the ID text shown in letters.
		/// </summary>
		private void ProcessFriendlyClientID(Guid ClientGUID)
		{
			ProcessCommonFields_Sub("ClientID", presenter.GetFriendlyClientID(ClientGUID));
		}

		/// <summary>
		/// Builds "(FieldName)" and replaces every occurrence with SearchOptions.None, unlike the
		/// shared options used elsewhere. Names not in the switch return with the document
		/// unchanged. Today and Tomorrow give English DayOfWeek names. First and next appointment
		/// dates of DateTime.MinValue become "N/A". Any exception is swallowed, leaving that
		/// placeholder unchanged.
		/// </summary>
		private void ProcessCommonFields_Sub(string FieldName, string FieldValue = "")
		{
			string searchText = string.Format("({0})", FieldName);
			try
			{
				string replaceText;
				switch (FieldName)
				{
					case "CurrentUserName":
						replaceText = My.MyApplication.CurrentUser.UserFirstLastName;
						break;
					case "TodaysDate":
						replaceText = DateTime.Today.ToLongDateString();
						break;
					case "TodaysShortDate":
						replaceText = DateTime.Today.ToShortDateString();
						break;
					case "Today":
						replaceText = DateTime.Today.DayOfWeek.ToString();
						break;
					case "Tomorrow":
						replaceText = DateTime.Today.AddDays(1).DayOfWeek.ToString();
						break;
					case "AppointmentDayDate":
						replaceText = FieldValue;
						break;
					case "FirstAppointmentDate":
						{
							DateTime firstAppointment = presenter.GetFirstAppointmentDate();
							if (DateTime.Compare(firstAppointment, DateTime.MinValue) == 0)
							{
								replaceText = "N/A";
							}
							else
							{
								replaceText = string.Format("{0:" + My.MyApplication.MPS.DefaultDateFormat + "}", firstAppointment);
							}
							break;
						}
					case "NextAppointmentDate":
						{
							DateTime nextAppointment = presenter.GetNextAppointmentDate();
							if (DateTime.Compare(nextAppointment, DateTime.MinValue) == 0)
							{
								replaceText = "N/A";
							}
							else
							{
								replaceText = string.Format("{0:" + My.MyApplication.MPS.DefaultDateFormat + "}", nextAppointment);
							}
							break;
						}
					case "ClientID":
					case "Referred By Client":
					case "Gender Expanded":
						replaceText = FieldValue;
						break;
					default:
						return;
				}

				// A null value, such as a missing user name, is mapped to an empty string so the
				// placeholder is removed rather than passed on as null.
				if (string.IsNullOrEmpty(replaceText))
				{
					Document.ReplaceAll(searchText, "", SearchOptions.None);
				}
				else
				{
					Document.ReplaceAll(searchText, replaceText, SearchOptions.None);
				}
			}
			catch (Exception)
			{
			}
		}

		#endregion
	}
}
