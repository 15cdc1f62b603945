using System;
using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;
using DevExpress.XtraLayout;
using DevExpress.XtraEditors.Controls;
using DevExpress.XtraEditors.ViewInfo;
using vellaLix.UI.My;

namespace vellaLix.UI {
    public partial class TemplateEditorDX : DevExpress.XtraEditors.XtraForm, vellaLix.MPPresenter.ITemplateEditorTX {
        public void LoadFileMain(string filename, bool IsTemplate, bool RequireSavePrompt, bool IsNewLabelTemplate) {
            this.IsTemplate = IsTemplate;

            if (!RequireSavePrompt || this.SaveDocumentWithVerification(RequireSavePrompt, false) != System.Windows.Forms.DialogResult.Cancel)
            {
                this.AllowChange = false;
                this.AlreadySaved = false;
                if (!(string.IsNullOrEmpty(filename)))
                {
                    if (this.IsTemplate)
                    {
                        if (System.IO.File.Exists(filename))
                        {
                            this.RichEditControl.LoadDocumentTemplate(filename);
                        }
                        else
                        {
                            this.CreateBlankTemplateFile(filename);
                        }
                        if (!(this.SelectedTemplate.Equals("Blank")))
                        {
                            this.Text = this.SelectedTemplate + " [Untitled]";
                        }
                        else if (IsNewLabelTemplate)
                        {
                            this.Text = "New Label [Untitled]";
                        }
                        else
                        {
                            this.Text = "New [Untitled]";
                        }
                        this.RichEditControl.Options.DocumentSaveOptions.CurrentFileName = "";
                    }
                    else
                    {
                        this.RichEditControl.LoadDocument(filename);
                        this.Text = System.IO.Path.GetFileName(filename);
                    }
                }
                else
                {
                    this.RichEditControl.LoadDocument();
                }
                this.RichEditControl.ReadOnly = false;
                if (this.IsLabelTemplate | IsNewLabelTemplate)
                {
                    if (IsNewLabelTemplate){
                        MyProject.Forms.MainForm.HideNewWaitDialog();
                        this.CreateNewLableTemplateDocument();
                    }
                }
                if ((this.RichEditControl.Document.Sections[0].Page.Height) == 29.69330596923828)
                {
                    this.RichEditControl.Document.Sections[0].Page.Height = 29.7f;
                    this.RichEditControl.Document.Sections[0].Page.Width = 21f;
                    this.RichEditControl.Document.Sections[0].Page.Landscape = false;
                }
                //Fixes page width issues with A4 when viewed in Word 2013+
                if ((this.RichEditControl.Document.Sections[0].Page.Width) == 29.69330596923828)
                {
                    this.RichEditControl.Document.Sections[0].Page.Width = 29.7f;
                    this.RichEditControl.Document.Sections[0].Page.Height = 21f;
                    this.RichEditControl.Document.Sections[0].Page.Landscape = true;
                }
                //Set the Pagekind to A4 if Document is A4 Page Size
                if (((Math.Round((System.Double)(this.RichEditControl.Document.Sections[0].Page.Width),1)) == (29.7d)) || 
                    ((Math.Round((System.Double)(this.RichEditControl.Document.Sections[0].Page.Height),1)) == (29.7d)))
                {
                    this.RichEditControl.Document.Sections[0].Page.PaperKind = System.Drawing.Printing.PaperKind.A4;
                }
            }
        }
        public void LoadTemplate(string TemplateName, bool RequireSavePrompt, bool IsReload){
            this.LoadTemplate(TemplateName, RequireSavePrompt, false, IsReload);
        }

        public void LoadTemplate(string TemplateName, bool RequireSavePrompt, bool IsNewLabelTemplate, bool IsReload)
        {
            this.IsTemplate = true;
            if ((TemplateName != null))
            {
                this.RichEditControl.Options.SpellChecker.AutoDetectDocumentCulture = false;
                MyProject.Forms.MainForm.ShowNewWaitDialog(string.Format("Creating {0} document...", TemplateName));
                if (TemplateName.Equals(""))
                {
                    TemplateName = "Blank";
                    if (IsNewLabelTemplate)
                    {
                        TemplateName = "Blank Label";
                    }
                }
                if (string.IsNullOrEmpty(this.TemplateLocation))
                {
                    this.TemplateLocation = My.MyApplication.MPS.UserFiles;
                }
                if (this.SelectedTemplate == TemplateName & IsNewLabelTemplate != true & !IsReload)
                {
                    MyProject.Forms.MainForm.HideNewWaitDialog();
                    return;
                }

                this.SelectedTemplate = TemplateName;
                this.selectedTemplatePath = System.IO.Path.Combine(this.TemplateLocation, string.Format("{0}.docx", TemplateName));
                if ((!MyProject.Computer.FileSystem.FileExists(this.selectedTemplatePath)))
                {
                    this.selectedTemplatePath = System.IO.Path.Combine(this.TemplateLocation, string.Format("{0}.doc", TemplateName));
                }
                if ((!MyProject.Computer.FileSystem.FileExists(this.selectedTemplatePath)))
                {
                    this.selectedTemplatePath = System.IO.Path.Combine(this.TemplateLocation, string.Format("{0}.rtf", TemplateName));
                }

                if (Information.IsNothing(this.ddTemplatesContainer.EditValue) || Conversions.ToBoolean(Operators.NotObject(Operators.CompareObjectEqual(this.ddTemplatesContainer.EditValue, this.ddTemplates.GetKeyValueByDisplayValue(TemplateName), false))))
                {
                    this.ddTemplatesContainer.EditValueChanged -= this.ddTemplatesContainer_EditValueChanged;
                    this.FromSaveTemplate = true;
                    this.ddTemplatesContainer.EditValue = this.ddTemplates.GetKeyValueByDisplayValue(TemplateName);
                    this.FromSaveTemplate = false;
                    this.ddTemplatesContainer.EditValueChanged += this.ddTemplatesContainer_EditValueChanged;
                }
                LoadFileMain(this.selectedTemplatePath, true, RequireSavePrompt, IsNewLabelTemplate);
                MyProject.Forms.MainForm.HideNewWaitDialog();
                this.LoadLabelTemplateDetails();
                this.RichEditControl.Focus();
            }
        }
        
        #region Save Template
        
        private System.Windows.Forms.DialogResult SaveDocumentWithVerification(bool requireSavePrompt, bool IsSaveAs)
        {
            //Default to Open XML Save format
            this.RichEditControl.Options.DocumentSaveOptions.DefaultFormat = DevExpress.XtraRichEdit.DocumentFormat.OpenXml;

            MyProject.Forms.MainForm.HideNewWaitDialog();

            if ((this.RichEditControl.Modified && this.Text.Contains("*")) | IsSaveAs)
            {
                System.Windows.Forms.DialogResult result;
                if (requireSavePrompt)
                {
                    result = System.Windows.Forms.MessageBox.Show(string.Format("Save changes to {0}?", this.Text.Replace("*", "")), "Question", System.Windows.Forms.MessageBoxButtons.YesNoCancel);
                }
                else
                {
                    result = System.Windows.Forms.DialogResult.Yes;
                }
                if (result != System.Windows.Forms.DialogResult.Yes)
                {
                    return result;
                }
                string saveFilename = this.RichEditControl.Options.DocumentSaveOptions.CurrentFileName;
                if (result == System.Windows.Forms.DialogResult.Yes)
                {
                    if (((AlreadySaved & !IsSaveAs)))
                    {
                        if (!string.IsNullOrEmpty(this.RichEditControl.Options.DocumentSaveOptions.DefaultFileName))
                        {
                            this.RichEditControl.Options.DocumentSaveOptions.DefaultFileName = string.Format("{0} Document ({1:MMddyyyy})", System.IO.Path.GetFileNameWithoutExtension(this.Text.Replace(" [Untitled]", "").Replace("*", "")), DateTime.Now);
                        }
                        this.RichEditControl.SaveDocument();
                        this.RichEditControl.Modified = false;
                        this.AllowChange = true;
                        this.AlreadySaved = true;
                    }
                    else if ((!AlreadySaved & !IsSaveAs))
                    {
                        if (!this.FileSaveToClientRecord())
                        {
                            return System.Windows.Forms.DialogResult.Cancel;
                        }
                    }
                    else
                    {
                        this.RichEditControl.Options.DocumentSaveOptions.CurrentFileName = "";
                        if (!string.IsNullOrEmpty(this.RichEditControl.Options.DocumentSaveOptions.DefaultFileName))
                        {
                            this.RichEditControl.Options.DocumentSaveOptions.DefaultFileName = System.IO.Path.GetFileNameWithoutExtension(saveFilename);
                        }
                        this.RichEditControl.SaveDocumentAs();
                    }
                    if ((this.RichEditControl.Options.DocumentSaveOptions.CurrentFileName != ""))
                    {
                        //If user did not cancel save, display newly selected filename in Title
                        this.Text = System.IO.Path.GetFileName(this.RichEditControl.Options.DocumentSaveOptions.CurrentFileName);
                        this.RichEditControl.Modified = false;
                        this.AllowChange = true;
                        this.AlreadySaved = true;
                    }
                    else
                    {
                        //Reset Filename to original
                        this.RichEditControl.Options.DocumentSaveOptions.CurrentFileName = saveFilename;
                    }
                    IsSaveAs = false;
                }
                return result;
            }
            return System.Windows.Forms.DialogResult.None;
        }

        private void lstInsertFieldsFromLayout_DoubleClick(object sender, EventArgs e)
        {
            DevExpress.XtraEditors.ListBoxControl dropDownListControl = (DevExpress.XtraEditors.ListBoxControl)sender;
            if (dropDownListControl.SelectedIndex > -1)
            {
                string insertText;
                if (dropDownListControl.Equals(this.lstSnippets))
                {
                    insertText = Conversions.ToString(((System.Data.DataRowView)dropDownListControl.SelectedItem)[2]);
                }
                else
                {
                    insertText = Conversions.ToString(Operators.AddObject(Operators.AddObject("(", dropDownListControl.Text), ")"));
                }
                this.Document.Replace(this.Document.Selection, insertText);
                this.RichEditControl.Focus();
            }
        }

        string vellaLix.MPPresenter.ITemplateEditorTX.TemplateLocation {
            get { return My.MyApplication.MPS.TemplateLocation; }
            set { My.MyApplication.MPS.TemplateLocation = value; }
        }

        #endregion
        private void SaveDocumentToFile(vellaLix.MPPresenter.ApplicationEnums.DocumentType DocType = vellaLix.MPPresenter.ApplicationEnums.DocumentType.None)
        {
            LetterSaveOptions saveOptions;
            saveOptions = new LetterSaveOptions(ClientGUID, DocType, System.IO.Path.GetFileNameWithoutExtension(this.RichEditControl.Options.DocumentSaveOptions.CurrentFileName));
            saveOptions.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen;
            saveOptions.ShowDialog();

            if (saveOptions.DialogResult == System.Windows.Forms.DialogResult.OK && saveOptions.DocumentType != vellaLix.MPPresenter.ApplicationEnums.DocumentType.None)
            {
                string saveAsLocation = "";
                
                //Select Save Location
                switch (saveOptions.SaveToClientRecord)
                {
                    case vellaLix.MPPresenter.ApplicationEnums.ClientDocumentSaveOptions.Temporary_File:
                        //Save to the local Temp folder
                        saveAsLocation = System.IO.Path.Combine(MyProject.Computer.FileSystem.SpecialDirectories.Temp, saveOptions.SaveAsFileName);
                        break;
                    
                    case vellaLix.MPPresenter.ApplicationEnums.ClientDocumentSaveOptions.File_To_Disk:
                            saveAsLocation = System.IO.Path.Combine(MyProject.Computer.FileSystem.SpecialDirectories.Desktop, saveOptions.SaveAsFileName);
                        break;
                }

                //Save file in Selected Format
                switch (saveOptions.DocumentType)
                {
                    case vellaLix.MPPresenter.ApplicationEnums.DocumentType.HTML:
                        break;
                    case vellaLix.MPPresenter.ApplicationEnums.DocumentType.PDF:
                            if (!saveOptions.SaveAsFileName.ToLower().EndsWith(".pdf"))
                        {
                            saveAsLocation = saveAsLocation + ".pdf";
                        }

                        this.RichEditControl.ExportToPdf(saveAsLocation);

                        if (saveOptions.SaveToClientRecord == vellaLix.MPPresenter.ApplicationEnums.ClientDocumentSaveOptions.Temporary_File)
                        {
                                this.RecordLetterSent(Conversions.ToString((int)vellaLix.MPPresenter.ApplicationEnums.DocumentType.PDF), saveAsLocation);
                        }
                        
                        MyProject.Forms.MainForm.LoadPDF(saveAsLocation, ClientGUID);
                        this.SkipSave = true;
                        this.Close();
                        break;
                    case vellaLix.MPPresenter.ApplicationEnums.DocumentType.DOC:
                            if (!saveOptions.SaveAsFileName.ToLower().EndsWith(".doc"))
                        {
                            saveAsLocation = saveAsLocation + ".doc";
                        }

                        this.RichEditControl.SaveDocument(saveAsLocation, DevExpress.XtraRichEdit.DocumentFormat.Doc);

                        if (saveOptions.SaveToClientRecord == vellaLix.MPPresenter.ApplicationEnums.ClientDocumentSaveOptions.Temporary_File)
                        {
                                this.RecordLetterSent(Conversions.ToString((int)vellaLix.MPPresenter.ApplicationEnums.DocumentType.DOC), saveAsLocation);
                        }

                        this.RichEditControl.LoadDocument(saveAsLocation);
                        this.Text = System.IO.Path.GetFileName(saveAsLocation);
                        break;
                    case vellaLix.MPPresenter.ApplicationEnums.DocumentType.DOCX:
                            if (!saveOptions.SaveAsFileName.ToLower().EndsWith(".docx"))
                        {
                            saveAsLocation = saveAsLocation + ".docx";
                        }

                        this.RichEditControl.SaveDocument(saveAsLocation, DevExpress.XtraRichEdit.DocumentFormat.OpenXml);

                        if (saveOptions.SaveToClientRecord == vellaLix.MPPresenter.ApplicationEnums.ClientDocumentSaveOptions.Temporary_File)
                        {
                                this.RecordLetterSent(Conversions.ToString((int)vellaLix.MPPresenter.ApplicationEnums.DocumentType.DOCX), saveAsLocation);
                        }

                        this.RichEditControl.LoadDocument(saveAsLocation);
                        this.Text = System.IO.Path.GetFileName(saveAsLocation);
                        break;
                    case vellaLix.MPPresenter.ApplicationEnums.DocumentType.TXT:
                            if (!saveOptions.SaveAsFileName.ToLower().EndsWith(".txt"))
                        {
                            saveAsLocation = saveAsLocation + ".txt";
                        }

                        this.RichEditControl.SaveDocument(saveAsLocation, DevExpress.XtraRichEdit.DocumentFormat.PlainText);

                        if (saveOptions.SaveToClientRecord == vellaLix.MPPresenter.ApplicationEnums.ClientDocumentSaveOptions.Temporary_File)
                        {
                                this.RecordLetterSent(Conversions.ToString((int)vellaLix.MPPresenter.ApplicationEnums.DocumentType.TXT), saveAsLocation);
                        }

                        this.RichEditControl.LoadDocument(saveAsLocation);
                        this.Text = System.IO.Path.GetFileName(saveAsLocation);
                        break;
                }
            }
        }

        private void btnMerge_ItemClick(object sender, DevExpress.XtraBars.ItemClickEventArgs e)
        {
            System.Drawing.Printing.PrintDocument printDocument = null;
            System.Boolean hasPrinter = false;
            this.PreparePrinting(ref printDocument, ref hasPrinter);
        }
        private void btnEmail_ItemClick(object sender, DevExpress.XtraBars.ItemClickEventArgs e)
        {
            this.SendEmail(false);
        }
        private void btnEmailAsAttachment_ItemClick(object sender, DevExpress.XtraBars.ItemClickEventArgs e)
        {
            this.SendEmail(true);
        }

        private void SendEmail(bool SendDocoAsAttachment)
        {
            if (this.ClientGUID == new System.Guid() || this.ClientGUID == Guid.Empty)
            {
                DevExpress.XtraEditors.XtraMessageBox.Show("An email can be to a Client OR any other Recipient, however,\r\na Client must be selected (email details will be saved against the selected Client Record)", "No Client Selected", System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Information);
                return;
            }
            this.presenter.ClientHasEMailAddress(ClientGUID);
            string[] ClientEmailAddresses = this.presenter.GetClientEmail(ClientGUID);
            EmailDetails frmEmailDetails = new EmailDetails(this._selectedTemplate, ClientGUID, ClientEmailAddresses == null ? "" : string.Join("; ", ClientEmailAddresses), SendDocoAsAttachment);
            frmEmailDetails.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent;
            if (frmEmailDetails.ShowDialog(this) == System.Windows.Forms.DialogResult.OK)
            {
                this._eMailSubject = frmEmailDetails.txtSubject.Text;
                if (frmEmailDetails.AllowSendToClient)
                {
                    System.Collections.Generic.List<string> addresses = new System.Collections.Generic.List<string>();
                    for (int i = 0; i <= ClientEmailAddresses.Length - 1; i++)
                    {
                        addresses.Add(ClientEmailAddresses[i]);
                    }
                    for (int i = 0; i <= frmEmailDetails.Recipients.Length - 1; i++)
                    {
                        addresses.Add(frmEmailDetails.Recipients[i]);
                    }
                    this._recipients = addresses.ToArray();
                }
                else
                {
                    this._recipients = frmEmailDetails.Recipients;
                }
                System.Boolean sendCopyToClient = frmEmailDetails.chkSendToClient.Checked;
                this._fileAttachment = "";
                string strMessageBody;
                if (SendDocoAsAttachment)
                {
                    strMessageBody = frmEmailDetails.MessageBody;
                    //Add File Type Extension
                    this._fileAttachment = System.IO.Path.Combine(MyProject.Computer.FileSystem.SpecialDirectories.Temp, this._eMailSubject.Replace(" ", "_"));
                    switch (frmEmailDetails.AttachmentType)
                    {
                        case 0:
                            //PDF
                            this._fileAttachment += ".pdf";
                            this.RichEditControl.ExportToPdf(this._fileAttachment);
                            break;
                        case 1:
                            //DOC
                            this._fileAttachment += ".doc";
                            this.RichEditControl.SaveDocument(this._fileAttachment, DevExpress.XtraRichEdit.DocumentFormat.Doc);
                            break;
                        case 2:
                            //RTF
                            this._fileAttachment += ".rtf";
                            this.RichEditControl.SaveDocument(this._fileAttachment, DevExpress.XtraRichEdit.DocumentFormat.Rtf);
                            break;
                        case 3:
                            //Word 2007 or 2010
                            this._fileAttachment += ".docx";
                            this.RichEditControl.SaveDocument(this._fileAttachment, DevExpress.XtraRichEdit.DocumentFormat.OpenXml);
                            break;
                        default:
                            //Word 97-2003
                            this._fileAttachment += ".doc";
                            this.RichEditControl.SaveDocument(this._fileAttachment, DevExpress.XtraRichEdit.DocumentFormat.Doc);
                            break;
                    }
                }
                else
                {
                    strMessageBody = this.RichEditControl.Text;
                }

                if (sendCopyToClient || this._recipients.Length > 0)
                {
                    MyProject.Forms.MainForm.ShowNewWaitDialog("Sending E-mail...");
                    if (frmEmailDetails.WithMultipleAttachments)
                    {
                        this.presenter.EMailWithMultipleAttachments(strMessageBody, frmEmailDetails.AttachmentList, sendCopyToClient, My.MyApplication.MPS);
                    }
                    else{
                        this.presenter.EMailDoco(strMessageBody, sendCopyToClient, My.MyApplication.MPS);
                    }
                    MyProject.Forms.MainForm.HideNewWaitDialog();
                }
                else
                {
                    DevExpress.XtraEditors.XtraMessageBox.Show("No Recipients entered - Message Cancelled.", "Cancelled", System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Information);
                }
            }
        }

        public string FileAttachment {
            get { return this._fileAttachment; }
            set { this._fileAttachment = value; }
        }

        public string SelectedTemplate {
            get { return this._selectedTemplate; }
            set { this._selectedTemplate = value; }
        }

        public System.Guid ClientGUID {
            get { return this._clientGUID; }
            set { this._clientGUID = value; }
        }

        public string EmailSubject {
            get { return this._eMailSubject; }
            set { this._eMailSubject = value; }
        }

        public System.Data.DataTable LetterTemplateList {
            get { return this.ddTemplates.DataSource as System.Data.DataTable; }
            set {
                DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit Templates = this.ddTemplates;
                if (value.Rows.Count == 0)
                {
                    //This will disable the ddl if no templates
                    this.ddTemplatesContainer.Enabled = false;
                    return;
                }
                Templates.DataSource = value;
                Templates.ValueMember = value.Columns[0].ColumnName;
                Templates.DisplayMember = value.Columns[1].ColumnName;
                Templates.ShowHeader = false;
            }
        }

        #region Client/Appointment Dropdowns
        private void ddTemplatesContainer_EditValueChanged(object sender, System.EventArgs e)
        {
            if (Operators.ConditionalCompareObjectGreaterEqual(this.ddTemplatesContainer.EditValue, 0, false))
            {
                if (!(this.FromSaveTemplate))
                {
                    int IndexValue = this.ddTemplates.GetDataSourceRowIndex(this.ddTemplates.Columns[0], this.ddTemplatesContainer.EditValue);
                    this.selectedTemplatePath = Conversions.ToString(this.ddTemplates.GetDataSourceValue(this.ddTemplates.Columns[2], IndexValue));
                    MyProject.Forms.MainForm.GetLetter(System.IO.Path.GetFileNameWithoutExtension(this.selectedTemplatePath), this.ClientGUID);
                    this.ddClientsContainer.Enabled = true;
                    this.Refresh();
                }
            }
            else
            {
                this.ResetClientAndAppointments();
            }
        }
        private void ResetClientAndAppointments()
        {
            this.ddClientsContainer.Enabled = false;
            this.ddAppointmentsContainer.Enabled = false;
            this.ddClientsContainer.EditValue = null;
            this.ddAppointmentsContainer.EditValue = null;
        }

        private void ddClientsContainer_EditValueChanged(object sender, System.EventArgs e)
        {
            System.Guid selectedClient = this.ddClientsContainer.EditValue == null ? Guid.Empty : ((System.Guid)(this.ddClientsContainer.EditValue));
            if (selectedClient != Guid.Empty)
            {
                this._clientGUID = this.ddClientsContainer.EditValue == null ? Guid.Empty : ((System.Guid)(this.ddClientsContainer.EditValue));

                this.presenter.GetClientAppointmentList(this._clientGUID);

                //Check Permission to Show Appointment ES on Doco Merge if Current User can't access Client History or Consult Logs details

                vellaLix.Data.Client thisClient = this._session.FindObject<vellaLix.Data.Client>(DevExpress.Data.Filtering.CriteriaOperator.Parse("ClientGUID = ?", ClientGUID));

                this.btnMerge.Enabled = vellaLix.Data.PermissionsManager.HasPermission(ApplicationEnums.FormAndControlPermissions.Show_Appointment_Events_on_Client_Merge_Screen) |
                                        (vellaLix.Data.PermissionsManager.CanAccessClientHistoryDetails(thisClient) && vellaLix.Data.PermissionsManager.CanAccessClientConsultationDetails(thisClient));
            }

        }
        private void ddAppointmentsContainer_EditValueChanged(object sender, System.EventArgs e)
        {
            System.Guid selectedAppointment = this.ddAppointmentsContainer.EditValue == null ? Guid.Empty : ((System.Guid)(this.ddAppointmentsContainer.EditValue));
            if (selectedAppointment != Guid.Empty)
            {
                this._appointmentGUID = this.ddAppointmentsContainer.EditValue == null ? Guid.Empty : ((System.Guid)(this.ddAppointmentsContainer.EditValue));
            }

        }
        public DevExpress.Xpo.XPDataView ClientAppointmentList {
            get { return this.ddAppointments.DataSource as DevExpress.Xpo.XPDataView; }
            set {
                if (value != null)
                {
                    DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit Appointments = this.ddAppointments;
                    Appointments.DataSource = value;
                    Appointments.DisplayMember = "AppointmentStartTime";
                    Appointments.ValueMember = "AppointmentGUID";
                    this.ddAppointmentsContainer.Enabled = value.Count > 0;
                }
            }
        }

        #endregion
        #region List Items loading

        private void barbtnitmCurrentUsername_ItemClick(object sender, DevExpress.XtraBars.ItemClickEventArgs e)
        {
            this.Document.InsertText(this.Document.CaretPosition, My.MyApplication.CurrentUser.UserFirstLastName);
        }

        private void btnRefresh_ItemClick(object sender, DevExpress.XtraBars.ItemClickEventArgs e)
        {
            this.presenter.GetClientList();
        }

        public System.Data.DataTable AppointmentItems {
            get { return this._appointmentItems; }
            set
            {
                this._appointmentItems = value;
                this.LoadList(this.lstAppointment, value);
            }
        }

        public System.Data.DataTable ClientHistoryItems {
            get { return this._clientHistoryItems; }
            set
            {
                this._clientHistoryItems = value;
                this.LoadList(this.lstClientHistory, value);

                if (MyProject.Application._exportClientDetailsLayout)
                {
                    string file = MyProject.Computer.FileSystem.SpecialDirectories.Desktop + "\\MPClientHistoryFields.csv";
                    if (System.IO.File.Exists(file))
                        System.IO.File.Delete(file);
                    using (var writer = System.IO.File.CreateText(file))
                        foreach (System.Data.DataRow row in value.Rows)
                            writer.WriteLine(string.Join(",", row.ItemArray));
                }
            }
        }

        public System.Data.DataTable ConsultationItems {
            get { return this._consultationItems; }
            set
            {
                this._consultationItems = value;
                this.LoadList(this.lstConsultation, value);

                if (MyProject.Application._exportClientDetailsLayout)
                {
                    string file = MyProject.Computer.FileSystem.SpecialDirectories.Desktop + "\\MPConsultationFields.csv";
                    if (System.IO.File.Exists(file))
                        System.IO.File.Delete(file);
                    using (var writer = System.IO.File.CreateText(file))
                        foreach (System.Data.DataRow row in value.Rows)
                            writer.WriteLine(string.Join(",", row.ItemArray));
                }
            }
        }

        public System.Data.DataTable ReferrerItems {
            get { return this._referrerItems; }
            set
            {
                this._referrerItems = value;
                this.LoadList(this.lstReferrer, value);
            }
        }

        #endregion
    }

}
