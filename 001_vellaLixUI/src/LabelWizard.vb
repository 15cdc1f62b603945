' Runs a label-printing wizard: the user picks whether to label addresses or referrers, checks the
' entries to print, edits a label template, and sets the page layout. On load, the form copies the
' setup values from the assigned LabelSetupForm into the editors, substituting defaults for blank
' or non-positive values. Page-change handling builds the checkable list when leaving the type
' page and blocks leaving the list page with nothing checked. On Finish, the checked entries and
' the editor values are written back for the caller to read.
Imports DevExpress.XtraEditors
Imports DevExpress.Xpo.DB
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports BelteZa
Imports MPData
Imports vellaLix.Data
Namespace vellaLix.UI
Public Class LabelWizard
   Inherits DevExpress.XtraEditors.XtraForm


#Region "Properties"

   ''' <summary>
   ''' Must be assigned before the form loads, because the Load handler reads and writes it without
   ''' a null check.
   ''' </summary>
   Private _labelSetupForm As LabelSetupForm
   Private _SelectedClients As List(Of AddressDetail)

   ''' <summary>
   ''' Filled only when Finish is clicked; it stays Nothing if the wizard is cancelled.
   ''' </summary>
   Public ReadOnly Property SelectedClients() As List(Of AddressDetail)
      Get
         Return _SelectedClients
      End Get
   End Property

   Public Property LabelSetupForm() As LabelSetupForm
      Get
         Return _labelSetupForm
      End Get
      Set(ByVal Value As LabelSetupForm)
         _labelSetupForm = Value
      End Set
   End Property
#End Region

#Region "Members"

   ''' <summary>
   ''' These two fields let the list be rebuilt only when the label type actually changes between
   ''' visits to the list page.
   ''' </summary>
   Dim IsFirstChoose As Boolean = True
   Dim PreviousTypeChoice As Integer
   ''' <summary>
   ''' Created in RefreshList, so the select buttons and the list-page check rely on the type page
   ''' having been left forward at least once.
   ''' </summary>
   Private TempGridCheckMarksSelection As GridCheckMarksSelectionLabel
#End Region

#Region "Code"

   Private Sub btnSelectAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSelectAll.Click
      TempGridCheckMarksSelection.SelectAll()
   End Sub

   Private Sub btnSelectNone_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSelectNone.Click
      TempGridCheckMarksSelection.ClearSelection()
   End Sub

   ''' <summary>
   ''' Refresh the list.
   ''' </summary>
   Private Sub RefreshList(ByVal indexLabelType As Integer)

      Dim types As Object = Nothing

      If indexLabelType = 0 Then

         types = New XPCollection(Of Address)(Nothing, New SortProperty("FirstName", SortingDirection.Ascending),
                                             New SortProperty("LastName", SortingDirection.Ascending))

      ElseIf indexLabelType = 1 Then

         types = New XPCollection(Of Referrers)(Nothing, New SortProperty("ReferrerFirstName", SortingDirection.Ascending),
                                                New SortProperty("ReferrerLastName", SortingDirection.Ascending))

      End If

      ' Replacing the selection object discards any checks made against the previous list.
      TempGridCheckMarksSelection = New GridCheckMarksSelectionLabel(gvSelectionList, types)

   End Sub

   Private Sub lbDataFields_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lbDataFields.DoubleClick
      Dim ac As ListBoxControl = CType(sender, ListBoxControl)
      ' Wraps the chosen field name in braces. For example, picking Suburb inserts "{Suburb}",
      ' which matches the placeholder form of the default template.
      editorLabelText.InsertTextAtCurrentPosition(String.Format("{{{0}}}", ac.Items(ac.SelectedIndex)))
      editorLabelText.TextEditor.Focus()
   End Sub

   Private Sub wizardMain_SelectedPageChanging(ByVal sender As System.Object, ByVal e As DevExpress.XtraWizard.WizardPageChangingEventArgs) Handles wizardMain.SelectedPageChanging

      If e.PrevPage Is wpLabelType AndAlso e.Direction = DevExpress.XtraWizard.Direction.Forward Then

         ' Returning to the type page and moving forward again without changing the choice keeps
         ' the existing checks.
         If IsFirstChoose OrElse (PreviousTypeChoice <> rgpLabelType.SelectedIndex) Then
            RefreshList(rgpLabelType.SelectedIndex)
         End If
         PreviousTypeChoice = rgpLabelType.SelectedIndex
         IsFirstChoose = False

      End If

      If e.PrevPage Is wpListSelection AndAlso e.Direction = DevExpress.XtraWizard.Direction.Forward Then
         If TempGridCheckMarksSelection.GetSelectedItems().Count <= 0 Then
            XtraMessageBox.Show("Please select at least one (1) item before you proceed.", "No item Selected", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
            ' Redirecting the target page back to the list keeps the wizard where it is.
            e.Page = wpListSelection
         End If
      End If

   End Sub

   Private Sub wizardMain_SelectedPageChanged(ByVal sender As System.Object, ByVal e As DevExpress.XtraWizard.WizardPageChangedEventArgs) Handles wizardMain.SelectedPageChanged

   End Sub

   Private Function CheckValues() As Boolean
      Return True
   End Function

   Private Sub seNumberOfRows_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles seNumberOfRows.ValueChanged, seNumberOfColumns.ValueChanged
      wpLabelSetup.AllowNext = CheckValues()
   End Sub

   Private Sub seWidth_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles seWidth.TextChanged, seHeight.TextChanged, seTop.TextChanged, seLeft.TextChanged, seHorizontal.TextChanged, seVertical.TextChanged
      wpLabelSetup.AllowNext = CheckValues()
   End Sub


   Private Sub wizardMain_FinishClick(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles wizardMain.FinishClick
      ' The list of checked items becomes the public SelectedClients result.
      _SelectedClients = TempGridCheckMarksSelection.GetSelectedItems()

      _labelSetupForm.LabelText = editorLabelText.FormattedText
      _labelSetupForm.LabelPlainText = editorLabelText.PlainText
      ' If a value is fractional, Convert.ToInt32 rounds ties to even, so 2.5 becomes 2.
      _labelSetupForm.NoOfColumns = Convert.ToInt32(seNumberOfColumns.EditValue)
      _labelSetupForm.NoOfRows = Convert.ToInt32(seNumberOfRows.EditValue)
      _labelSetupForm.LabelHeight = Convert.ToInt32(seHeight.EditValue)
      _labelSetupForm.LabelWidth = Convert.ToInt32(seWidth.EditValue)
      _labelSetupForm.PageMarginLeft = Convert.ToInt32(seLeft.EditValue)
      _labelSetupForm.PageMarginTop = Convert.ToInt32(seTop.EditValue)
      _labelSetupForm.SpaceHorizontal = Convert.ToInt32(seHorizontal.EditValue)
      _labelSetupForm.SpaceVertical = Convert.ToInt32(seVertical.EditValue)

      ' The form is hidden instead of closed, so the caller can still read SelectedClients and the
      ' updated setup after the dialog returns OK.
      DialogResult = Windows.Forms.DialogResult.OK
      Hide()

   End Sub

   Private Sub LabelWizard_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

      ' An empty template gets a four-line default. The plain-text copy is set to the same string,
      ' braces included.
      If _labelSetupForm.LabelText = "" Then
         _labelSetupForm.LabelText = "{Title} {First Name} {Last Name}" & vbNewLine & _
                                     "{Address Line 1}" & vbNewLine & _
                                     "{Address Line 2}" & vbNewLine & _
                                     "{Suburb} {State/Region} {Postal Code}"
         _labelSetupForm.LabelPlainText = _labelSetupForm.LabelText

      End If
      editorLabelText.FormattedText = _labelSetupForm.LabelText

      ' Each layout value that is zero or negative is replaced by a default, both in the setup
      ' object and in its editor. For example, a stored width of 0 becomes 50, which the Finish
      ' handler then writes back.
      If _labelSetupForm.NoOfColumns <= 0 Then
         _labelSetupForm.NoOfColumns = 3
      End If
      seNumberOfColumns.EditValue = _labelSetupForm.NoOfColumns

      If _labelSetupForm.NoOfRows <= 0 Then
         _labelSetupForm.NoOfRows = 5
      End If
      seNumberOfRows.EditValue = _labelSetupForm.NoOfRows

      If _labelSetupForm.LabelHeight <= 0 Then
         _labelSetupForm.LabelHeight = 30
      End If
      seHeight.EditValue = _labelSetupForm.LabelHeight

      If _labelSetupForm.LabelWidth <= 0 Then
         _labelSetupForm.LabelWidth = 50
      End If
      seWidth.EditValue = _labelSetupForm.LabelWidth

      If _labelSetupForm.PageMarginLeft <= 0 Then
         _labelSetupForm.PageMarginLeft = 20
      End If
      seLeft.EditValue = _labelSetupForm.PageMarginLeft

      If _labelSetupForm.PageMarginTop <= 0 Then
         _labelSetupForm.PageMarginTop = 20
      End If
      seTop.EditValue = _labelSetupForm.PageMarginTop

      If _labelSetupForm.SpaceHorizontal <= 0 Then
         _labelSetupForm.SpaceHorizontal = 5
      End If
      seHorizontal.EditValue = _labelSetupForm.SpaceHorizontal

      If _labelSetupForm.SpaceVertical <= 0 Then
         _labelSetupForm.SpaceVertical = 5
      End If
      seVertical.EditValue = _labelSetupForm.SpaceVertical

   End Sub
#End Region

End Class
End Namespace
