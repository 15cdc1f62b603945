#Region " SelectRecipient form "
' **********************************************************************
' Class:   SelectRecipient 
' Created:	June 28, 2011
' Purpose: gets a Secondary provider for a Client
'   
'--------------------------------------------------------------------------
' Revision History (Date, Name, Reason)
'
'
' **********************************************************************
#End Region

#Region "Imports statements"

Option Strict On
Option Explicit On
Imports DevExpress.Xpo
Imports DevExpress.XtraEditors
Imports vellaLix.MPPresenter
Imports vellaLix.MPPresenter.ApplicationEnums
Imports vellaLix.Data

#End Region

Namespace vellaLix.UI
Partial Public Class SelectRecipient
    Inherits DevExpress.XtraEditors.XtraForm
    Implements ISelectRecipient

#Region "Member Variables"

#End Region

#Region "ISelectRecipient Implementation"

    '  All classes that implement ISelectRecipient will need to have these properties:

    Public Property ReferrerList() As XPCollection(Of Referrers) Implements ISelectRecipient.ReferrerList
        Get
            ' Returns the collection last assigned through the setter, which is the same list the
            ' grid is bound to.
            Return _referrerList
        End Get
        Set(value As XPCollection(Of Referrers))
            ' Assigning the list also rebinds the grid's binding source and refreshes cm. Save,
            ' Cancel and the unsaved-changes check all use cm to commit or discard edits, so set
            ' this property before any of them can run.
            _referrerList = value
            ReferrersBindingSource.DataSource = _referrerList
            ReferrersBindingSource.DataMember = ""
            cm = CType(ReferrersBindingSource.CurrencyManager, System.Windows.Forms.CurrencyManager)
            ' The focus moves to the first row only when the list has items. On an empty list, the
            ' position is left as the currency manager sets it.
            If _referrerList.Count > 0 Then
                cm.Position = 0
            End If
        End Set
    End Property

    Public ReadOnly Property RecipientGUID() As Guid Implements ISelectRecipient.RecipientGUID
        Get
            ' Reads ReferrerGUID from the grid's focused row. When that yields Nothing, the
            ' property returns Nothing, which for a Guid return type means Guid.Empty.
            Dim recipientGuidObj As Object = gvAddress.GetFocusedRowCellValue("ReferrerGUID")
            If recipientGuidObj Is Nothing Then
                Return Nothing
            Else
                Return CType(recipientGuidObj, Guid)
            End If
        End Get
    End Property

#End Region

#Region "Actions"

    Private Sub ReferrerSecureMessagingProviderLookupEdit_EditValueChanged(sender As Object, e As EventArgs) Handles ReferrerSecureMessagingProviderLookupEdit.EditValueChanged
        ' A cleared lookup gives DBNull, so the cast is skipped. The provider and the enabled
        ' state of the fields then stay as they were.
        If IsDBNull(ReferrerSecureMessagingProviderLookupEdit.EditValue) = False Then
            SecureMessagingProvider = CType(ReferrerSecureMessagingProviderLookupEdit.EditValue, SecureMessagingProvider)
            ' Only the editor that matches the chosen provider is enabled. A provider other than
            ' these three disables all of them.
            ItemForArgusEmailAddress.Control.Enabled = (SecureMessagingProvider = SecureMessagingProvider.Argus)
            ItemForReferralNetUserID.Control.Enabled = (SecureMessagingProvider = SecureMessagingProvider.ReferralNet)
            ItemForVelviTiaUserID.Control.Enabled = (SecureMessagingProvider = SecureMessagingProvider.VelviTia)
        End If
    End Sub


    ''' <summary>
    ''' This subroutine validates the Client form, and if valid, passes control to the presenter to save the record
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub barbtnitmSave_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles barbtnitmSave.ItemClick

        'save GP details
        cm.EndCurrentEdit()
        ' The EndCurrentEdit call just above pushes the grid's pending cell value into the bound
        ' object so the presenter saves it. Save is then disabled until the ListChanged handler
        ' enables it again.
        _presenter.Save()
        barbtnitmSave.Enabled = False

    End Sub

    Private Sub barbtnitmCancel_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles barbtnitmCancel.ItemClick
        ' Discards the uncommitted row edit. Close still raises FormClosing, so if the list had
        ' already changed, the unsaved-changes prompt still appears.
        cm.CancelCurrentEdit()
        Close()
    End Sub


    ''' <summary>
    ''' When the form is advised that it is being closed, it checks for unsaved changes and prompts the user to save before exit
    ''' </summary>
    ''' <remarks>
    ''' </remarks>
    Private Sub CheckForUnsavedChanges()

        ' Commits any pending cell edit first, so it counts as a change. The Save button being
        ' enabled acts as the dirty flag: Yes saves, No clears the flag, and both then set
        ' OKToClose to True.
        cm.EndCurrentEdit()
        OKToClose = False
        If barbtnitmSave.Enabled Then
            Select Case DevExpress.XtraEditors.XtraMessageBox.Show("There are changes that have not been saved" & ControlChars.CrLf &
                                                                  "Save now?", "Un-saved changes detected",
                                                                  MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question)
                Case Windows.Forms.DialogResult.Yes
                    _presenter.Save()
                Case Windows.Forms.DialogResult.No
                    barbtnitmSave.Enabled = False
                Case Else
                    ' On Cancel, OKToClose stays False, so FormClosing cancels the close.
                    OKToClose = False
                    Exit Sub
            End Select

        End If
        OKToClose = True
    End Sub
    Private Sub SelectRecipient_FormClosing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' When CheckedForUnsaved is already True, as set by SelectRecipientAndSend or by an empty
        ' referrer GUID, the prompt is skipped. A False OKToClose then keeps the form open.
        If Not CheckedForUnsaved Then
            CheckForUnsavedChanges()
        End If
        If Not OKToClose Then
            e.Cancel = True
        End If

    End Sub

    Private Sub barbtnitmNew_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles barbtnitmNew.ItemClick

        ReferrersBindingSource.AddNew()

    End Sub

    Private Sub barbtnitmDelete_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles barbtnitmDelete.ItemClick
        ' The presenter decides whether the current referrer may be removed. When it returns
        ' False, the user is told why and nothing is deleted.
        If (_presenter.CheckReferentialIntegrity = False) Then
            DevExpress.XtraEditors.XtraMessageBox.Show("Cannot delete a Referrer that is attached to a Client", "Bp Allied", Windows.Forms.MessageBoxButtons.OK, Windows.Forms.MessageBoxIcon.Information)
            Exit Sub
        End If

        ReferrersBindingSource.RemoveCurrent()

    End Sub

    '**********************************************************************
    Private Sub barbtnitmSend_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) _
    Handles barbtnitmSend.ItemClick
        SelectRecipientAndSend()
    End Sub

    ''' <summary>
    ''' Any change to the bound list marks the form dirty by enabling Save. CheckForUnsavedChanges
    ''' reads that state.
    ''' </summary>
    Private Sub _referrerListTable_ColumnChanged(ByVal sender As Object, ByVal e As System.ComponentModel.ListChangedEventArgs) Handles _referrerList.ListChanged
        barbtnitmSave.Enabled = True
    End Sub

    Private Sub gvAddress_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles gvAddress.DoubleClick
        ' Double-clicking a row does the same as the Send button.
        SelectRecipientAndSend()
    End Sub

    Private Sub SelectRecipientAndSend()

        ' With a single row, that row is focused so the user does not have to click it first.
        If (gvAddress.RowCount = 1) Then
            gvAddress.TopRowIndex = 0
            gvAddress.FocusedRowHandle = 0
        End If

        If IsNothing(Recipient) Then
            DevExpress.XtraEditors.XtraMessageBox.Show("Please select a Recipient before proceeding", "Select a Recipient...", Windows.Forms.MessageBoxButtons.YesNo, Windows.Forms.MessageBoxIcon.Question)
            Exit Sub

        End If

        Dim referrerText = Recipient.ReferrerFullNameAndTitle
        Dim referralPrintMode As String
        ' Unsaved changes are settled before sending. CheckedForUnsaved is then set so the Close
        ' at the end does not prompt a second time.
        CheckForUnsavedChanges()
        CheckedForUnsaved = True

        ' Maps the provider to the label shown in the confirmation. For example, Argus gives "Send
        ' to <referrer name>" followed by "Via Argus?" on the next line. Any other value gives an
        ' empty label and stops the send.
        Select Case SecureMessagingProvider
            Case ApplicationEnums.SecureMessagingProvider.Argus
                referralPrintMode = "Argus"
            Case ApplicationEnums.SecureMessagingProvider.VelviTia
                referralPrintMode = "VelviTia"
            Case ApplicationEnums.SecureMessagingProvider.ReferralNet
                referralPrintMode = "ReferralNet"
            Case Else
                referralPrintMode = ""
        End Select

        If String.IsNullOrEmpty(referralPrintMode) Then
            DevExpress.XtraEditors.XtraMessageBox.Show("No Secure Messaging Provider selected" & ControlChars.CrLf &
                                                       "Cannot send message", "No Secure Messaging Provider", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            ' Resets the flag so a later close checks for unsaved changes again.
            CheckedForUnsaved = False
            Exit Sub
        End If

        If DevExpress.XtraEditors.XtraMessageBox.Show(String.Format("Send to {0}{1}Via {2}?", referrerText, ControlChars.CrLf, referralPrintMode), "Confirm details...", MessageBoxButtons.YesNo, MessageBoxIcon.Question) <> Windows.Forms.DialogResult.Yes Then
            ' Declining the confirmation also resets the flag and leaves the form open.
            CheckedForUnsaved = False
            Exit Sub
        End If

        ' The OK result tells the caller that a recipient was confirmed. RecipientGUID then
        ' returns the focused row's key.
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub grdAddress_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles grdAddress.Load
        ' An empty _referrerGUID means there is no current referrer. No row is focused, and the
        ' close-time unsaved-changes check is turned off.
        Dim nullGuid = Guid.Empty
        If nullGuid.Equals(_referrerGUID) Then
            CheckedForUnsaved = True
            baritmReferrerInfo.Caption = "No referrer found."
        Else
            'get referrer
            Dim referrer = ReferrerList.Lookup(_referrerGUID)
            ' The referrer is found by key, then IndexOf gives its list position, and GetRowHandle
            ' turns that position into the grid handle to focus. For example, list position 2 maps
            ' to the handle of the third item.
            Dim intIndexofSender As Integer = CInt(ReferrerList.IndexOf(referrer))
            gvAddress.FocusedRowHandle = gvAddress.GetRowHandle(intIndexofSender)
            baritmReferrerInfo.Caption = String.Format("Current referrer - {0}", referrer.ReferrerFullNameAndTitle)
        End If
    End Sub

#End Region

End Class
End Namespace
