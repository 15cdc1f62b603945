/*
 * Adds checkbox multi-selection of Data.Users rows to a DevExpress GridView, and opens, picks and
 * copies document and resource files. GridCheckMarksSelectionPL keeps its own selection list
 * instead of using the grid's built-in selection. Assigning View hooks the grid's events and adds
 * an unbound checkbox column. Its click, key, draw and unbound-data handlers all read or change
 * that list, then repaint through Invalidate. DocumentManagement builds local and network storage
 * paths from CalteBex.Config. It opens a file from the local folder or, when online, from the
 * network, sending it to the in-app letter or PDF viewer or to the shell by extension. It also
 * copies resource files into local Resources folders.
 */
using System;
using System.Collections.Generic;
using System.Drawing;
using System.Windows.Forms;
using System.ComponentModel;
using DevExpress.Utils;
using DevExpress.Utils.Drawing;
using DevExpress.Utils.Paint;

using DevExpress.XtraEditors;
using DevExpress.XtraEditors.Controls;
using DevExpress.XtraEditors.Repository;
using DevExpress.XtraEditors.DXErrorProvider;
using DevExpress.XtraEditors.ViewInfo;
using DevExpress.XtraEditors.Drawing;
using DevExpress.XtraEditors.Popup;

using DevExpress.Data;
using DevExpress.XtraGrid.Columns;
using System.Linq;
using Microsoft.VisualBasic;

namespace vellaLix.UI
{
    /// <summary>
    /// Checked state lives only in the selection list, so every handler below asks IsRowSelected or
    /// IsGroupRowSelected instead of reading grid cell values.
    /// </summary>
    public class GridCheckMarksSelectionPL
    {
        protected DevExpress.XtraGrid.Views.Grid.GridView _view; // Backing field of the View property.
        /// <summary>
        /// Ordered list of selected Users objects; IndexOf and Remove find entries through the
        /// objects' Equals, and SelectRow only adds a row that is not already present.
        /// </summary>
        protected List<Data.Users> selection;
        /// <summary>
        /// The checkbox column that Attach creates; when the view already has a
        /// "CheckMarkSelection" column, Attach leaves this field unchanged.
        /// </summary>
        DevExpress.XtraGrid.Columns.GridColumn column;
        /// <summary>
        /// Editor used both as the column's in-cell checkbox and as the source of view info and
        /// painters for the header and group-row checkboxes.
        /// </summary>
        DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit edit;
        private const int CheckboxIndent = 4;    // add margin to checkbox borders

        /// <summary>
        /// Starts with an empty selection and no view, so methods that read _view need View to be
        /// assigned first.
        /// </summary>
        public GridCheckMarksSelectionPL()
        {
            selection = new List<Data.Users>();
        }

        /// <summary>
        /// Chains to the parameterless constructor so the list exists before the View setter calls
        /// Attach, which clears it.
        /// </summary>
        public GridCheckMarksSelectionPL(DevExpress.XtraGrid.Views.Grid.GridView view) : this()
        {
            View = view;
        }

        /// <summary>
        /// Empties the caller's list and then fills it in selection order, so the caller ends up
        /// with a copy, not a reference to the internal list.
        /// </summary>
        public void GetSelectedItems(List<Data.Users> listUserses)
        {
            listUserses.Clear();
            foreach (Data.Users s in selection)
            {
                listUserses.Add(s);
            }
        }

        // Property to allow access to the grid.
        public DevExpress.XtraGrid.Views.Grid.GridView View
        {
            get
            {
                return _view;
            }
            set
            {
                // Assigning the current view again does nothing; any other value first detaches
                // from the old view and then attaches, and a null value leaves the instance
                // detached.
                if (_view != value)
                {
                    Detach();
                    Attach(value);
                }
            }
        }
        /// <summary>
        /// Looks for the column by FieldName, the same name Attach gives its column, so a view that
        /// was set up earlier does not get a second checkbox column.
        /// </summary>
        private bool HasCheckboxAlready()
        {
            for (int i = 0; i <= _view.Columns.Count - 1; i++)
            {
                if (_view.Columns[i].FieldName == "CheckMarkSelection")
                {
                    return true;
                }
            }
            return false;
        }
        // Property to get column on which checkboxes are displayed.
        public DevExpress.XtraGrid.Columns.GridColumn CheckMarkColumn
        {
            get
            {
                return column;
            }
        }
        // Property to get the number of selected items.
        public int SelectedCount
        {
            get
            {
                return selection.Count;
            }
        }
        // Method returns an object representing a selected item at the specified index.
        public Object GetSelectedRow(int index)
        {
            // Index follows selection order, not grid order; an index outside 0 to SelectedCount -
            // 1 makes the List indexer throw.
            return selection[index];
        }
        // Method returns the index of the specified selected object.
        public int GetSelectedIndex(Object row)
        {
            // Casts to Users first, so a row object of another type throws; a row not in the list
            // gives -1.
            return selection.IndexOf((Data.Users)row);
        }
        // Method unselects all grid items.
        public void ClearSelection()
        {
            selection.Clear();
            // Repaints so the cell checkboxes, header checkbox and row highlight all show the
            // empty selection.
            Invalidate();
        }
        // Method selects the grid items whose IDs appear in the specified string.
        public void SelectSpecified(string selectedPractitionersInString)
        {
            // Add the records whose "(UserID)" is contained in the string:
            selection.Clear();
            // Walks data row handles 0 to DataRowCount - 1, so only rows that pass the current
            // filter can be selected.
            for (int i = 0; i <= _view.DataRowCount - 1; i++)
            {
                // Checks for the exact text "(ID)". For the string "Smith (12), Jones (7)", a user
                // with ID 12 matches "(12)", but a user with ID 1 does not, because "(1)" does not
                // appear.
                if (selectedPractitionersInString.Contains("(" + ((Data.Users)_view.GetRow(i)).UserID.ToString() + ")"))
                {
                    selection.Add((Data.Users)_view.GetRow(i));
                }
            }
            Invalidate();
        }
        // Method selects all grid items.
        public void SelectAll()
        {
            // Rebuilds the list from the rows in the view, so rows that are filtered out lose any
            // earlier selection.
            selection.Clear();
            for (int i = 0; i <= _view.DataRowCount - 1; i++)
            {
                selection.Add((Data.Users)_view.GetRow(i));
            }
            Invalidate();
        }
        // Method selects/unselects all items in the specified group.
        public void SelectGroup(int rowHandle, bool select)
        {
            // Selecting a group whose rows are all selected already skips all the work;
            // deselecting always walks the children.
            if (!IsGroupRowSelected(rowHandle) || !select)
            {
                for (int i = 0; i <= _view.GetChildRowCount(rowHandle) - 1; i++)
                {
                    int childRowHandle = _view.GetChildRowHandle(rowHandle, i);
                    if (_view.IsGroupRow(childRowHandle))
                    {
                        // Recurses into nested groups, so every data row under the group is
                        // reached however deep the grouping goes.
                        SelectGroup(childRowHandle, select);
                    }
                    else
                    {
                        // Passes false so rows are not repainted one by one; the single Invalidate
                        // after the loop repaints once for this group level.
                        SelectRow(childRowHandle, select, false);
                    }
                }
                Invalidate();
            }
        }
        // Method selects/unselects the specified grid item.
        public void SelectRow(int rowHandle, bool select)
        {
            SelectRow(rowHandle, select, true);
        }
        // Method reverses grid item selection.
        public void InvertRowSelection(int rowHandle)
        {
            // A handle is either a data row or a group row, so at most one of these two branches
            // runs.
            if (View.IsDataRow(rowHandle))
            {
                SelectRow(rowHandle, !IsRowSelected(rowHandle));
            }
            if (View.IsGroupRow(rowHandle))
            {
                SelectGroup(rowHandle, !IsGroupRowSelected(rowHandle));
            }
        }
        // Method determines whether the specified group is selected.
        public bool IsGroupRowSelected(int rowHandle)
        {
            // Selected only if every child is selected, checked recursively; a group with no
            // children counts as selected.
            for (int i = 0; i <= _view.GetChildRowCount(rowHandle) - 1; i++)
            {
                int childRowHandle = _view.GetChildRowHandle(rowHandle, i);
                if (_view.IsGroupRow(childRowHandle))
                {
                    if (!IsGroupRowSelected(childRowHandle))
                    {
                        return false;
                    }
                }
                else
                {
                    if (!IsRowSelected(childRowHandle))
                    {
                        return false;
                    }
                }
            }
            return true;
        }
        // Method determines whether the specified grid item is selected.
        public bool IsRowSelected(int rowHandle)
        {
            if (_view.IsGroupRow(rowHandle))
            {
                return IsGroupRowSelected(rowHandle);
            }
            else
            {
                // For data rows the answer is whether the row object is in the selection list.
                object row = _view.GetRow(rowHandle);
                return GetSelectedIndex(row) != -1;
            }
        }
        // Method subscribes to events and repositioins grid columns.
        protected virtual void Attach(DevExpress.XtraGrid.Views.Grid.GridView view)
        {
            // A null view leaves the instance detached, because the View setter has already called
            // Detach.
            if (view == null)
            {
                return;
            }
            // Clears the selection because entries from a previous view would not match rows of
            // the new one.
            selection.Clear();
            _view = view;

            // BeginUpdate stops the view from repainting while the column is set up; the finally
            // block always calls EndUpdate, even when a step throws.
            view.BeginUpdate();
            try
            {
                // Do not create unbound column for CheckBoxes if the column is already in columns collection:
                if (!HasCheckboxAlready())
                {
                    // Registers the checkbox editor with the GridControl so the column can use it
                    // and Detach can remove it again.
                    edit = view.GridControl.RepositoryItems.Add("CheckEdit") as DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit;
                    column = view.Columns.Add();

                    column.OptionsColumn.AllowSort = DefaultBoolean.False;
                    column.Visible = true;
                    // VisibleIndex 0 puts the checkboxes in the leftmost column.
                    column.VisibleIndex = 0;
                    column.FieldName = "CheckMarkSelection"; //We want exact naming as this will be used to locate existance of the field above.
                    column.Caption = "Mark";
                    column.OptionsColumn.ShowCaption = false;
                    // AllowEdit false keeps the in-place editor from opening; clicks and the Space
                    // key are handled instead by View_Click and view_KeyDown.
                    column.OptionsColumn.AllowEdit = false;
                    column.OptionsColumn.AllowSize = false;
                    // With UnboundType set, the grid asks view_CustomUnboundColumnData for this
                    // column's values instead of reading them from the data source.
                    column.UnboundType = DevExpress.Data.UnboundColumnType.Boolean;
                    // Must run after edit is assigned, because GetCheckBoxWidth measures that
                    // editor.
                    column.Width = GetCheckBoxWidth();
                    column.ColumnEdit = edit;
                }

                // Hooks clicks, header and group-row drawing, unbound values, keys and row
                // styling; Detach removes each of these handlers.
                view.Click += new EventHandler(View_Click);
                view.CustomDrawColumnHeader += new DevExpress.XtraGrid.Views.Grid.ColumnHeaderCustomDrawEventHandler(View_CustomDrawColumnHeader);
                view.CustomDrawGroupRow += new DevExpress.XtraGrid.Views.Base.RowObjectCustomDrawEventHandler(View_CustomDrawGroupRow);
                view.CustomUnboundColumnData += new DevExpress.XtraGrid.Views.Base.CustomColumnDataEventHandler(view_CustomUnboundColumnData);
                view.KeyDown += new KeyEventHandler(view_KeyDown);
                view.RowStyle += new DevExpress.XtraGrid.Views.Grid.RowStyleEventHandler(view_RowStyle);
            }
            finally
            {
                view.EndUpdate();
            }
        }
        // Method unsubscribes from events.
        protected virtual void Detach()
        {
            if (_view != null)
            {
                if (column != null)
                {
                    // Disposes the checkbox column that Attach created, if there is one.
                    column.Dispose();
                }
                if (edit != null)
                {
                    // Removes the editor from the GridControl's repository before disposing it.
                    _view.GridControl.RepositoryItems.Remove(edit);
                    edit.Dispose();
                }
                // A new delegate still unsubscribes the handler, because delegates compare equal
                // when they have the same target and method.
                _view.Click -= new EventHandler(View_Click);
                _view.CustomDrawColumnHeader -= new DevExpress.XtraGrid.Views.Grid.ColumnHeaderCustomDrawEventHandler(View_CustomDrawColumnHeader);
                _view.CustomDrawGroupRow -= new DevExpress.XtraGrid.Views.Base.RowObjectCustomDrawEventHandler(View_CustomDrawGroupRow);
                _view.CustomUnboundColumnData -= new DevExpress.XtraGrid.Views.Base.CustomColumnDataEventHandler(view_CustomUnboundColumnData);
                _view.KeyDown -= new KeyEventHandler(view_KeyDown);
                _view.RowStyle -= new DevExpress.XtraGrid.Views.Grid.RowStyleEventHandler(view_RowStyle);
                // Clearing _view marks the instance as detached; a later Attach sets it again.
                _view = null;
            }
        }
        // Method calculates a suitable width for a specific column.
        protected int GetCheckBoxWidth()
        {
            // Measures the editor's best-fit size on a shared graphics context; AddGraphics and
            // ReleaseGraphics must stay paired, so the release is in a finally block.
            CheckEditViewInfo viewInfo = edit.CreateViewInfo() as CheckEditViewInfo;
            int width = 0;
            GraphicsInfo.Default.AddGraphics(null);
            try
            {
                width = viewInfo.CalcBestFit(GraphicsInfo.Default.Graphics).Width;
            }
            finally
            {
                GraphicsInfo.Default.ReleaseGraphics();
            }
            // Adds CheckboxIndent on both sides; a best-fit width of 14 gives a column width of 14
            // + 4 * 2 = 22.
            return width + CheckboxIndent * 2;
        }
        // Method draws a CheckBox within the specified boundaries.
        protected void DrawCheckBox(Graphics g, Rectangle r, bool Checked)
        {
            // Builds a new view info and painter for each call, so drawing one checkbox does not
            // change the state of another.
            CheckEditViewInfo ee = edit.CreateViewInfo() as CheckEditViewInfo;
            CheckEditPainter painter = edit.CreatePainter() as CheckEditPainter;
            ee.EditValue = Checked;
            ee.Bounds = r;
            // Layout has to be calculated for the given bounds and value before the painter can
            // draw.
            ee.CalcViewInfo(g);
            ControlGraphicsInfoArgs info = new ControlGraphicsInfoArgs(ee, new DevExpress.Utils.Drawing.GraphicsCache(g), r);
            painter.Draw(info);
            // The GraphicsCache wraps the caller's Graphics and is disposed right after painting.
            info.Cache.Dispose();
        }
        // Method repaints a grid.
        void Invalidate()
        {
            // Closes any open editor first, so its value is not left over the repaint.
            _view.CloseEditor();
            // An empty BeginUpdate and EndUpdate pair makes the view redraw, which re-reads the
            // unbound values and row styles.
            _view.BeginUpdate();
            _view.EndUpdate();
        }
        // Method selects/unselects the specified grid item, and invalidates grid if necessary.
        void SelectRow(int rowHandle, bool select, bool invalidate)
        {
            // Does nothing when the row is already in the wanted state, so the list never holds
            // the same row twice.
            if (IsRowSelected(rowHandle) != select)
            {
                object fullRow = _view.GetRow(rowHandle);
                if (select)
                {
                    // Stores the row object, so the selection follows the object when sorting or
                    // grouping changes its handle.
                    selection.Add((Data.Users)fullRow);
                }
                else
                {
                    selection.Remove((Data.Users)fullRow);
                }
                // Group and bulk callers pass false and repaint once when they finish.
                if (invalidate)
                {
                    Invalidate();
                }
            }
        }
        /// <summary>
        /// The column stores no data of its own: reads are answered from the selection list, and
        /// writes are turned into SelectRow calls.
        /// </summary>
        void view_CustomUnboundColumnData(object sender, DevExpress.XtraGrid.Views.Base.CustomColumnDataEventArgs e)
        {
            if (e.Column == CheckMarkColumn)
            {
                if (e.IsGetData)
                {
                    // ListSourceRowIndex is passed as the handle argument of IsRowSelected.
                    e.Value = IsRowSelected(e.ListSourceRowIndex);
                }
                else
                {
                    // Convert.ToBoolean turns the value being written into the select flag for
                    // SelectRow.
                    SelectRow(e.ListSourceRowIndex, Convert.ToBoolean(e.Value));
                }
            }
        }
        // KeyDown event.
        void view_KeyDown(object sender, KeyEventArgs e)
        {
            // Space toggles the focused row or group, but only when focus is on the checkbox
            // column; other keys and other columns are ignored.
            if (View.FocusedColumn == column)
            {
                if (e.KeyCode == Keys.Space)
                {
                    InvertRowSelection(View.FocusedRowHandle);
                }
            }
        }
        // Click event.
        void View_Click(object sender, EventArgs e)
        {
            DevExpress.XtraGrid.Views.Grid.ViewInfo.GridHitInfo hi;
            // Click carries no position, so the current mouse position is converted to grid
            // coordinates and hit-tested.
            Point pt = _view.GridControl.PointToClient(Control.MousePosition);
            hi = _view.CalcHitInfo(pt);
            if (hi.Column == column)
            {
                if (hi.InColumn)
                {
                    // A header click clears everything when all rows are selected and otherwise
                    // selects all; with 5 rows of which 3 are selected, it selects all 5.
                    if (SelectedCount == _view.DataRowCount)
                    {
                        ClearSelection();
                    }
                    else
                    {
                        SelectAll();
                    }
                }
                // A click on a cell of the checkbox column toggles only that row, or the whole
                // group when the handle is a group row.
                if (hi.InRowCell)
                {
                    InvertRowSelection(hi.RowHandle);
                }
            }
            // A click anywhere on a group row toggles the group, except on its expand button, so
            // expanding and collapsing do not change the selection.
            if (hi.InRow)
            {
                if (_view.IsGroupRow(hi.RowHandle))
                {
                    if (hi.HitTest != DevExpress.XtraGrid.Views.Grid.ViewInfo.GridHitTest.RowGroupButton)
                    {
                        InvertRowSelection(hi.RowHandle);
                    }
                }
            }
        }
        // CustomDrawColumnHeader event.
        void View_CustomDrawColumnHeader(object sender, DevExpress.XtraGrid.Views.Grid.ColumnHeaderCustomDrawEventArgs e)
        {
            if (e.Column == column)
            {
                // Removes the header's inner elements such as the caption and sort glyph, so only
                // the header background is drawn under the checkbox.
                e.Info.InnerElements.Clear();
                e.Painter.DrawObject(e.Info);
                // The header checkbox is ticked only when SelectedCount equals DataRowCount.
                DrawCheckBox(e.Graphics, e.Bounds, SelectedCount == _view.DataRowCount);
                // Handled stops the grid from drawing its default header over the custom one.
                e.Handled = true;
            }
        }
        // CustomDrawGroupRow event.
        void View_CustomDrawGroupRow(object sender, DevExpress.XtraGrid.Views.Base.RowObjectCustomDrawEventArgs e)
        {
            DevExpress.XtraGrid.Views.Grid.ViewInfo.GridGroupRowInfo info = e.Info as DevExpress.XtraGrid.Views.Grid.ViewInfo.GridGroupRowInfo;
            // Trims the leading spaces and adds two, so the text starts in the same place each
            // time the row is drawn and leaves room for the checkbox next to the expand button.
            info.GroupText = "  " + info.GroupText.TrimStart();
            e.Info.Paint.FillRectangle(e.Graphics, e.Appearance.GetBackBrush(e.Cache), e.Bounds);
            e.Painter.DrawObject(e.Info);
            Rectangle r = info.ButtonBounds;
            // Shifts the button's rectangle one button width to the right, so the checkbox is
            // drawn just after the expand button.
            r.Offset(r.Width, 0);
            DrawCheckBox(e.Graphics, r, IsGroupRowSelected(e.RowHandle));
            // Handled is set because the background, row and checkbox have all been drawn here
            // already.
            e.Handled = true;
        }
        // RowStyle event.
        void view_RowStyle(object sender, DevExpress.XtraGrid.Views.Grid.RowStyleEventArgs e)
        {
            if (IsRowSelected(e.RowHandle))
            {
                // Selected rows use the system highlight colours, so the checked state also shows
                // in the other columns.
                e.Appearance.BackColor = SystemColors.Highlight;
                e.Appearance.ForeColor = SystemColors.HighlightText;
            }
        }
    }
    /// <summary>
    /// Static helpers for finding storage folders and for opening, picking and copying files;
    /// folder roots come from CalteBex.Config.
    /// </summary>
    internal static class DocumentManagement
    {
        public enum TypeOfFileToOpen
        {
            Document,
            Resource
        }

        public static string LastUsedFolder
        {
            get
            {
                string retval;
                // Reads the folder that SelectFileForTask saved; when nothing is saved or the
                // value is empty, it falls back to the user's My Documents folder.
                string folder = CalteBex.Config.GetRegistryValue("LastUsedFolder");
                if (string.IsNullOrEmpty(folder))
                {
                    retval = My.MyProject.Computer.FileSystem.SpecialDirectories.MyDocuments;
                }
                else
                {
                    retval = folder;
                }
                return retval;
            }
        }

        public static string GetResourceFolder(Guid ClientGUID, string LocalOrRemote)
        {
            string path = "";

            // The switch is case-sensitive, so only the exact text "Remote" selects the network
            // root; "Local" and any other value use the local root.
            switch (LocalOrRemote)
            {
                case ("Remote"):
                    {
                        // Guid.Empty means the shared Resources folder, for example
                        // root\Resources; any other GUID gets its own subfolder,
                        // root\<guid>\Resources.
                        if (Guid.Empty.Equals(ClientGUID) || (ClientGUID == null))
                        {
                            path = string.Format(@"{0}\{1}", CalteBex.Config.getDocumentStorageNetwork(), "Resources");
                        }
                        else
                        {
                            // string.Format writes the GUID in its default form with hyphens, so
                            // the folder name matches Guid.ToString().
                            path = string.Format(@"{0}\{1}\{2}", CalteBex.Config.getDocumentStorageNetwork(), ClientGUID, "Resources");
                        }
                        break;
                    }

                default:
                    {
                        if (Guid.Empty.Equals(ClientGUID) || (ClientGUID == null))
                        {
                            path = string.Format(@"{0}\{1}", CalteBex.Config.getDocumentStorageLocal(), "Resources");
                        }
                        else
                        {
                            path = string.Format(@"{0}\{1}\{2}", CalteBex.Config.getDocumentStorageLocal(), ClientGUID, "Resources");
                        }
                        break;
                    }
            }
            return path;
        }

        public static void OpenEditDocument(string FilePath, Guid ClientGUID)
        {
            try
            {
                // A null or empty path does nothing; any exception thrown while opening is shown
                // in a message box instead of being passed on.
                if (!string.IsNullOrEmpty(FilePath))
                {
                    OpenDocument(TypeOfFileToOpen.Document, FilePath, ClientGUID);
                }
            }
            catch (Exception ex)
            {
                DevExpress.XtraEditors.XtraMessageBox.Show("Error opening file" + "\r\n" + "Error msg: " + ex.Message, "Unable to open file", MessageBoxButtons.OK, MessageBoxIcon.Error);
            }
        }
        public static void OpenEditResource(string FilePath, Guid ClientGUID)
        {
            try
            {
                if (!string.IsNullOrEmpty(FilePath))
                {
                    // When MainForm.PermittedToRun refuses, the method returns without a message
                    // and the file is not opened.
                    if (!MainForm.PermittedToRun(3011, false))
                    {
                        return;
                    }

                    OpenDocument(TypeOfFileToOpen.Resource, FilePath, ClientGUID);
                }
            }
            catch (Exception ex)
            {
                DevExpress.XtraEditors.XtraMessageBox.Show("Error opening file" + "\r\n" + "Error msg: " + ex.Message, "Unable to open file", MessageBoxButtons.OK, MessageBoxIcon.Error);
            }
        }

        private static void OpenDocument(TypeOfFileToOpen type, string strDocLocation, Guid ClientGUID)
        {
            // Documents start from the local storage root; resources use only the file name,
            // placed inside the local client Resources folder.
            string folder = CalteBex.Config.getDocumentStorageLocal();
            string path;
            if (type == TypeOfFileToOpen.Resource)
            {
                folder = GetResourceFolder(ClientGUID, "Local");
                path = System.IO.Path.Combine(folder, System.IO.Path.GetFileName(strDocLocation));
            }
            else
            {
                // Appends the stored location straight onto the root, so it must begin with a path
                // separator, as the "\Resources\..." value written by CopyResourceFileToClient
                // does.
                path = folder + strDocLocation;
            }

            // When the local file is missing, the path is rebuilt from a second root before giving
            // up.
            if (!System.IO.File.Exists(path))
            {
                // The network root is only used when the application reports it is online.
                if (My.MyApplication.Online)
                {
                    switch (type)
                    {
                        case TypeOfFileToOpen.Document:
                            folder = CalteBex.Config.getDocumentStorageNetwork();
                            break;
                        case TypeOfFileToOpen.Resource:
                            folder = GetResourceFolder(ClientGUID, "Remote");
                            break;
                    }
                }
                else
                {
                    // Offline, folder keeps its local value, so the path is rebuilt the same way
                    // and the check below fails again.
                    DevExpress.XtraEditors.XtraMessageBox.Show("File not found in the document location specified in Options > Documents" + "\r\n" + "Currently not connected to your Network Shared folder so cannot check there.", "Error retrieving file", MessageBoxButtons.OK, MessageBoxIcon.Information);
                }

                if (type == TypeOfFileToOpen.Resource)
                {
                    path = System.IO.Path.Combine(folder, System.IO.Path.GetFileName(strDocLocation));
                }
                else
                {
                    path = folder + strDocLocation;
                }

                // When the file is still missing after the second lookup, the user is told and
                // nothing is opened.
                if (!System.IO.File.Exists(path))
                {
                    DevExpress.XtraEditors.XtraMessageBox.Show("File not found in either the Local or Network document locations specified in Options > Documents", "Error retrieving file", MessageBoxButtons.OK, MessageBoxIcon.Information);
                    return;
                }
            }

            try
            {
                string extension;

                // Lower-casing the extension lets ".DOCX" and ".docx" take the same branch.
                extension = My.MyProject.Computer.FileSystem.GetFileInfo(path).Extension.ToLower();
                // Word, text and RTF files can go to the in-app letter editor and PDFs to the
                // in-app viewer; every other extension goes straight to the shell.
                if (extension == ".doc" || extension == ".docx" || extension == ".txt" || extension == ".rtf")
                {
                    // When MPLiveHosted is set, the file is loaded in MainForm with no prompt;
                    // otherwise the user chooses between the in-app editor, Word, or not opening.
                    if (My.MySettingsProperty.Settings.MPLiveHosted)
                    {
                        object mainForm;
                        mainForm = My.MyProject.Application.OpenForms["MainForm"];
                        ((MainForm)mainForm).LoadLetter(path, ClientGUID);
                    }
                    else
                    {
                        DialogResult result = DevExpress.XtraEditors.XtraMessageBox.Show("Yes = Open file in the Jallevio Allied Letter Editor" + "\r\n" + "No = Open file in Word" + "\r\n" + "Cancel - do not open file", "Open file in Jallevio Allied?", MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question);
                        switch (result)
                        {
                            case DialogResult.Yes:
                                {
                                    object mainForm;
                                    mainForm = My.MyProject.Application.OpenForms["MainForm"];
                                    ((MainForm)mainForm).LoadLetter(path, ClientGUID);
                                    break;
                                }
                            case DialogResult.No:
                                {
                                    OpenDocumentExternally(path);
                                    break;
                                }

                            default:
                                {
                                    // Cancel, or closing the dialog, leaves the file unopened.
                                    return;   // Exit the method
                                }
                        }
                    }
                }
                else
                {
                    if (extension == ".pdf")
                    {
                        if (My.MySettingsProperty.Settings.MPLiveHosted)
                        {
                            object mainForm;
                            mainForm = My.MyProject.Application.OpenForms["MainForm"];
                            ((MainForm)mainForm).LoadPDF(path, ClientGUID);
                        }
                        else
                        {
                            DialogResult result = DevExpress.XtraEditors.XtraMessageBox.Show("Yes = Open file in the Jallevio Allied PDF Viewer" + "\r\n" + "No = Open file in your External PDF Viewer" + "\r\n" + "Cancel - do not open file", "Open file in Jallevio Allied?", MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question);
                            switch (result)
                            {
                                case DialogResult.Yes:
                                    {
                                        object mainForm;
                                        mainForm = My.MyProject.Application.OpenForms["MainForm"];
                                        ((MainForm)mainForm).LoadPDF(path, ClientGUID);
                                        break;
                                    }
                                case DialogResult.No:
                                    {
                                        OpenDocumentExternally(path);
                                        break;
                                    }

                                default:
                                    {
                                        return;   // Exit the method
                                    }
                            }
                        }
                    }
                    else
                    {
                        OpenDocumentExternally(path);
                    }
                }
            }
            catch (Exception ex)
            {
                DevExpress.XtraEditors.XtraMessageBox.Show(ex.Message, "Error retrieving file", MessageBoxButtons.OK, MessageBoxIcon.Information);
            }
        }

        public static void OpenDocumentExternally(string _fileLocation)
        {
            // Hands the path to Process.Start, so the file opens with whatever program the system
            // has for its type.
            System.Diagnostics.Process.Start(_fileLocation);
        }

        public static string SelectFileForTask()
        {
            const string Filter = "All files (*.*)|*.*";
            // This sentinel text is returned when no file is chosen, so callers compare the result
            // with "NORESULT" and not with null.
            string NORESULT = "NORESULT";

            var _with1 = new System.Windows.Forms.OpenFileDialog();
            _with1.InitialDirectory = LastUsedFolder;
            _with1.Multiselect = false;
            _with1.FileName = "";
            _with1.Filter = Filter;
            _with1.Title = "Please select a file...";
            _with1.SupportMultiDottedExtensions = false;
            _with1.ShowReadOnly = false;
            _with1.ShowHelp = false;

            // The single & evaluates both sides, and a file is accepted only when the dialog
            // returned OK and the name is not empty.
            if ((_with1.ShowDialog() == DialogResult.OK) & _with1.FileName != "")
            {
                // save the path for next time
                CalteBex.Config.SetRegistryValue("LastUsedFolder", My.MyProject.Computer.FileSystem.GetFileInfo(_with1.FileName).DirectoryName);
                NORESULT = _with1.FileName;
            }

            _with1 = null;

            // Returns the full path of the chosen file or the sentinel.
            return NORESULT;
        }

        public static bool CopyFileToResources(string File)
        {
            bool retval = false;

            string ResourcePath;
            // Copies into the shared Resources folder, which uses Guid.Empty, and creates it when
            // missing; a failure to create the folder is thrown to the caller because it happens
            // before the try.
            ResourcePath = GetResourceFolder(Guid.Empty, "Local");
            if (!System.IO.Directory.Exists(ResourcePath))
            {
                System.IO.Directory.CreateDirectory(ResourcePath);
            }

            string FileName = System.IO.Path.GetFileName(File);
            string LocalCopy = System.IO.Path.Combine(ResourcePath, FileName);

            // A file with the same name counts as already copied and returns true without
            // comparing content.
            if (My.MyProject.Computer.FileSystem.FileExists(LocalCopy))
            {
                return true;
            }

            try
            {
                // A failed copy is shown to the user and the method returns false.
                My.MyProject.Computer.FileSystem.CopyFile(File, System.IO.Path.Combine(ResourcePath, My.MyProject.Computer.FileSystem.GetName(File)));
                retval = true;
            }
            catch (Exception ex)
            {
                DevExpress.XtraEditors.XtraMessageBox.Show(ex.Message, "File cannot be copied", MessageBoxButtons.OK, MessageBoxIcon.Information);
            }

            return retval;
        }

        public static bool CopyResourceFileToClient(Guid ClientGUID, string File)
        {
            bool retval = false;

            string ResourcePath;
            // The target is this client's local Resources folder, created on first use.
            ResourcePath = GetResourceFolder(ClientGUID, "Local");
            if (!System.IO.Directory.Exists(ResourcePath))
            {
                System.IO.Directory.CreateDirectory(ResourcePath);
            }

            string FileName = System.IO.Path.GetFileName(File);
            string LocalCopy = System.IO.Path.Combine(ResourcePath, FileName);

            // Note - checking can be done on Name only a CRC will be done after copying
            // If the file exists then we don't need to recopy it to the local folder
            // The test may fail if the file is still downloading from the server
            if (My.MyProject.Computer.FileSystem.FileExists(LocalCopy))
            {
                return true;
            }

            try
            {
                // Check if the file exists, if not search for it locally and in the network resource directories
                if (!My.MyProject.Computer.FileSystem.FileExists(File))
                {
                    // When the source path does not exist, looks for the same file name first in
                    // the shared local Resources folder and then in the shared network one; when
                    // neither has it, File keeps its original value.
                    String LocalFile = System.IO.Path.Combine(GetResourceFolder(Guid.Empty, "Local"), FileName);
                    if (My.MyProject.Computer.FileSystem.FileExists(LocalFile))
                    {
                        File = LocalFile;
                    }
                    else
                    {
                        String RemoteFile = System.IO.Path.Combine(GetResourceFolder(Guid.Empty, "Remote"), FileName);
                        if (My.MyProject.Computer.FileSystem.FileExists(RemoteFile))
                        {
                            File = RemoteFile;
                        }
                    }
                }

                // The checksum of the source is taken before copying and compared with the copy's
                // checksum afterwards.
                String CRC = MPPresenter.CRCFileChecker.GetCRC32(File);

                // AllDialogs shows the copy progress UI, and ThrowException turns a user cancel
                // into an exception that the catch below reports.
                My.MyProject.Computer.FileSystem.CopyFile(File, LocalCopy, Microsoft.VisualBasic.FileIO.UIOption.AllDialogs, Microsoft.VisualBasic.FileIO.UICancelOption.ThrowException);

                //  Confirm that the saved file is the correct file
                String CopyCrc = MPPresenter.CRCFileChecker.GetCRC32(LocalCopy);
                // A checksum mismatch throws, so no contact record is written and the method
                // returns false.
                if (!CRC.Equals(CopyCrc))
                {
                    throw new Exception("Copied file is corrupt - please try again");
                }

                // The new Contacts record is kept in this UnitOfWork and is only saved when
                // CommitChanges runs.
                var DataLayer = new DevExpress.Xpo.UnitOfWork(DevExpress.Xpo.XpoDefault.DataLayer);
                Data.Contacts newContact;
                newContact = new Data.Contacts(DataLayer);
                newContact.Client = DataLayer.GetObjectByKey<Data.Client>(ClientGUID);
                // Stores a location relative to the storage root; OpenDocument later appends it
                // directly to that root.
                newContact.DocumentLocation = @"\Resources\" + FileName;
                newContact.ContactDate = DateAndTime.Today;
                newContact.ContactTime = DateAndTime.Now;
                newContact.MessageDetail = FileName;
                // Looks up the contact type by the fixed key 4, and stores the verified CRC of the
                // copy with the record.
                newContact.ContactTypes = DataLayer.GetObjectByKey<Data.ContactTypes>(System.Convert.ToInt32(4));
                newContact.CRC = CopyCrc;

                DataLayer.CommitChanges();
                retval = true;
            }
            catch (Exception ex)
            {
                // Any failure in the search, copy, check or save is shown to the user, and the
                // method returns false.
                DevExpress.XtraEditors.XtraMessageBox.Show(ex.Message, "File cannot be copied", MessageBoxButtons.OK, MessageBoxIcon.Information);
            }

            return retval;
        }
    }
}
