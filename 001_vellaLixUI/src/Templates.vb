' Edits the message templates for one reminder type, showing one template record at a time through
' TemplatesBindingSource and a DataNavigator. TemplatePresenter supplies the collection and does
' the saving. Navigator buttons and the OK, Apply and Cancel buttons map onto binding-source
' calls. Every save path ends the pending edit before handing off to the presenter. Merge fields
' are dragged from lstMergeFields and inserted into the template text at the drop point. SMS-only
' labels show a running character count.
Imports System.Runtime.InteropServices
Imports DevExpress.XtraEditors
Imports vellaLix.MPPresenter
Imports DevExpress.Xpo
Imports vellaLix.Data

Namespace vellaLix.UI

Public Class Templates
	Implements ITemplates
	''' <summary>
	''' Drag payload built in lstMergeFields_MouseDown, holding the list item's text as a string.
	''' </summary>
	Private _dataObj As DataObject

	Sub New(MessageType As ApplicationEnums.ReminderType)
		' This call is required by the Windows Form Designer.
		InitializeComponent()

		' Add any initialization after the InitializeComponent() call.
		Me.Icon = My.Resources.bpa
		Me.MessageType = MessageType
		' SMS reminders carry no subject line, so the subject editor is switched off for both SMS
		' types.
		If MessageType = ApplicationEnums.ReminderType.ReceiptSMS Or
		 MessageType = ApplicationEnums.ReminderType.RecallSMS Then
			Me.MessageSubjectLineTextEdit.Enabled = False
		End If
		' The enum name is used as is, so RecallSMS gives "Default RecallSMS Template".
		Me.DefaultTemplateLabel.Text = String.Format("Default {0} Template", MessageType)


		' The presenter is created last. Until it exists, TemplateList returns Nothing and any
		' handler reading it must allow for that.
		presenter = New MPPresenter.TemplatePresenter(Me)

	End Sub
	Property MessageType() As ApplicationEnums.ReminderType

	''' <summary>
	''' The getter reads from the presenter. The setter binds whatever collection is assigned to
	''' both the binding source and the navigator, so they move together.
	''' </summary>
	Public Property TemplateList As DevExpress.Xpo.XPCollection(Of vellaLix.Data.Templates) Implements ITemplates.TemplateList
		Get
			If IsNothing(presenter) Then
				Return Nothing
			Else
				Return presenter.TemplateList
			End If
		End Get
		Set(value As DevExpress.Xpo.XPCollection(Of vellaLix.Data.Templates))
			Me.TemplatesBindingSource.DataSource = value
			DataNavigator1.DataSource = value
		End Set
	End Property
	Public WriteOnly Property ContactTypeList As DevExpress.Xpo.XPCollection(Of vellaLix.Data.ContactTypes) Implements ITemplates.ContactTypeList
		Set(value As DevExpress.Xpo.XPCollection(Of vellaLix.Data.ContactTypes))
			Me.ContactTypesBindingSource.DataSource = value
			Me.ContactTypesBindingSource.DataMember = ""

		End Set
	End Property

	Private presenter As TemplatePresenter

	''' <summary>
	''' EndEdit pushes values still held in the bound editors into the current record. Without it,
	''' the presenter would save without the field being edited.
	''' </summary>
	Private Sub SaveTemplates()
		Me.TemplatesBindingSource.EndEdit()
		presenter.SaveTemplates()
	End Sub

	Private Sub DataNavigator1_ButtonClick(sender As Object, e As DevExpress.XtraEditors.NavigatorButtonClickEventArgs) Handles DataNavigator1.ButtonClick
		Select Case e.Button.ButtonType
			Case DevExpress.XtraEditors.NavigatorButtonType.Append
				Me.TemplatesBindingSource.AddNew()
				' A new record gets the reminder type name as its contact type text, and the
				' lookup popup is closed so no list stays open.
				Me.ContactTypeIDLookUpEdit.Text = Me.MessageType.ToString
				Me.ContactTypeIDLookUpEdit.ClosePopup()
			Case DevExpress.XtraEditors.NavigatorButtonType.First
				Me.TemplatesBindingSource.MoveFirst()
            Case DevExpress.XtraEditors.NavigatorButtonType.Last
				Me.TemplatesBindingSource.MoveLast()
            Case DevExpress.XtraEditors.NavigatorButtonType.EndEdit
				Me.SaveTemplates()
            Case DevExpress.XtraEditors.NavigatorButtonType.Remove
				Me.TemplatesBindingSource.RemoveCurrent()
            Case DevExpress.XtraEditors.NavigatorButtonType.Prev
				Me.TemplatesBindingSource.MovePrevious()
            Case DevExpress.XtraEditors.NavigatorButtonType.Next
				Me.TemplatesBindingSource.MoveNext()
			Case Else
		End Select

	End Sub


	Private Sub btnOK_Click(sender As Object, e As EventArgs) Handles btnOK.Click
		Me.SaveTemplates()
		Me.Close()
	End Sub

	Private Sub btnApply_Click(sender As Object, e As EventArgs) Handles btnApply.Click
		Me.SaveTemplates()
	End Sub

	Private Sub btnCancel_Click(sender As Object, e As EventArgs) Handles btnCancel.Click
		' CancelEdit undoes only the uncommitted edit of the current record. Records already
		' committed by navigation are not saved by this path.
		Me.TemplatesBindingSource.CancelEdit()
		Me.Close()
	End Sub
	Private Sub TemplateTextMemoEdit_DragDrop(sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles TemplateTextMemoEdit.DragDrop
		If e.Data.GetDataPresent(GetType(System.String)) Then
			e.Effect = System.Windows.Forms.DragDropEffects.Copy
			Dim textbox As DevExpress.XtraEditors.MemoEdit = sender
			Dim TBox As DevExpress.XtraEditors.TextBoxMaskBox = CType(sender, DevExpress.XtraEditors.TextEdit).MaskBox
			Dim StrToCopyIn As String = e.Data.GetData(GetType(System.String))
			' The drop point arrives in screen coordinates. It is converted to client coordinates,
			' then to a character index, and the selection length is set to zero. As a result,
			' Paste inserts at the drop point rather than replacing selected text.
			TBox.SelectionStart = TBox.GetCharIndexFromPosition(TBox.PointToClient(New Point(e.X, e.Y)))
			TBox.SelectionLength = 0


			TBox.Paste(StrToCopyIn)
		End If
	End Sub
	Private Sub TemplateTextMemoEdit_DragOver(sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles TemplateTextMemoEdit.DragOver
		If e.Data.GetDataPresent(GetType(System.String)) Then
			e.Effect = System.Windows.Forms.DragDropEffects.Copy
		Else
			e.Effect = System.Windows.Forms.DragDropEffects.None
		End If
	End Sub
	<DllImport("user32", EntryPoint:="SendMessageA", CharSet:=CharSet.Ansi,
	 SetLastError:=True, ExactSpelling:=True)>
	Private Shared Function _
	 SendMessageLong(ByVal hWnd As IntPtr,
	 ByVal wMsg As Integer,
	 ByVal wParam As Integer,
	 ByVal lParam As Integer _
 ) As Long
	End Function

	Const EM_CHARFROMPOS As Integer = &HD7

	''' <summary>
	''' Packs the point into lParam with X in the low word and Y in the high word, so (10, 3) gives
	''' 10 + 3*65536 = 196618. Only the low 16 bits of the reply are kept as the character index.
	''' </summary>
	Function _
	 TextBoxCursorPos(ByVal txt As MemoEdit,
	  ByVal X As Int32,
	  ByVal Y As Int32) As Long

		Dim pt As Point = TemplateTextMemoEdit.PointToClient((New Point(X, Y)))
		Return SendMessageLong(
		  txt.Handle,
		  EM_CHARFROMPOS,
		  0,
		  pt.X + pt.Y * 65536
		 ) And 65535&

	End Function
	Private Sub TemplateTextMemoEdit_TextChanged(sender As Object, e As EventArgs) Handles TemplateTextMemoEdit.TextChanged
		' The count is refreshed only while the contact type reads "SMS". In other cases the label
		' keeps its last value.
		If Me.ContactTypeIDLookUpEdit.Text = "SMS" Then
			Me.lblChrCount.Text = Len(Me.TemplateTextMemoEdit.Text).ToString

		End If
	End Sub
	Private Sub ContactTypeIDLookUpEdit_EditValueChanged(sender As Object, e As EventArgs) Handles ContactTypeIDLookUpEdit.EditValueChanged
		If Me.ContactTypeIDLookUpEdit.Text = "SMS" Then
			Me.lblChr.Visible = True
			Me.lblChrCount.Visible = True
			Me.lblSMSWarning.Visible = True
		Else
			Me.lblChr.Visible = False
			Me.lblChrCount.Visible = False
			Me.lblSMSWarning.Visible = False
		End If

	End Sub

	''' <summary>
	''' The getter commits pending edits, then looks the record up by the ID shown in
	''' TemplateIDTextBox. CInt throws if that text is empty or not numeric. The setter ignores
	''' value and only suspends and resumes binding, which refreshes the bound controls.
	''' </summary>
	Public Property Template() As Data.Templates Implements ITemplates.Template
		Get
			If Me.TemplatesBindingSource.Current Is Nothing Then
				Return Nothing
			Else
				Me.TemplatesBindingSource.EndEdit()
				Return Me.TemplateList.Lookup(CInt(TemplateIDTextBox.Text))
			End If
		End Get
		Set(ByVal value As Data.Templates)
			TemplatesBindingSource.SuspendBinding()
			TemplatesBindingSource.ResumeBinding()
		End Set
	End Property


	Private Sub DefaultTemplateCheckBox_Click(sender As Object, e As EventArgs) Handles DefaultTemplateCheckBox.Click
		presenter.CheckDefaults()
	End Sub
	Private Sub Templates_Load(sender As Object, e As EventArgs) Handles MyBase.Load
		' Compares the enum's integer value with ContactTypeID, while l counts records visited. If
		' the first match is the third record, the position becomes 2. This relies on the binding
		' source listing records in the same order as TemplateList.
		Dim k As Integer = MessageType
		Dim l As Integer = 0
		For Each TemplateRecord As Data.Templates In Me.TemplateList
			If TemplateRecord.ContactTypeID = k Then
				Me.Template = Me.TemplateList.Lookup(TemplateRecord.TemplateID)

				Me.TemplatesBindingSource.CurrencyManager.Position = l
				Exit For
			End If
			l += 1
		Next
	End Sub
	Private p As Point = Point.Empty

	Private Sub lstMergeFields_MouseDown(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles lstMergeFields.MouseDown

		Dim control As ListBoxControl = CType(sender, ListBoxControl)
		Me.TemplateTextMemoEdit.AllowDrop = True
		' p keeps the press point. The index -1 case clears p and starts no drag, because the
		' press landed outside any item.
		p = New System.Drawing.Point(e.X, e.Y)
		Dim index As Int32 = control.IndexFromPoint(p)
		If index = -1 Then
			p = System.Drawing.Point.Empty
			Return
		End If
		_dataObj = New DataObject
		_dataObj.SetData(DataFormats.StringFormat, False, control.GetItem(index))
		' DoDragDrop does not return until the drop or cancel, so the memo's DragOver and DragDrop
		' handlers run during this call.
		Me.lstMergeFields.DoDragDrop(_dataObj, DragDropEffects.Copy)

	End Sub

	Private Sub TemplatesBindingSource_AddingNew(sender As Object, e As System.ComponentModel.AddingNewEventArgs) Handles TemplatesBindingSource.AddingNew
		Me.DefaultTemplateCheckBox.Enabled = True
	End Sub

	Private Sub TemplatesBindingSource_PositionChanged(sender As Object, e As EventArgs) Handles TemplatesBindingSource.PositionChanged
        ' A lone template is forced to be the default and locked. With more templates the box is
        ' unlocked, and an empty list leaves it unchanged.
        If IsNothing(Me.TemplateList) = False Then
            If Me.TemplateList.Count = 1 Then
                Me.DefaultTemplateCheckBox.Checked = True
                Me.DefaultTemplateCheckBox.Enabled = False
            ElseIf Me.TemplateList.Count > 1 Then
                Me.DefaultTemplateCheckBox.Enabled = True
            End If
        End If


    End Sub

End Class
End Namespace
