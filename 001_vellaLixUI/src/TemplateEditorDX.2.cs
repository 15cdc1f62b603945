/*
 * Provides the label-template side of a DevExpress rich-text template editor. It also handles
 * snippet context menus, drag and drop from list boxes into the editor, ribbon page switching and
 * spell-check toggles. Label layout is kept in document variables: LoadLabelTemplateDetails splits
 * the pipe-separated "LabelDimensions" string into frmLabelSetup, and SaveLabelTemplate writes it
 * back in the same ten-field order. The label wizard edits frmLabelSetup, then the code saves the
 * variables, redraws the frames and starts merging, and MergeToFrame fills each frame with one
 * address. Shared fields tie the steps together: frmLabelSetup and theLabelText carry the layout
 * and text between steps, and customDragDropTarget, p and lbc carry drag state from the list
 * MouseDown through DragOver to DragDrop.
 */
using System;
using System.Collections.Generic;
using System.Data;
using System.Drawing;
using System.IO;
using System.Runtime.CompilerServices;
using System.Text;
using System.Windows.Forms;

using DevExpress.Office.Utils;
using DevExpress.Utils;
using DevExpress.Utils.Commands;
using DevExpress.Utils.Controls;
using DevExpress.XtraBars;
using DevExpress.XtraEditors;
using DevExpress.XtraEditors.Controls;
using DevExpress.XtraEditors.Repository;
using DevExpress.XtraLayout.Utils;
using DevExpress.XtraPrinting;
using DevExpress.XtraRichEdit;
using DevExpress.XtraRichEdit.Commands;
using DevExpress.XtraRichEdit.Services;
using DevExpress.XtraSpellChecker;
using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;

namespace vellaLix.UI
{
    public partial class TemplateEditorDX : DevExpress.XtraEditors.XtraForm, MPPresenter.ITemplateEditorTX
    {
        public int UserID
        {
            get
            {
                return _UserID;
            }
        }

        /// <summary>
        /// Runs the editor's built-in page break command against the given editor, so the break
        /// lands at that editor's caret.
        /// </summary>
        private void InsertPageBreak(DevExpress.XtraRichEdit.RichEditControl targetEditor)
        {
            DevExpress.XtraRichEdit.Commands.InsertPageBreakCommand insertPageBreak = new DevExpress.XtraRichEdit.Commands.InsertPageBreakCommand(targetEditor);
            insertPageBreak.Execute();
        }

        private void MergeToFrame(DevExpress.XtraRichEdit.API.Native.Shape theFrame, AddressDetail theAddress)
        {
            // The scratch control lives only for this merge and is disposed by the using block.
            using (DevExpress.XtraRichEdit.RichEditControl theText = new DevExpress.XtraRichEdit.RichEditControl())
            {
                theText.RtfText = theLabelText;
                ValidateMergeField(theText, "{Title}", theAddress.Title);
                ValidateMergeField(theText, "{First Name}", theAddress.FirstName);
                ValidateMergeField(theText, "{Last Name}", theAddress.LastName);
                ValidateMergeField(theText, "{Address Line 1}", theAddress.AddressLine1);
                ValidateMergeField(theText, "{Address Line 2}", theAddress.AddressLine2);
                ValidateMergeField(theText, "{Suburb}", theAddress.SubUrb);
                ValidateMergeField(theText, "{State/Region}", theAddress.State);
                ValidateMergeField(theText, "{Postal Code}", theAddress.PostCode);
                // The break-plus-marker pass must run first; if the bare-marker pass ran first,
                // the empty line would stay. The second pass catches markers with no break before
                // them, such as one at the very start of the text.
                theText.Document.ReplaceAll("\r\n**REMOVED**", "", DevExpress.XtraRichEdit.API.Native.SearchOptions.None);
                theText.Document.ReplaceAll("**REMOVED**", "", DevExpress.XtraRichEdit.API.Native.SearchOptions.None);
                // Appends rather than replaces, so any text already in the frame stays ahead of
                // the merged address.
                theFrame.TextBox.Document.AppendRtfText(string.Format("{0}", theText.RtfText));
            }
        }

        /// <summary>
        /// Placeholders are matched case-sensitively, so "{title}" would not be replaced. Null or
        /// empty values get the marker instead of an empty string, so MergeToFrame can later remove
        /// the whole line.
        /// </summary>
        private void ValidateMergeField(DevExpress.XtraRichEdit.RichEditControl theEditor, string placeHolder, string fieldValue)
        {
            if (string.IsNullOrEmpty(fieldValue))
            {
                theEditor.Document.ReplaceAll(placeHolder, "**REMOVED**", 
                    DevExpress.XtraRichEdit.API.Native.SearchOptions.CaseSensitive);
            }
            else
            {
                theEditor.Document.ReplaceAll(placeHolder, fieldValue, DevExpress.XtraRichEdit.API.Native.SearchOptions.CaseSensitive);
            }
        }

        /// <summary>
        /// Resets labelMergingStarted and, for label templates, rebuilds frmLabelSetup from the
        /// document variables. The work is wrapped in BeginUpdate/EndUpdate, so the editor repaints
        /// once at the end.
        /// </summary>
        public void LoadLabelTemplateDetails()
        {
            labelMergingStarted = false;
            // BeginUpdate on the editor disables reformatting, repainting & notifying WinForms that data are being changed:
            RichEditControl.BeginUpdate();
            if (IsLabelTemplate == true)
            {
                // Disposes the old setup form before replacing it; this requires frmLabelSetup to
                // be non-null here.
                frmLabelSetup.Dispose();
                frmLabelSetup = new LabelSetupForm();
                // Fields are, in order: page height, page width, left margin, top margin, rows,
                // columns, label height, label width, horizontal space, vertical space. For
                // example, "1100|850|50|60|10|3|100|260|10|0" gives PageHeight 1100 and
                // NoOfColumns 3. Fewer than ten parts, or a non-integer part, makes the
                // conversions throw.
                string[] widthHeight = RichEditControl.Document.Variables["LabelDimensions"].ToString().Split(new char[] { '|' });
                frmLabelSetup.PageHeight = Convert.ToInt32(widthHeight[0]);
                frmLabelSetup.PageWidth = Convert.ToInt32(widthHeight[1]);
                frmLabelSetup.PageMarginLeft = Convert.ToInt32(widthHeight[2]);
                frmLabelSetup.PageMarginTop = Convert.ToInt32(widthHeight[3]);
                frmLabelSetup.NoOfRows = Convert.ToInt32(widthHeight[4]);
                frmLabelSetup.NoOfColumns = Convert.ToInt32(widthHeight[5]);
                frmLabelSetup.LabelHeight = Convert.ToInt32(widthHeight[6]);
                frmLabelSetup.LabelWidth = Convert.ToInt32(widthHeight[7]);
                frmLabelSetup.SpaceHorizontal = Convert.ToInt32(widthHeight[8]);
                frmLabelSetup.SpaceVertical = Convert.ToInt32(widthHeight[9]);
                frmLabelSetup.LabelText = Conversions.ToString(RichEditControl.Document.Variables["LabelText"]);
                theLabelText = frmLabelSetup.LabelText;
                TemplateLoaded = true;
                // When another page is showing, switching to the Labels page raises
                // SelectedPageChanged, which runs mainRibbon_SelectedPageChanged. When the Labels
                // page is already selected, no event fires, so the panels are disabled here
                // directly.
                if (Operators.CompareString(mainRibbon.SelectedPage.Name, pgeLabel.Name, false) != 0)
                {
                    mainRibbon.SelectedPage = mainRibbon.MergedPages["Labels"];
                }
                else
                    PanelsEnabled(false);
                // Temporarily selects the whole document to collect every shape, then puts the
                // user's selection back. BeginUpdateDocument and EndUpdateDocument must be paired
                // on the same selection.
                DevExpress.XtraRichEdit.API.Native.DocumentRange docRange = RichEditControl.Document.Selection;
                RichEditControl.Document.Selection = RichEditControl.Document.CreateRange(0, RichEditControl.Document.Length);
                DevExpress.XtraRichEdit.API.Native.SubDocument subDoc = RichEditControl.Document.Selection.BeginUpdateDocument();
                DevExpress.XtraRichEdit.API.Native.ReadOnlyShapeCollection shapes = subDoc.Shapes.Get(RichEditControl.Document.Selection);
                RichEditControl.Document.Selection.EndUpdateDocument(subDoc);
                RichEditControl.Document.Selection = docRange;
                // If the first frame has no line colour, the borders were saved hidden, so the
                // Show Borders check item is cleared to match.
                if (shapes.Count > 0 && shapes[0].Line.Color == Color.Empty)
                {
                    bciShowTheBorders.Checked = false;
                }
            }
            else
                PanelsEnabled(true);
            // Must pair with the BeginUpdate above on both branches, or the editor stays frozen.
            RichEditControl.EndUpdate();
        }

        /// <summary>
        /// Enables or disables the seven side panels together. It is called with false while a
        /// label template is on the Labels page and with true otherwise.
        /// </summary>
        private void PanelsEnabled(bool enabled)
        {
            pnlClientHistory.Enabled = enabled;
            pnlAppointments.Enabled = enabled;
            pnlClientDetails.Enabled = enabled;
            pnlConsultation.Enabled = enabled;
            pnlReferrer.Enabled = enabled;
            pnlSnippets.Enabled = enabled;
            pnlTables.Enabled = enabled;
        }

        /// <summary>
        /// Called by the Save As Template button; this overload goes through the one-argument
        /// overload.
        /// </summary>
        private void SaveLabelTemplate()
        {
            SaveLabelTemplate(true);
        }

        private void SaveLabelTemplate(bool WillPrompt4Name)
        {
            SaveLabelTemplate(true, false);
        }

        /// <summary>
        /// With SaveVariablesOnly false, this gets a name, checks it, writes the four label
        /// variables, saves a .docx under TemplateLocation and reloads it by name. With
        /// SaveVariablesOnly true, it only updates the variables and leaves AlreadySaved false, so
        /// the document still counts as unsaved.
        /// </summary>
        private void SaveLabelTemplate(bool WillPrompt4Name, bool SaveVariablesOnly)
        {
            string theName = string.Empty;
            if (!SaveVariablesOnly)
            {
                if (WillPrompt4Name)
                {
                    // Either prompts the user for a name or reuses the file name of the currently
                    // selected template.
                    theName = Interaction.InputBox("Please give your Template a descriptive name (20 char or less)", "Template Name", "", -1, -1);
                }
                else
                {
                    theName = Path.GetFileNameWithoutExtension(selectedTemplatePath);
                }

                // A cancelled InputBox returns an empty string, so Cancel also exits here without
                // saving.
                if (theName.Length == 0)
                    return;
                // Names of exactly 20 characters pass this check.
                if (theName.Length > 20)
                {
                    XtraMessageBox.Show("Template name too long. Please keep it to less than 20 Characters");
                    return;
                }

                if (frmLabelSetup == null)
                {
                    XtraMessageBox.Show("Error retrieving template details", "Error saving Template", MessageBoxButtons.OK, MessageBoxIcon.Asterisk);
                    return;
                }
            }
            try
            {
                // Builds the same ten-field, pipe-separated string that LoadLabelTemplateDetails
                // splits. There is no trailing pipe, so the split gives exactly ten parts.
                StringBuilder labelDims = new StringBuilder();
                labelDims.Length = 0;
                labelDims.Append(frmLabelSetup.PageHeight.ToString() + "|");
                labelDims.Append(frmLabelSetup.PageWidth.ToString() + "|");
                labelDims.Append(frmLabelSetup.PageMarginLeft.ToString() + "|");
                labelDims.Append(frmLabelSetup.PageMarginTop.ToString() + "|");
                labelDims.Append(frmLabelSetup.NoOfRows.ToString() + "|");
                labelDims.Append(frmLabelSetup.NoOfColumns.ToString() + "|");
                labelDims.Append(frmLabelSetup.LabelHeight.ToString() + "|");
                labelDims.Append(frmLabelSetup.LabelWidth.ToString() + "|");
                labelDims.Append(frmLabelSetup.SpaceHorizontal.ToString() + "|");
                labelDims.Append(frmLabelSetup.SpaceVertical.ToString());
                // IsLabelTemplate is true only when a LabelDimensions variable exists, so this
                // branch updates existing variables through the indexer. The Add branch creates
                // them on a document that is becoming a label template.
                if (IsLabelTemplate)
                {
                    Document.Variables["LabelDimensions"] = labelDims.ToString();
                    Document.Variables["TemplateName"] = Path.GetFileNameWithoutExtension(Path.Combine(My.MyApplication.MPS.TemplateLocation, string.Format("{0}.docx", theName)));
                    Document.Variables["LabelText"] = frmLabelSetup.LabelText;
                    Document.Variables["Filename"] = Path.Combine(My.MyApplication.MPS.TemplateLocation, string.Format("{0}.docx", theName));
                }
                else
                {
                    Document.Variables.Add("LabelDimensions", labelDims.ToString());
                    Document.Variables.Add("TemplateName", Path.GetFileNameWithoutExtension(Path.Combine(My.MyApplication.MPS.TemplateLocation, string.Format("{0}.docx", theName))));
                    Document.Variables.Add("LabelText", frmLabelSetup.LabelText);
                    Document.Variables.Add("Filename", Path.Combine(My.MyApplication.MPS.TemplateLocation, string.Format("{0}.docx", theName)));
                }
                if (!SaveVariablesOnly)
                {
                    // Saves in OpenXml format, then reloads the file from disk through
                    // LoadTemplate.
                    RichEditControl.SaveDocument(Path.Combine(My.MyApplication.MPS.TemplateLocation, string.Format("{0}.docx", theName)), DevExpress.XtraRichEdit.DocumentFormat.OpenXml);
                    AlreadySaved = true;
                    LoadTemplate(theName, false, false);
                }
                else
                {
                    AlreadySaved = false;
                }
            }
            catch (Exception ex)
            {
                XtraMessageBox.Show("Error saving file - Windows returned the following message:\r\n" + ex.Message, "Error saving Document", MessageBoxButtons.OK, MessageBoxIcon.Asterisk);
            }
            finally
            {
                // Runs in finally, so the presenter's unit of work is committed even after a
                // failed save. Variables-only updates skip the commit.
                if (!SaveVariablesOnly)
                {
                  presenter.uow.CommitChanges();
                }
            }
        }

        /// <summary>
        /// Besides answering the question, each read also updates newMouseHandler's IsLabelTemplate
        /// flag. A null document returns false without touching the handler, and a document with no
        /// variables counts as not a label template.
        /// </summary>
        public bool IsLabelTemplate
        {
            get
            {
                if (Document == null)
                {
                    return false;
                }
                else if (Document.Variables.Count == 0)
                {
                    if (newMouseHandler != null)
                    {
                        newMouseHandler.IsLabelTemplate = false;
                    }
                    return false;
                }
                else
                {
                    if (newMouseHandler != null)
                    {
                        newMouseHandler.IsLabelTemplate = Document.Variables["LabelDimensions"] != null;
                    }
                    return Document.Variables["LabelDimensions"] != null;
                }
            }
        }

        private void bbiSaveAsTemplate_ItemClick(object sender, DevExpress.XtraBars.ItemClickEventArgs e)
        {
            SaveLabelTemplate();
        }

        /// <summary>
        /// Saves the current document as an ordinary template, without writing any label variables.
        /// It uses the same name prompt and 20-character limit, refreshes the presenter's letter
        /// template list and then reloads the saved file by name.
        /// </summary>
        private void barbtnitmSaveAsTemplate_ItemClick(object sender, DevExpress.XtraBars.ItemClickEventArgs e)
        {
            string theName = string.Empty;
            theName = Interaction.InputBox("Please give your Template a descriptive name (20 char or less)", "Template Name", "", -1, -1);
            if (theName.Length == 0)
                return;

            if (theName.Length > 20)
            {
                XtraMessageBox.Show("Template name too long. Please keep it to less than 20 Characters");
                return;
            }
            try
            {
                RichEditControl.SaveDocument(Path.Combine(My.MyApplication.MPS.TemplateLocation, string.Format("{0}.docx", theName)), DevExpress.XtraRichEdit.DocumentFormat.OpenXml);
                AlreadySaved = true;
                presenter.GetLetterTemplateList();
                LoadTemplate(theName, false, false);
            }
            catch (Exception ex)
            {
                XtraMessageBox.Show("Error saving file - Windows returned the following message:\r\n" + ex.Message, "Error saving Document", MessageBoxButtons.OK, MessageBoxIcon.Asterisk);
            }
        }

        /// <summary>
        /// Seeds the setup form with the first section's page size, rounded to whole numbers;
        /// Math.Round rounds halves to even, so 1100.5 becomes 1100 and 1101.5 becomes 1102.
        /// Existing label text is kept only when it is non-empty. Only on OK does the code take the
        /// new text and selected clients, store the variables without writing a file, redraw the
        /// frames and start merging, in that order.
        /// </summary>
        private void bbiLabelWizard_ItemClick(object sender, DevExpress.XtraBars.ItemClickEventArgs e)
        {
            LabelWizard theWizard = new LabelWizard();
            frmLabelSetup.PageHeight = (int)Math.Round(Document.Sections[0].Page.Height);
            frmLabelSetup.PageWidth = (int)Math.Round(Document.Sections[0].Page.Width);
            if (Operators.CompareString(theLabelText, "", false) != 0)
            {
                frmLabelSetup.LabelText = theLabelText;
            }
            theWizard.LabelSetupForm = frmLabelSetup;
            theWizard.ShowDialog();
            if (theWizard.DialogResult == DialogResult.OK)
            {
                theLabelText = frmLabelSetup.LabelText;
                SelectedClients = theWizard.SelectedClients;
                SaveLabelTemplate(false, true);
                DrawLabelFrames();
                StartMerging();
            }
        }

        /// <summary>
        /// Only continues when the selection's RTF is non-empty. After the dialog returns OK, the
        /// snippet is stored through the presenter and the snippet list is reloaded so it shows the
        /// new entry.
        /// </summary>
        private void AddToSnippets(object sender, EventArgs e)
        {
            string richText = RichEditControl.Document.GetRtfText(RichEditControl.Document.Selection);
            if (!string.IsNullOrEmpty(richText))
            {
                AddSnippet theForm = new AddSnippet(richText, SnippetItems);
                theForm.StartPosition = FormStartPosition.CenterParent;
                theForm.ShowDialog();
                if (theForm.DialogResult == DialogResult.OK)
                {
                    presenter.AddSnippet(theForm.SnippetDescription, theForm.SnippetCategoryGuid, theForm.SnippetText, theForm.SnippetRichText);
                    LoadSnippetList(lstSnippets, _snippetItems);
                }
            }
        }

        /// <summary>
        /// Attached to the "Edit this Template..." item of the editor's context menu.
        /// </summary>
        private void EditTemplate(object sender, EventArgs e)
        {
            SetupLabelDetails();
        }

        /// <summary>
        /// For a label template with a setup form, the whole default menu is replaced by a single
        /// edit item. Otherwise the snippet items are added after the default ones. The selection
        /// is captured when the menu opens, and snippet inserts target that range.
        /// </summary>
        private void RichEditControl_PopupMenuShowing(object sender, DevExpress.XtraRichEdit.PopupMenuShowingEventArgs e)
        {
            DevExpress.XtraRichEdit.API.Native.DocumentRange range = RichEditControl.Document.Selection;
            if (IsLabelTemplate && frmLabelSetup != null)
            {
                e.Menu.Items.Clear();
                DevExpress.Utils.Menu.DXMenuItem changeTemplateItem = new DevExpress.Utils.Menu.DXMenuItem("Edit this Template...");
                changeTemplateItem.Enabled = true;
                e.Menu.Items.Add(changeTemplateItem);
                changeTemplateItem.Click += EditTemplate;
            }
            else
            {
                DevExpress.Utils.Menu.DXSubMenuItem insertSnippetMenu = new DevExpress.Utils.Menu.DXSubMenuItem("Insert Snippet");
                insertSnippetMenu.BeginGroup = true;
                e.Menu.Items.Add(insertSnippetMenu);
                CreateSnippetMenuItems(insertSnippetMenu, range);
                DevExpress.Utils.Menu.DXMenuItem addSnippetMenu = new DevExpress.Utils.Menu.DXMenuItem("Add to Snippets");
                // Adding a snippet needs selected text, so the item is greyed out when the
                // selection is empty.
                addSnippetMenu.Enabled = RichEditControl.Document.Selection.Length > 0;
                e.Menu.Items.Add(addSnippetMenu);
                addSnippetMenu.Click += AddToSnippets;
            }
        }

        /// <summary>
        /// Builds one submenu per snippet category and one SnippetMenuItem per snippet, with the
        /// snippet's rich text carried in Tag. With no categories, a single disabled "(empty)" item
        /// is shown instead.
        /// </summary>
        private void CreateSnippetMenuItems(DevExpress.Utils.Menu.DXSubMenuItem menu, DevExpress.XtraRichEdit.API.Native.DocumentRange range)
        {
            if (_snippetItems.Count > 0)
            {
                foreach (vellaLix.Data.SnippetCategory cat in _snippetItems)
                {
                    DevExpress.Utils.Menu.DXSubMenuItem catItem = new DevExpress.Utils.Menu.DXSubMenuItem();
                    catItem.Caption = cat.SnippetCategoryDescription;
                    // The stored integer is read as a packed 32-bit ARGB value, alpha byte
                    // included.
                    catItem.Appearance.BackColor = Color.FromArgb(cat.SnippetCategoryColour);
                    foreach (vellaLix.Data.Snippets snip in cat.Snippets)
                    {
                        SnippetMenuItem snippet = new SnippetMenuItem(RichEditControl.Document, snip.SnippetDescription, range);
                        snippet.Tag = snip.SnippetRichText;
                        catItem.Items.Add(snippet);
                    }
                    menu.Items.Add(catItem);
                }
            }
            else
            {
                DevExpress.Utils.Menu.DXMenuItem catItem = new DevExpress.Utils.Menu.DXMenuItem("(empty)");
                catItem.Enabled = false;
                menu.Items.Insert(0, catItem);
            }
        }

        /// <summary>
        /// Records which list was pressed and where, and enables dropping on the editor. A press
        /// that hits no item clears p, so MouseMove will not start a drag. customDragDropTarget
        /// tells DragOver and DragDrop to run their custom handling.
        /// </summary>
        private void lstControl_MouseDown(object sender, MouseEventArgs e)
        {
            lbc = (ListBoxControl)sender;
            RichEditControl.AllowDrop = true;
            p = new Point(e.X, e.Y);
            int itemIdx = lbc.IndexFromPoint(p);
            if (itemIdx == -1)
            {
                p = Point.Empty;
                return;
            }
            customDragDropTarget = true;
            DataObject data = new DataObject();
            data.SetData(DataFormats.Text, false, "(" + lbc.GetItemText(itemIdx) + ")");
        }

        /// <summary>
        /// A drag starts only once the pointer moves past the system drag rectangle from the press
        /// point; for example, with a DragSize of 4x4, a 5-pixel horizontal move starts it. The
        /// dragged text is the selected item's text in parentheses.
        /// </summary>
        private void lstControl_MouseMove(object sender, MouseEventArgs e)
        {
            ListBoxControl lbc = (ListBoxControl)sender;
            if (e.Button == MouseButtons.Left && p != Point.Empty)
            {
                if ((Math.Abs(e.X - p.X) > SystemInformation.DragSize.Width) | (Math.Abs(e.Y - p.Y) > SystemInformation.DragSize.Height))
                {
                    lbc.DoDragDrop("(" + lbc.GetItemText(lbc.SelectedIndex) + ")", DragDropEffects.Copy);
                }
            }
        }

        /// <summary>
        /// Accepts the drop as a copy only when string data is present; otherwise the effect stays
        /// None and the editor refuses the drop.
        /// </summary>
        private void RichEditControl_DragEnter(object sender, DragEventArgs e)
        {
            if (e.Data.GetDataPresent(DataFormats.StringFormat))
            {
                e.Effect = DragDropEffects.Copy;
            }
        }

        /// <summary>
        /// Turns the mouse position into control pixels and then into document units, because
        /// GetPositionFromPoint works in layout units, not pixels. It then moves the caret to that
        /// spot and draws a 2-pixel blue bar there as a drop marker.
        /// </summary>
        private void RichEditControl_DragOver(object sender, DragEventArgs e)
        {
            if (customDragDropTarget)
            {
                Point pt = RichEditControl.PointToClient(MousePosition);
                // NOTE: DO NOT caluclate drop position according to current scroll bar position. 
                // Drop position will be calculated in document layout units.
                pt = Units.PixelsToDocuments(pt, RichEditControl.DpiX, RichEditControl.DpiY);
                DevExpress.XtraRichEdit.API.Native.DocumentPosition position = RichEditControl.GetPositionFromPoint(pt);
                if (position != null)
                {
                    Rectangle documentBounds = RichEditControl.GetBoundsFromPosition(position);
                    Rectangle bounds = Units.DocumentsToPixels(documentBounds, RichEditControl.DpiX, RichEditControl.DpiY);
                    // Visualize the caret
                    RichEditControl.Document.CaretPosition = position;
                    if (richEditGraphics == null)
                    {
                        // The Graphics object is created once on first use and reused on later
                        // DragOver calls.
                        richEditGraphics = RichEditControl.CreateGraphics();
                    }
                    bounds.Width = 2;
                    // Refreshing before the fill erases the bar drawn on the previous DragOver, so
                    // only one marker shows.
                    RichEditControl.Refresh();
                    richEditGraphics.FillRectangle(Brushes.Blue, bounds);
                    RichEditControl.ScrollToCaret();
                }
            }
        }

        /// <summary>
        /// Inserts the dropped string at the caret that DragOver placed. It is tried as RTF first,
        /// and if that throws, it is inserted as plain text. The flag is then cleared, so drops
        /// that do not come from the lists skip this handler.
        /// </summary>
        private void RichEditControl_DragDrop(object sender, DragEventArgs e)
        {
            if (customDragDropTarget)
            {
                string inputText = (string)Conversions.ToString(e.Data.GetData(DataFormats.StringFormat));
                // Insert the text to the caret position
                try
                {
                    RichEditControl.Document.InsertRtfText(RichEditControl.Document.CaretPosition, inputText);
                }
                catch (Exception ex)
                {
                    RichEditControl.Document.InsertText(RichEditControl.Document.CaretPosition, inputText);
                }
                customDragDropTarget = false;
            }
        }

        /// <summary>
        /// Only non-label documents turn on AllowChange, which ModifiedChanged requires before it
        /// adds the unsaved-changes star to the title.
        /// </summary>
        private void RichEditControl_DocumentLoaded(object sender, EventArgs e)
        {

            if (!IsLabelTemplate)
            {
                AllowChange = true;
            }
        }

        /// <summary>
        /// Adds a single "*" to the title when the document becomes modified and changes are
        /// allowed. In every other case, Replace strips every "*" from the title, not just a
        /// trailing one.
        /// </summary>
        private void RichEditControl_ModifiedChanged(object sender, EventArgs e)
        {
            if (!Text.Contains("*") && AllowChange && ((RichEditControl)sender).Modified == true)
            {
                Text = string.Format("{0}*", Text);
            }
            else
            {
                Text = Text.Replace("*", "");
            }
        }

        /// <summary>
        /// Unless SkipSave is set, the save check runs before closing, and choosing Cancel there
        /// keeps the form open.
        /// </summary>
        private void TemplateEditorDX_FormClosing(object sender, FormClosingEventArgs e)
        {
            if (!SkipSave)
            {
                if (SaveDocumentWithVerification(true, false) == DialogResult.Cancel)
                {
                    e.Cancel = true;
                }
            }
        }

        private void btnOpenFile_ItemClick(object sender, DevExpress.XtraBars.ItemClickEventArgs e)
        {
            LoadFileMain("", false, true);
        }

        /// <summary>
        /// Opens a blank letter for the same client through the main form.
        /// </summary>
        private void btnNewDocument_ItemClick(object sender, DevExpress.XtraBars.ItemClickEventArgs e)
        {
            My.MyProject.Forms.MainForm.GetLetter("Blank", ClientGUID, true);
        }

        /// <summary>
        /// Switches spell checking between as-you-type and on-demand. The enabled glyph image is
        /// kept in the item's Tag.
        /// </summary>
        private void bciCheckAsTyped_CheckedChanged(object sender, DevExpress.XtraBars.ItemClickEventArgs e)
        {
            if (((BarCheckItem)sender).Checked)
            {
                SpellChecker1.SpellCheckMode = SpellCheckMode.AsYouType;
                bciCheckAsTyped.Glyph = (Image)bciCheckAsTyped.Tag;
            }
            else
            {
                SpellChecker1.SpellCheckMode = SpellCheckMode.OnDemand;
                bciCheckAsTyped.Glyph = bciCheckAsTyped.GlyphDisabled;
            }
        }

        /// <summary>
        /// Rebuilds the label template lookup each time the editor opens. Every file in
        /// ddTemplates' table is loaded into a scratch editor, and files carrying a LabelText
        /// variable are listed. Load errors are swallowed, so one bad file does not stop the scan.
        /// </summary>
        private void beiLabelTemplates_ShowingEditor(object sender, DevExpress.XtraBars.ItemCancelEventArgs e)
        {
            List<LabelTemplateFile> theList = new List<LabelTemplateFile>();
            theList.Clear();
            using (DevExpress.XtraRichEdit.RichEditControl tempRichEdit = new DevExpress.XtraRichEdit.RichEditControl())
            {
                foreach (DataRow row in ((DataTable)ddTemplates.DataSource).Rows)
                {
                    try
                    {
                        tempRichEdit.LoadDocument(row["ReportPath"].ToString(), DevExpress.XtraRichEdit.DocumentFormat.OpenXml);
                    }
                    catch (Exception ex)
                    {
                    }
                    if (tempRichEdit.Document.Variables["LabelText"] != null)
                    {
                        theList.Add(new LabelTemplateFile(row["ID"].ToString(), row["ReportPath"].ToString(), row["Report"].ToString()));
                    }
                }
            }
            // The lookup's value is the file path and its display text is the template name, shown
            // in one headerless column.
            repoLabelTemplates.DataSource = theList;
            repoLabelTemplates.ShowHeader = false;
            repoLabelTemplates.AllowNullInput = DefaultBoolean.False;
            repoLabelTemplates.ValueMember = "FilePath";
            repoLabelTemplates.DisplayMember = "Name";
            repoLabelTemplates.Columns.Clear();
            repoLabelTemplates.Columns.Add(new LookUpColumnInfo("Name", 120, "Template"));
            repoLabelTemplates.NullText = string.Empty;
            repoLabelTemplates.DropDownRows = 10;
        }

        /// <summary>
        /// Stores the chosen path and its display text, opens the template as a letter named by the
        /// file name without extension, and then lets the user pick clients.
        /// </summary>
        private void repoLabelTemplates_EditValueChanged(object sender, EventArgs e)
        {
            LookUpEdit theEdit = (LookUpEdit)sender;
            if (theEdit.EditValue != null)
            {
                selectedTemplatePath = Conversions.ToString(theEdit.EditValue);
                _selectedTemplate = theEdit.Text;
                My.MyProject.Forms.MainForm.GetLetter(Path.GetFileNameWithoutExtension(selectedTemplatePath), ClientGUID, true, false);
                ddClientsContainer.Enabled = true;
            }
        }

        /// <summary>
        /// A Yes answer saves the document to the client's record and stops treating it as a
        /// template; a No answer changes nothing.
        /// </summary>
        private void DoSavePromptAfterPrint()
        {
            if (XtraMessageBox.Show("Do you wish to save the document to the Clients Record?", "Save Document", MessageBoxButtons.YesNo, MessageBoxIcon.Question) == DialogResult.Yes)
            {
                FileSaveToClientRecord();
                IsTemplate = false;
            }
        }

        /// <summary>
        /// A null EditValue is treated as Guid.Empty, so having no selection returns false.
        /// </summary>
        private bool HasSelectedClient()
        {
            Guid selectedClient = (Guid)(ddClientsContainer.EditValue == null ? default(Guid) : ddClientsContainer.EditValue);
            return selectedClient == System.Guid.Empty ? false : true;
        }

        /// <summary>
        /// The setter detaches the page-change handler from the old ribbon before attaching it to
        /// the new one, so at most one subscription exists. Removing with a fresh delegate works
        /// because delegates compare equal by target and method. Synchronized locks the setter on
        /// the form instance.
        /// </summary>
        private DevExpress.XtraBars.Ribbon.RibbonControl mainRibbon
        {
            get
            {
                return _mainRibbon;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                var handler = new EventHandler(mainRibbon_SelectedPageChanged);
                if (_mainRibbon != null)
                {
                    _mainRibbon.SelectedPageChanged -= handler;
                }

                _mainRibbon = value;
                if (_mainRibbon != null)
                {
                    _mainRibbon.SelectedPageChanged += handler;
                }
            }
        }

        /// <summary>
        /// On the Labels page, a label template disables the panels and hides the other pages; a
        /// non-label template changes nothing. On the Letters page, everything is re-enabled and
        /// shown again. Any other page leaves the state as it is.
        /// </summary>
        private void mainRibbon_SelectedPageChanged(object sender, EventArgs e)
        {
            if (Operators.CompareString(mainRibbon.SelectedPage.Name, pgeLabel.Name, false) == 0)
            {
                if (IsLabelTemplate)
                {
                    PanelsEnabled(false);
                    HideNonLabelPages(false);
                }
            }
            else if (Operators.CompareString(mainRibbon.SelectedPage.Name, pgeLetters.Name, false) == 0)
            {
                PanelsEnabled(true);
                HideNonLabelPages(true);
            }
        }

        /// <summary>
        /// param1 is the visibility to apply, so true shows the pages. Each page is looked up by
        /// its caption and skipped when absent.
        /// </summary>
        private void HideNonLabelPages(bool param1)
        {
            if (mainRibbon.TotalPageCategory.GetPageByText("Edit") != null)
            {
                mainRibbon.TotalPageCategory.GetPageByText("Edit").Visible = param1;
            }
            if (mainRibbon.TotalPageCategory.GetPageByText("Insert") != null)
            {
                mainRibbon.TotalPageCategory.GetPageByText("Insert").Visible = param1;
            }
            if (mainRibbon.TotalPageCategory.GetPageByText("View") != null)
            {
                mainRibbon.TotalPageCategory.GetPageByText("View").Visible = param1;
            }
            if (mainRibbon.TotalPageCategory.GetPageByText("Page Layout") != null)
            {
                mainRibbon.TotalPageCategory.GetPageByText("Page Layout").Visible = param1;
            }
            if (mainRibbon.TotalPageCategory.GetPageByText("Letters") != null)
            {
                mainRibbon.TotalPageCategory.GetPageByText("Letters").Visible = param1;
            }
        }

        /// <summary>
        /// Swaps the glyph to match the check state. If a template is loaded, it redraws the frames
        /// and stores the label variables without writing a file, which leaves AlreadySaved false.
        /// </summary>
        private void bciShowTheBorders_CheckedChanged(object sender, DevExpress.XtraBars.ItemClickEventArgs e)
        {
            if (((BarCheckItem)sender).Checked)
            {
                bciShowTheBorders.Glyph = (Image)bciShowTheBorders.Tag;
            }
            else
            {
                bciShowTheBorders.Glyph = bciShowTheBorders.GlyphDisabled;
            }
            if (IsTemplateLoaded())
            {
                DrawLabelFrames();
                SaveLabelTemplate(false, true);
            }
        }
    }
}
