/*
 * Binds the reminder template collection to the grid and lets users edit it, validating and saving
 * through ReminderTemplatePresenter, which owns the collection and the unit of work. ApplyChanges
 * saves only after IsValid finds a default template for contact types 2, 3 and 6. The grid
 * handlers keep these rules: ticking a default unticks other templates of the same contact type,
 * the subject line is editable only for type 2, and the character count is shown for types other
 * than 2. Deleting marks the row's object as deleted in the presenter's unit of work.
 */
using System;
using System.Collections.Generic;
using System.Windows.Forms;
using DevExpress.Xpo;
using DevExpress.XtraEditors;
using DevExpress.XtraGrid.Views.Base;
using DevExpress.Data.Filtering;
using DevExpress.XtraGrid.Views.Grid;
using DevExpress.XtraGrid.Columns;
using Microsoft.VisualBasic.CompilerServices;
using vellaLix.Data;

namespace vellaLix.UI
{
    public partial class ReminderTemplateView : IReminderTemplate, IMaintenanceControlGrid
    {

        private MPPresenter.IBaseMaintenance _baseMaintenance;
        private ReminderTemplatePresenter presenter;

        private const string IDField = "TemplateID";
			private const string FieldName = "TemplateName";

		/// <summary>
		/// InitializeComponent runs first so the grid exists before the find panel is set up, and
		/// before the presenter, which receives this view, can call back into it.
		/// </summary>
		public ReminderTemplateView(MPPresenter.IBaseMaintenance BaseMaintenance)
		{
			InitializeComponent();

				vellaLix.UI.BaseMaintenance.ShowFindPanelAndDisableFilters(MaintenanceGrid);
				
				this.presenter = new ReminderTemplatePresenter(this);

				_baseMaintenance = BaseMaintenance;
			
			// format footer buttons            
				MaintenanceGridControl.EmbeddedNavigator.Buttons.Append.Hint = "Add";
			MaintenanceGridControl.EmbeddedNavigator.Buttons.CancelEdit.Hint = "Cancel Edit";
			MaintenanceGridControl.EmbeddedNavigator.Buttons.Edit.Hint = "Edit";
			MaintenanceGridControl.EmbeddedNavigator.Buttons.EndEdit.Hint = "End Edit";
			MaintenanceGridControl.EmbeddedNavigator.Buttons.First.Hint = "First";
			MaintenanceGridControl.EmbeddedNavigator.Buttons.Last.Hint = "Last";
			MaintenanceGridControl.EmbeddedNavigator.Buttons.Next.Hint = "Next";
			MaintenanceGridControl.EmbeddedNavigator.Buttons.NextPage.Hint = "Next Page";
			MaintenanceGridControl.EmbeddedNavigator.Buttons.Prev.Hint = "Previous";
			MaintenanceGridControl.EmbeddedNavigator.Buttons.PrevPage.Hint = "Previous Page";
			MaintenanceGridControl.EmbeddedNavigator.Buttons.Remove.Hint = "Remove";
				gvReminderTemplates.OptionsBehavior.Editable = true;
				colCharacterCount.OptionsColumn.AllowEdit = false;
		}

		#region IReminderTemplate Members

		/// <summary>
		/// The setter binds the grid directly, and BestFitColumns sizes the columns to the new
		/// rows. The getter returns the presenter's collection, which ValidateDefaults and the
		/// default-checkbox handler loop over.
		/// </summary>
		public DevExpress.Xpo.XPCollection<Data.Templates> ReminderTemplateList
		{
			set
			{
				MaintenanceGridControl.DataSource = value;
					gvReminderTemplates.BestFitColumns();
			}
			get { return presenter.ReminderTemplateList; }
		}

		public void AddNew()
		{
			ReminderTemplateBindingSource.AddNew();
		}

		/// <summary>
		/// Nothing is committed and no edit is ended unless the defaults check passes; the user
		/// sees an error box instead.
		/// </summary>
		public void ApplyChanges()
		{			
				if (IsValid() == true)
				{
					ReminderTemplateBindingSource.EndEdit();
					presenter.Update();
				}
		}

			// Verify at least one Template of each important contact type has been selected as a Default
			public bool IsValid()
			{
				bool emailset = ValidateDefaults();
				
				if (emailset == false)
				{
					XtraMessageBox.Show("Please set a Default Practice Email, SMS Reminder and SMS Confirmation before continuing", "Defaults not set", MessageBoxButtons.OK, MessageBoxIcon.Error);
					return false;
				}

				return true;
			}

			/// <summary>
			/// Only rows marked as default count, and contact types other than 2, 3 and 6 are
			/// ignored. For example, default rows with types 2, 3 and 6 give true, while defaults
			/// of only 2 and 3 give false.
			/// </summary>
			private bool ValidateDefaults()
			{
				bool defaultTemplateEmailSet = false;
				bool defaultTemplateReminderSetSet = false;
				bool defaultTemplateConfirmationSet = false;

				foreach (Templates t in ReminderTemplateList)
				{
					if (t.DefaultTemplate)
					{
						switch (t.ContactTypeID)
						{
							case 2:
								defaultTemplateEmailSet = true;
								break;
							case 3:
								defaultTemplateReminderSetSet = true;
								break;
							case 6:
								defaultTemplateConfirmationSet = true;
								break;
						}
					}
				}
				return (defaultTemplateEmailSet && defaultTemplateReminderSetSet && defaultTemplateConfirmationSet);
		}

		public void Cancel()
		{
			ReminderTemplateBindingSource.CancelEdit();
		}


		/// <summary>
		/// The title ends with today's date written as yyyyMMdd.
		/// </summary>
		public void ExcelExport(string fileLocation)
		{
			MainForm.ExportReportToExcel(gvReminderTemplates, string.Format("Data Maintenance - Reminder Templates ({0})", Microsoft.VisualBasic.Strings.Format(DateTime.Now, "yyyyMMdd")));
		}


		public void PrintGrid()
		{
			if (MaintenanceGridControl.IsPrintingAvailable)
			{
				MaintenanceGridControl.ShowPrintPreview();
			}
			else
			{
				XtraMessageBox.Show("Unable to print list - Please check that a printer is installed and turned on", "Printing Unavailable", MessageBoxButtons.OK, MessageBoxIcon.Information);
			}
		}

		/// <summary>
		/// Marking the event handled stops the grid's own Delete handling, so deletes go through
		/// the confirmation in DeleteRecord.
		/// </summary>
		private void GridView1_KeyDown(object sender, System.Windows.Forms.KeyEventArgs e)
		{
			if (e.KeyCode == System.Windows.Forms.Keys.Delete)
			{
					DeleteRecord();		
				e.Handled = true;											
			}						
		}

		/// <summary>
		/// The focused row's TemplateID is looked up in the presenter's unit of work. If no object
		/// matches, nothing happens. Otherwise the object is only marked deleted there; this method
		/// does not commit it.
		/// </summary>
		public void DeleteRecord()
		{
			DialogResult Result;

			Result = XtraMessageBox.Show("Delete Record?", "Confirm Delete", MessageBoxButtons.OKCancel);

			if (Result != DialogResult.OK)
			{
				return;
			}

			int RecordID = Conversions.ToInteger(gvReminderTemplates.GetFocusedRowCellValue(gvReminderTemplates.Columns[IDField]));
			Templates delRecord = presenter.uOW.FindObject<Templates>(CriteriaOperator.Parse("TemplateID = ?", RecordID));
			if (delRecord != null)
			{
				presenter.uOW.Delete(delRecord);
			}						
		}

		/// <summary>
		/// Handling the Remove button the same way as the Delete key keeps both paths on the same
		/// confirmation.
		/// </summary>
		private void MaintenanceGridControl_EmbeddedNavigator_ButtonClick(object sender, DevExpress.XtraEditors.NavigatorButtonClickEventArgs e)
		{
			if (e.Button.ButtonType == DevExpress.XtraEditors.NavigatorButtonType.Remove)
			{
				DeleteRecord();		
				e.Handled = true;
			}
		}

		public bool HasChanges()
		{
				if (ReminderTemplateBindingSource.DataSource == null)
				{
					return false;
				}
				else
				{
					ReminderTemplateBindingSource.EndEdit();
					return ((System.Data.DataSet)ReminderTemplateBindingSource.DataSource).HasChanges();
				}
		}
		public void ShowRelatedRecords()
		{
			XtraMessageBox.Show("Nothing to display", "Reminder Templates", MessageBoxButtons.OK, MessageBoxIcon.Information);
		}
		/// <summary>
		/// Reads the focused row's numeric ID and the display text of its name column into the
		/// caller's variables.
		/// </summary>
		private void GetRecord(ref int RecordID, ref string RecordName)
		{
			RecordID = Conversions.ToInteger(gvReminderTemplates.GetFocusedRowCellValue(gvReminderTemplates.Columns[IDField]));
			RecordName = gvReminderTemplates.GetFocusedRowCellDisplayText(gvReminderTemplates.Columns[FieldName]);

		}
		#endregion

		public GridView MaintenanceGrid
		{
			get { return gvReminderTemplates; }
		}

		/// <summary>
		/// The lookup stores ContactTypeID in the cell and shows the matching ContactType text.
		/// </summary>
		public DevExpress.Xpo.XPCollection<Data.ContactTypes> ContactTypeList
		{
			set
			{
					repoContactTypeID.DataSource = value;
					repoContactTypeID.ValueMember = "ContactTypeID";
					repoContactTypeID.DisplayMember = "ContactType";
			}
		}

		public void SetAutoFilterRow(bool ShowAutoFilterRow)
		{
			gvReminderTemplates.OptionsView.ShowAutoFilterRow = ShowAutoFilterRow;
			gvReminderTemplates.Appearance.Row.BackColor = System.Drawing.Color.PowderBlue;
			gvReminderTemplates.Appearance.Row.Options.UseBackColor = true;
			gvReminderTemplates.OptionsView.EnableAppearanceEvenRow = true;
			gvReminderTemplates.OptionsView.EnableAppearanceOddRow = true;
			// Clearing the active filter makes every row visible, whether or not the filter row is
			// shown.
			gvReminderTemplates.ActiveFilter.Clear();   // make sure there is no data filter
		}

			/// <summary>
			/// A row with no contact type, or one other than 2, gets the grey read-only subject
			/// editor for that cell only. Other cells keep the column's editable text editor.
			/// </summary>
			private void gvReminderTemplates_CustomRowCellEdit(object sender, CustomRowCellEditEventArgs e)
			{
				if (e.Column == colMessageSubjectLine)
				{
					if (gvReminderTemplates.GetRowCellValue(e.RowHandle, colContactTypeID) == null || !gvReminderTemplates.GetRowCellValue(e.RowHandle, colContactTypeID).Equals(2))
					{
						e.RepositoryItem = repoMessageSubjectLineDisabled;
					}
				}
			}

			/// <summary>
			/// Ticking a default clears DefaultTemplate on every other template that has the
			/// focused row's contact type, so each type keeps one default. Unticking leaves the
			/// other rows as they are.
			/// </summary>
			private void gvReminderTemplates_CellValueChanging(object sender, CellValueChangedEventArgs e)
			{
				if (e.Column == colDefaultTemplate)
				{
						int templateid = Conversions.ToInteger(gvReminderTemplates.GetFocusedRowCellValue(colTemplateID));
						int contacttypeid = Conversions.ToInteger(gvReminderTemplates.GetFocusedRowCellValue(colContactTypeID));

					// The handler detaches itself while it changes other templates, so a change
					// raised during the loop cannot re-enter it. It attaches itself again
					// afterwards.
					gvReminderTemplates.CellValueChanging -= gvReminderTemplates_CellValueChanging;
					if (e.Value.Equals(true))
					{
						foreach (Templates template in ReminderTemplateList)
						{
							if ((template.TemplateID != templateid) && (template.ContactTypeID == contacttypeid))
							{ template.DefaultTemplate = false; }
						}
						
					}
					gvReminderTemplates.CellValueChanging += gvReminderTemplates_CellValueChanging;
				}
			}

			/// <summary>
			/// Shows the length of the template text for rows whose contact type is set and is not
			/// 2. It is computed when the cell is drawn, before any merge fields are filled in.
			/// Rows with type 2 or no type show "N/A".
			/// </summary>
			private void GridView1_CustomDrawCell(object sender, DevExpress.XtraGrid.Views.Base.RowCellCustomDrawEventArgs e)
			{
				if (e.Column == colCharacterCount)
				{
					if (gvReminderTemplates.GetRowCellValue(e.RowHandle, colContactTypeID) != null && !gvReminderTemplates.GetRowCellValue(e.RowHandle, colContactTypeID).Equals(2))
					{
						e.DisplayText = Microsoft.VisualBasic.Strings.Len(gvReminderTemplates.GetRowCellValue(e.RowHandle, colTemplateText)).ToString();
					}
					else
						e.DisplayText = "N/A";
				}
			}
    }
}
