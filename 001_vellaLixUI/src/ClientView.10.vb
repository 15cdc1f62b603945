' Supplies the client view's data bindings and its detail handlers. Each collection property
' setter swaps a binding source's data under suspended binding and moves to the first row, and the
' getters return what was bound. SetPreviousConsultDetails puts each previous consultation value
' on its matching editor as an information hint in DxErrorProvider1, and TextMemoEdit_DoubleClick
' reads that hint back to show it in a dialog. Row validation flags empty phone and referral
' fields. The contact and document grids open records by contact type, and they resolve document
' files first locally and then on the network share.
Imports System.IO
Imports System.Text
Imports vellaLix.Data
Imports vellaLix.MPPresenter
Imports DevExpress.Utils
Imports DevExpress.Utils.Menu
Imports DevExpress.Xpo
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.DXErrorProvider
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Card
Imports DevExpress.XtraGrid.Views.Grid.ViewInfo
Imports DevExpress.XtraGrid.Views.Layout
Imports DevExpress.XtraLayout
Imports DevExpress.XtraLayout.Helpers
Imports DevExpress.XtraLayout.Localization

Namespace vellaLix.UI
Partial Public Class ClientView
    Inherits DevExpress.XtraEditors.XtraUserControl
    Implements IClient, IClientAccess

#Region "Properties"

    ''' <summary>
    ''' Writes one information hint per consultation editor, taken from the first element of
    ''' _mostPreviousConsult, which must therefore hold at least one record. Member and control
    ''' names are built from a prefix plus the index. For example, i = 3 reads the member
    ''' STR__CNumeric &amp; "3" and targets the control "CNumeric3SpinEdit". The hint text is
    ''' STR__LastAppt followed by the value, or STR__LastApptNA when there is nothing to show.
    ''' </summary>
    Private Sub SetPreviousConsultDetails()
        For i As Integer = 1 To _consultSpinEditQty
            ' A numeric value of zero is treated the same as no previous value, so it gets the
            ' "not available" hint.
            If CInt(_mostPreviousConsult(0).GetMemberValue(STR__CNumeric & i.ToString)) <> 0 AndAlso Not IsDBNull(_mostPreviousConsult(0).GetMemberValue(STR__CNumeric & i.ToString)) Then
                DxErrorProvider1.SetError(ClientLayout.Controls(String.Format("CNumeric{0}SpinEdit", i)), String.Format("{0}{1}", STR__LastAppt, _mostPreviousConsult(0).GetMemberValue(String.Format("{0}{1}", STR__CNumeric, i))), DevExpress.XtraEditors.DXErrorProvider.ErrorType.Information)
            Else
                DxErrorProvider1.SetError(ClientLayout.Controls(STR__CNumeric & i.ToString & STR__SpinEdit), STR__LastApptNA, DevExpress.XtraEditors.DXErrorProvider.ErrorType.Information)
            End If
        Next

        ' Memo editors count as having a previous value only when the stored text is neither
        ' Nothing nor an empty string.
        For i As Integer = 1 To _consultMemoEditQty

            If Not String.IsNullOrEmpty(CStr(_mostPreviousConsult(0).GetMemberValue(STR__CText & i.ToString))) Then
                DxErrorProvider1.SetError(ClientLayout.Controls(STR__CText & i.ToString & STR__MemoEdit), String.Format("{0}{1}", STR__LastAppt, _mostPreviousConsult(0).GetMemberValue(String.Format("{0}{1}", STR__CText, i))), DevExpress.XtraEditors.DXErrorProvider.ErrorType.Information)
            Else
                DxErrorProvider1.SetError(ClientLayout.Controls(STR__CText & i.ToString & STR__MemoEdit), STR__LastApptNA, DevExpress.XtraEditors.DXErrorProvider.ErrorType.Information)
            End If

        Next

        ' Check editors use the same test on the member converted with CStr, so the hint shows the
        ' boolean in its string form rather than as a tick.
        For i As Integer = 1 To _consultCheckEditQty
            If Not String.IsNullOrEmpty(CStr(_mostPreviousConsult(0).GetMemberValue(STR__CBool & i.ToString))) Then
                DxErrorProvider1.SetError(ClientLayout.Controls(String.Format("CBool{0}CheckEdit", i)), String.Format("{0}{1}", STR__LastAppt, CStr(_mostPreviousConsult(0).GetMemberValue(STR__CBool & i.ToString))), DevExpress.XtraEditors.DXErrorProvider.ErrorType.Information)
            Else
                DxErrorProvider1.SetError(ClientLayout.Controls(String.Format("CBool{0}CheckEdit", i)), STR__LastApptNA, DevExpress.XtraEditors.DXErrorProvider.ErrorType.Information)
            End If
        Next

    End Sub

    ''' <summary>
    ''' The getter returns Nothing until a presenter is attached; otherwise it returns whatever
    ''' collection was last bound. The setter binds only a collection with exactly one consultation,
    ''' so an empty, larger or Nothing value leaves the previous data source in place.
    ''' </summary>
    Public Property Consultation As XPCollection(Of Consultation) Implements IClient.Consultation
        Get
            If presenter Is Nothing Then Return Nothing
            Return CType(ConsultationBindingSource.DataSource, XPCollection(Of Consultation))
        End Get
        Set(value As XPCollection(Of Consultation))
            ' Binding is suspended so that bound editors don't push or read values while the data
            ' source is being replaced.
            Dim cm As CurrencyManager = TryCast(BindingContext(ConsultationBindingSource), CurrencyManager)
            cm.SuspendBinding()
            If Not IsNothing(value) AndAlso value.Count = 1 Then

                ConsultationBindingSource.DataSource = value

                cm.ResumeBinding()
                ' Position 0 selects the single consultation so that the bound editors show its
                ' fields.
                cm.Position = 0
                If PracticeSpecificControls IsNot Nothing Then
                    ' The practice-specific panel gets the same record together with the client's
                    ' name, while the other branch passes Nothing and an empty name so that it
                    ' clears.
                    PracticeSpecificControls.LoadConsultation(value(0), ClientFullName)
                End If
            Else
                If PracticeSpecificControls IsNot Nothing Then
                    PracticeSpecificControls.LoadConsultation(Nothing, "")
                End If
            End If

            ' The flag is set whichever branch ran, including when no consultation was bound.
            consultationLoaded = True
        End Set
    End Property

    ''' <summary>
    ''' A backing field is kept so the getter returns exactly what was set. The grid is bound
    ''' through the binding source with an empty DataMember, so it shows the collection itself.
    ''' </summary>
    Public Property Contacts_Other As XPCollection(Of Contacts) Implements IClient.Contacts_Other
        Get
            If IsNothing(ContactsOtherDataset) Then Return Nothing
            Return ContactsOtherDataset
        End Get
        Set(value As XPCollection(Of Contacts))
            ContactsOtherDataset = value
            ContactsOtherBindingSource.DataSource = value
            grdContacts.DataSource = ContactsOtherBindingSource
            grdContacts.DataMember = ""
        End Set
    End Property

    ''' <summary>
    ''' Works the same way as Contacts_Other, but for the documents grid and its own backing field
    ''' and binding source.
    ''' </summary>
    Public Property Contacts_Docs As XPCollection(Of Contacts) Implements IClient.Contacts_Docs
        Get
            If IsNothing(ContactsDocDataset) Then Return Nothing
            Return ContactsDocDataset
        End Get
        Set(value As XPCollection(Of Contacts))
            ContactsDocDataset = value
            ContactsDocsBindingSource.DataSource = value
            grdDocuments.DataSource = ContactsDocsBindingSource
            grdDocuments.DataMember = ""
        End Set
    End Property
#End Region

#Region "Setup for preview dropdown"

    ''' <summary>
    ''' The getter returns Nothing without a presenter. The setter rebinds under suspended binding,
    ''' resets DataMember to the list itself and moves to the first history row.
    ''' </summary>
    Public Property ClientHistory As XPCollection(Of ClientHistory) Implements IClient.ClientHistory
        Get
            If presenter Is Nothing Then Return Nothing
            Return CType(ClientHistoryBindingSource1.DataSource, XPCollection(Of ClientHistory))
        End Get
        Set(value As XPCollection(Of ClientHistory))
            ClientHistoryBindingSource1.SuspendBinding()
            ClientHistoryBindingSource1.DataSource = value
            ClientHistoryBindingSource1.DataMember = ""
            ClientHistoryBindingSource1.ResumeBinding()
            ClientHistoryBindingSource1.Position = 0
        End Set
    End Property

#End Region

#Region "Medications"

    ''' <summary>
    ''' The stored collection is also used as the medication dropdown's data source, so setting it
    ''' repopulates the list.
    ''' </summary>
    Public Property MedicationsList As XPCollection(Of Medications) Implements IClient.MedicationsList
        Set(value As XPCollection(Of Medications))
            _medicationsList = value
            ddMedication.DataSource = _medicationsList
        End Set
        Get
            Return _medicationsList
        End Get
    End Property

#End Region

#Region "Client Layout Control"

    ''' <summary>
    ''' Records the layout version reported when a saved layout in an older format is being
    ''' upgraded, for use after restore.
    ''' </summary>
    Private Sub ClientLayout_LayoutUpgrade(sender As Object, e As LayoutUpgradeEventArgs) Handles ClientLayout.LayoutUpgrade
        _layoutversion = e.PreviousVersion
    End Sub

    ''' <summary>
    ''' Removes a layout item or group together with every control hosted anywhere inside it.
    ''' FlatItemsList flattens the nested items, and the item's Owner must be a LayoutControl
    ''' because of the cast. BeginUpdate and EndUpdate batch the changes into one relayout.
    ''' </summary>
    Private Sub RemoveItem(ByVal Item As BaseLayoutItem)
        If (Item Is Nothing) Then
            Return
        End If
        Dim items As List(Of BaseLayoutItem) = (New FlatItemsList()).GetItemsList(Item)
        Dim control As LayoutControl = CType(Item.Owner, LayoutControl)
        control.BeginUpdate()

        For Each currentItem As BaseLayoutItem In items
            If (TypeOf currentItem Is LayoutControlItem) Then
                Dim currentControl As Control = (CType(currentItem, LayoutControlItem)).Control
                If (currentControl IsNot Nothing) Then
                    ' Each control is detached from its parent before disposal, so it leaves the
                    ' layout's control collection first.
                    currentControl.Parent = Nothing
                    currentControl.Dispose()
                End If
            End If
        Next

        Item.Dispose()
        control.EndUpdate()
    End Sub
#End Region

#Region "Data Validation rules"

    ''' <summary>
    ''' Fails for DBNull, Nothing or whitespace-only text such as "   ", setting a critical column
    ''' error. On success the error is cleared so a fixed value no longer shows it. The Boolean
    ''' result lets the row handler combine several rules.
    ''' </summary>
    Private Function Validate_EmptyStringRule(ByVal [field] As String, ByVal e As ValidateRowEventArgs, ByVal col As GridColumn, ByVal view As CardView) As Boolean
        'Checks is a columns is null, empty or whitespace and raises an error
        If IsDBNull(view.GetRowCellValue(e.RowHandle, col)) OrElse IsNothing(view.GetRowCellValue(e.RowHandle, col)) OrElse CStr(view.GetRowCellValue(e.RowHandle, col)).Trim.Length = 0 Then
            view.SetColumnError(col, String.Format("{0} can't be empty", [field]), DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical)
            Return False
        Else
            view.SetColumnError(col, "")
            Return True
        End If
    End Function

    ''' <summary>
    ''' Meant for lookup or key columns: besides null values, Guid.Empty also counts as empty, so an
    ''' unselected lookup fails.
    ''' </summary>
    Private Function Validate_EmptyRule(ByVal [field] As String, ByVal e As ValidateRowEventArgs, ByVal col As GridColumn, ByVal view As CardView) As Boolean
        If IsDBNull(view.GetRowCellValue(e.RowHandle, col)) OrElse IsNothing(view.GetRowCellValue(e.RowHandle, col)) OrElse view.GetRowCellValue(e.RowHandle, col).Equals(Guid.Empty) Then
            view.SetColumnError(col, String.Format("{0} can't be empty", [field]), DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical)
            Return False
        Else
            view.SetColumnError(col, "")
            Return True
        End If
    End Function

    ''' <summary>
    ''' An identical rule for LayoutView grids, because SetColumnError is called on the concrete
    ''' view type.
    ''' </summary>
    Private Function Validate_EmptyRule(ByVal [field] As String, ByVal e As ValidateRowEventArgs, ByVal col As GridColumn, ByVal view As LayoutView) As Boolean
        If IsDBNull(view.GetRowCellValue(e.RowHandle, col)) OrElse IsNothing(view.GetRowCellValue(e.RowHandle, col)) OrElse view.GetRowCellValue(e.RowHandle, col).Equals(Guid.Empty) Then
            view.SetColumnError(col, String.Format("{0} can't be empty", [field]), DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical)
            Return False
        Else
            view.SetColumnError(col, "")
            Return True
        End If
    End Function

    ''' <summary>
    ''' Both rules always run, because each is a separate If, so both columns show their errors at
    ''' once. e.Valid is only ever set to False here and never back to True.
    ''' </summary>
    Private Sub gvPhone_ValidateRow(sender As Object, e As ValidateRowEventArgs) Handles gvPhone.ValidateRow
        Dim view As CardView = gvPhone
        If Validate_EmptyStringRule("Phone No", e, colPhoneNo, view) = False Then e.Valid = False
        If Validate_EmptyRule("Phone Type", e, colPhoneTypeID, view) = False Then e.Valid = False
    End Sub

    ''' <summary>
    ''' A referral row is rejected when no referrer is chosen, meaning null or Guid.Empty.
    ''' </summary>
    Private Sub gvReferral2_ValidateRow(sender As Object, e As ValidateRowEventArgs) Handles gvReferral2.ValidateRow
        Dim view As LayoutView = gvReferral2
        If Validate_EmptyRule("Referrer", e, colReferrer, view) = False Then e.Valid = False
    End Sub

    ''' <summary>
    ''' This handler has no Handles clause, so it runs only where it is attached with AddHandler. It
    ''' keeps the name shown in the customization form equal to the item's caption.
    ''' </summary>
    Private Sub ClientLayoutItems_TextChanged(sender As Object, e As EventArgs)
        CType(sender, BaseLayoutItem).CustomizationFormText = CType(sender, BaseLayoutItem).Text
    End Sub

    ''' <summary>
    ''' Only memo and spin editors are matched, using a case-insensitive name suffix, so check
    ''' editors never open the dialog. The dialog shows the hint text that SetPreviousConsultDetails
    ''' stored, and an empty hint opens nothing.
    ''' </summary>
    Private Sub TextMemoEdit_DoubleClick(ByVal sender As Object, ByVal e As EventArgs)
        Dim cntrlName As String = CType(sender, Control).Name
        If cntrlName.EndsWith(STR__MemoEdit, StringComparison.CurrentCultureIgnoreCase) OrElse cntrlName.EndsWith(STR__SpinEdit, StringComparison.CurrentCultureIgnoreCase) Then
            ' lookup previous consultation details
            Dim dxError As String = DxErrorProvider1.GetError(ClientLayout.Controls(cntrlName))
            If dxError <> String.Empty Then
                Dim dialog As New ConsultationPrevDetail("Previous Consultation - ", dxError)
                dialog.ShowDialog()
            End If
        End If

    End Sub

    ''' <summary>
    ''' While customization mode is on, the rename menu entry is disabled for items whose caption is
    ''' in the non-renamable list, so those captions can't be changed.
    ''' </summary>
    Private Sub ClientLayout_ShowContextMenu(ByVal sender As Object, ByVal e As PopupMenuShowingEventArgs) Handles ClientLayout.PopupMenuShowing
        If ClientLayoutHelper.NonRenamableControlList().Contains(e.HitInfo.Item.Text) AndAlso CType(ClientLayout, ILayoutControl).EnableCustomizationMode Then
            Dim rename As DXMenuItem = GetItemByStringId(e.Menu, LayoutStringId.MenuItemTextChange)
            If rename IsNot Nothing Then
                rename.Enabled = False
            End If
        End If
    End Sub

    ''' <summary>
    ''' Menu entries are matched by caption against the active localized string for the id. The menu
    ''' must be a DXSubMenuItem for the cast, and Nothing is returned when no caption matches.
    ''' </summary>
    Private Function GetItemByStringId(ByVal menu As DXPopupMenu, ByVal id As LayoutStringId) As DXMenuItem
        For Each item As DXMenuItem In CType(menu, DXSubMenuItem).Items
            If item.Caption = LayoutLocalizer.Active.GetLocalizedString(id) Then
                Return item
            End If
        Next
        Return Nothing
    End Function

#End Region

#Region "Client Document Grid"

    ''' <summary>
    ''' The focused row's stored document location and this client's GUID are passed to the document
    ''' manager to open the file.
    ''' </summary>
    Private Sub btnOpenDoc_ButtonClick(sender As Object, e As ButtonPressedEventArgs) Handles btnOpenDoc.ButtonClick
        DocumentManagement.OpenEditDocument(CStr(gvDocuments.GetFocusedRowCellValue(colDocumentLocation)), ClientGUID)

    End Sub

    ''' <summary>
    ''' Shows file details for the focused document and does nothing when its location is DBNull.
    ''' </summary>
    Private Sub btnFileInfo1_ButtonClick(sender As Object, e As ButtonPressedEventArgs) Handles btnFileInfo1.ButtonClick

        If Not IsDBNull(gvDocuments.GetFocusedRowCellValue(colDocumentLocation)) Then

            Dim fileName As String = ""
            Dim path As String = ""

            fileName = CStr(gvDocuments.GetFocusedRowCellValue(colDocumentLocation))
            ' The local copy is tried first. The stored file name is appended as is, with no
            ' separator added.
            Dim documentPath As String = String.Format("{0}{1}", My.MyApplication.MPS.LocalDocumentFolder, fileName)
            Dim networkPath As String
            ' A remote root that already ends in "documents" (ignoring case) gets the file name
            ' appended directly; otherwise "Documents" is inserted. For example, "C:\Share" with
            ' "\a.pdf" becomes "C:\Share\Documents\a.pdf".
            If My.MyApplication.MPS.RemoteDocumentPath.ToLower.EndsWith("documents") Then
                networkPath = String.Format("{0}{1}", My.MyApplication.MPS.RemoteDocumentPath, fileName)
            Else
                If My.MyApplication.MPS.RemoteDocumentPath.EndsWith("\") Then
                    networkPath = String.Format("{0}Documents{1}", My.MyApplication.MPS.RemoteDocumentPath, fileName)
                Else
                    networkPath = String.Format("{0}\Documents{1}", My.MyApplication.MPS.RemoteDocumentPath, fileName)
                End If
            End If

            If My.Computer.FileSystem.FileExists(documentPath) Then
                path = documentPath
            Else

                ' The network path is checked only when the application reports itself online, and
                ' each failure path shows its own message before exiting.
                If My.MyApplication.Online Then
                    If My.Computer.FileSystem.FileExists(networkPath) Then
                        path = networkPath
                    Else
                        XtraMessageBox.Show("File Not found on your computer or on the Network Document Location", "File not Found", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                        Exit Sub
                    End If
                Else
                    XtraMessageBox.Show("File Not found on your computer and we are currently not connected to your Network File Share", "File not Found", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Exit Sub
                End If
            End If

            Dim file As FileInfo = Nothing

            Try
                file = My.Computer.FileSystem.GetFileInfo(path)
            Catch ex As Exception
                XtraMessageBox.Show("File Not found on your computer", "File not Found", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
                Exit Sub
            End Try

            Dim sb As New StringBuilder
            With sb
                .AppendLine("File Name = " & file.Name)
                .AppendLine("")
                .AppendLine("Directory = " & file.DirectoryName)
                .AppendLine("")
                ' The byte length is divided by 1000, not 1024, so 2500 bytes shows as "Size =
                ' 2.5Kb".
                .AppendLine(String.Format("Size = {0}Kb", file.Length / 1000))
                .AppendLine("")
                .AppendLine("Created: " & file.CreationTime.ToString)
                .AppendLine("")
                .AppendLine("Modified: " & file.LastWriteTime.ToString)
                ' The optional computer-name and added-by lines appear only when the row has those
                ' values.
                If Not IsNothing(gvDocuments.GetFocusedRowCellValue(colCreatedOnComputerName)) Then
                    .AppendLine("")
                    .AppendLine("Computer Name: " & gvDocuments.GetFocusedRowCellValue(colCreatedOnComputerName).ToString)
                End If
                If Not IsNothing(gvDocuments.GetFocusedRowCellValue(colAddedByUserID)) Then
                    .AppendLine("")
                    ' Display text is used so the lookup shows the user's displayed name rather
                    ' than the raw ID.
                    .AppendLine("Added By: " & gvDocuments.GetFocusedRowCellDisplayText(colAddedByUserID).ToString)
                End If
            End With

            XtraMessageBox.Show(sb.ToString, "File Details", MessageBoxButtons.OK, MessageBoxIcon.Information)

        End If

    End Sub

#End Region

#Region "Phone Emails/ Contacts Grid"

    ''' <summary>
    ''' Handles this control's own RefreshAllContacts event, so raising it reloads the contact list.
    ''' </summary>
    Public Sub RefreshContacts() Handles Me.RefreshAllContacts
        LoadContacts()
    End Sub

    Private Sub btnEdit_ButtonClick(sender As Object, e As ButtonPressedEventArgs) Handles btnEdit.ButtonClick
        OpenEditPhoneEmail()
    End Sub

    ''' <summary>
    ''' Opens the focused contact record and exits when no row is focused or when document
    ''' visibility is Restricted or None. The contact type comes from the first ContactTypes entry.
    ''' Types 1 and 3 and type 2 without a document open the call editor, while type 2 with a
    ''' document opens the file. Any other type does nothing.
    ''' </summary>
    Private Sub OpenEditPhoneEmail()

        If gvContacts.GetFocusedRowCellValue(colContactGUID) IsNot Nothing Then
            If presenter.ClientPermissions.Documents = ClientPermissions.ClientDocumentVisibility.Restricted OrElse presenter.ClientPermissions.Documents = ClientPermissions.ClientDocumentVisibility.None Then
                Exit Sub
            End If


            ' The cast assumes the ContactTypes collection has at least one entry.
            Dim type As Integer = CType(CType(gvContacts.GetFocusedRowCellValue("ContactTypes"), XPCollection)(0), ContactTypes).ContactTypeID
            Select Case type
                Case 1

                    ' The editor is built from the focused row, with missing notes becoming an
                    ' empty string. The list reloads only when the dialog returns OK.
                    Dim call1 As New PhoneCall
                    call1.ClientGUID = ClientGUID
                    call1.PhoneCallGUID = CType(gvContacts.GetFocusedRowCellValue(colContactGuidContacts), Guid)
                    call1.ClientName = ClientFullName
                    Dim notes As Object = gvContacts.GetFocusedRowCellValue(colContactNotesContacts)
                    If IsNothing(notes) Then
                        call1.CallNotes = ""
                    Else
                        call1.CallNotes = CStr(notes)
                    End If
                    ' Type 1 passes False as the editor's second argument, while types 2 and 3
                    ' pass True.
                    If New ClientPhoneCallEdit(call1, False).ShowDialog = DialogResult.OK Then LoadContacts()

                Case 2

                    If IsNothing(gvContacts.GetFocusedRowCellValue("DocumentLocation")) Then

                        Dim call1 As New PhoneCall
                        call1.ClientGUID = ClientGUID
                        call1.PhoneCallGUID = CType(gvContacts.GetFocusedRowCellValue(colContactGuidContacts), Guid)
                        call1.ClientName = ClientFullName
                        Dim notes As Object = gvContacts.GetFocusedRowCellValue(colContactNotesContacts)
                        If IsNothing(notes) Then
                            call1.CallNotes = ""
                        Else
                            call1.CallNotes = CStr(notes)
                        End If

                        If New ClientPhoneCallEdit(call1, True).ShowDialog = DialogResult.OK Then LoadContacts()

                    Else
                        Dim location As String = CStr(gvContacts.GetFocusedRowCellValue("DocumentLocation"))

                        ' Files ending in "msg" need Outlook, which is detected by the OUTLOOK.EXE
                        ' App Paths key under LocalMachine. Other files open directly.
                        If location.EndsWith("msg") Then
                            Dim outlook As Boolean = False
                            Try
                                If My.Computer.Registry.LocalMachine.OpenSubKey("Software\Microsoft\Windows\CurrentVersion\App Paths\OUTLOOK.EXE") IsNot Nothing Then outlook = True
                            Finally
                                My.Computer.Registry.CurrentUser.Close()
                            End Try
                            If outlook Then
                                DocumentManagement.OpenEditDocument(location, ClientGUID)
                            Else
                                XtraMessageBox.Show("Outlook not installed on this computer - cannot open email message", "Outlook not installed", MessageBoxButtons.OK, MessageBoxIcon.Information)
                            End If
                        Else
                            DocumentManagement.OpenEditDocument(location, ClientGUID)
                        End If
                    End If

                Case 3

                    Dim call1 As New PhoneCall
                    call1.ClientGUID = ClientGUID
                    call1.PhoneCallGUID = CType(gvContacts.GetFocusedRowCellValue(colContactGuidContacts), Guid)
                    call1.ClientName = ClientFullName
                    Dim notes As Object = gvContacts.GetFocusedRowCellValue(colContactNotesContacts)
                    If IsNothing(notes) Then
                        call1.CallNotes = ""
                    Else
                        call1.CallNotes = CStr(notes)
                    End If
                    If New ClientPhoneCallEdit(call1, True).ShowDialog = DialogResult.OK Then LoadContacts()
            End Select
        End If

    End Sub

    ''' <summary>
    ''' Draws guidance text into the empty-rows area when the contacts grid has no rows.
    ''' </summary>
    Private Sub gvContacts_CustomDrawEmptyForeground(ByVal sender As Object, ByVal e As CustomDrawEventArgs) Handles gvContacts.CustomDrawEmptyForeground
        Dim s As String = "No Phone calls/Emails/SMS messages recorded for the selected Client" & vbCrLf & vbCrLf & String.Format("You can add a new Phone Call record by clicking the button above,{0}or you can drag and drop an email from Outlook, Windows Mail or Outlook Express straight into the list here", vbCrLf)
        Dim vi As GridViewInfo = CType(CType(sender, DevExpress.XtraGrid.Views.Grid.GridView).GetViewInfo, GridViewInfo)
        Dim f As New Font("Tahoma", 8, FontStyle.Regular)
        Dim r As Rectangle = vi.ViewRects.EmptyRows
        e.Graphics.DrawString(s, f, Brushes.Black, r)
    End Sub

    Private Sub gvContacts_DoubleClick(sender As Object, e As EventArgs) Handles gvContacts.DoubleClick
        OpenEditPhoneEmail()
    End Sub

    ''' <summary>
    ''' The Delete key in the contacts grid removes the focused contact through DeleteContact.
    ''' </summary>
    Private Sub gvContacts_KeyDown(sender As Object, e As KeyEventArgs) Handles gvContacts.KeyDown
        If e.KeyCode = Keys.Delete Then

            DeleteContact()

        End If
    End Sub

#End Region


End Class
End Namespace
