' Adds five editors to a host DevExpress layout and binds them to fields of a client history row.
' There are three checkbox-with-date editors and two yes/no radio groups, and each goes into the
' layout's hidden items. LoadControl must run first, because it stores the host layout and creates
' the controls. LoadClient then binds each control's EditValue to the given row, removing any
' bindings left from an earlier call. LoadControl also takes eight existing layout items out of
' the customization form; their names match the row fields these editors bind to. The
' consultation-load, save and two-argument client-load members do nothing.
Imports DevExpress.XtraLayout
Imports vellaLix.Data

Public Class CosmeticBase
    Implements IPracticeControl
    ''' <summary>
    ''' These five controls are created only in LoadControl. LoadClient uses them directly, so
    ''' calling it first would hit Nothing.
    ''' </summary>
    Private _chkdateHospitalFormsFaxed As chkDateEdit
    Private _chkdatePaperworkSent As chkDateEdit
    Private _chkdateQuotes As chkDateEdit
    Private _rbPayAnaesthetic As rbYesNo
    Private _rbPayHospital As rbYesNo

    ''' <summary>
    ''' Follows the same steps for each editor: create the control, set its name and caption, then
    ''' wrap it in a layout item with hidden text. The uOW argument is not used here.
    ''' </summary>
    Public Sub LoadControl(ClientLayoutControl As DevExpress.XtraLayout.LayoutControl, ByRef uOW As UOWBPA) Implements IPracticeControl.LoadControl

        Me.hostLayout = ClientLayoutControl

        ' chkDateQuotes
        '
        Me._chkdateQuotes = New chkDateEdit()
        ' The checkbox caption is the only visible label, because the layout item's own text is
        ' switched off below.
        Me._chkdateQuotes.CheckEdit1.Text = "Quotes sent"
        Me._chkdateQuotes.Name = "chkdateQuotes"
        Dim Me_chkDateQuotesLayoutItem As LayoutControlItem = New LayoutControlItem()
        Me_chkDateQuotesLayoutItem.Name = "chkDateQuotesLayoutItem"
        Me_chkDateQuotesLayoutItem.Text = "chkDateQuotesLayoutItem"
        Me_chkDateQuotesLayoutItem.TextVisible = False
        Me_chkDateQuotesLayoutItem.ControlName = "chkDateQuotes"
        Me_chkDateQuotesLayoutItem.CustomizationFormText = "chkDateQuotesLayoutItem"
        ' Hidden items are listed in the customization form but not placed on the form. A user or
        ' a restored layout decides where the editor appears.
        Me.hostLayout.HiddenItems.AddRange(New LayoutControlItem() {Me_chkDateQuotesLayoutItem})
        Me_chkDateQuotesLayoutItem.Control = Me._chkdateQuotes
        '
        ' chkDateHospitalFormsFaxed
        '
        Me._chkdateHospitalFormsFaxed = New chkDateEdit()
        Me._chkdateHospitalFormsFaxed.CheckEdit1.Text = "Hospital forms faxed"
        Me._chkdateHospitalFormsFaxed.Name = "chkdateHospitalFormsFaxed"
        Dim Me_chkDateHospitalFormsFaxedLayoutItem As LayoutControlItem = New LayoutControlItem()
        Me_chkDateHospitalFormsFaxedLayoutItem.Name = "chkdateHospitalFormsFaxedLayoutItem"
        Me_chkDateHospitalFormsFaxedLayoutItem.Text = "chkdateHospitalFormsFaxedLayoutItem"
        Me_chkDateHospitalFormsFaxedLayoutItem.TextVisible = False
        Me_chkDateHospitalFormsFaxedLayoutItem.ControlName = "chkdateHospitalFormsFaxed"
        Me_chkDateHospitalFormsFaxedLayoutItem.CustomizationFormText = "chkdateHospitalFormsFaxedLayoutItem"
        Me.hostLayout.HiddenItems.AddRange(New LayoutControlItem() {Me_chkDateHospitalFormsFaxedLayoutItem})
        Me_chkDateHospitalFormsFaxedLayoutItem.Control = Me._chkdateHospitalFormsFaxed
        '
        ' chkDatePaperworkSent
        '
        Me._chkdatePaperworkSent = New chkDateEdit()
        Me._chkdatePaperworkSent.CheckEdit1.Text = "Paperwork sent"
        Me._chkdatePaperworkSent.Name = "chkdatePaperworkSent"
        Dim Me_chkDatePaperworkSentLayoutItem As LayoutControlItem = New LayoutControlItem()
        Me_chkDatePaperworkSentLayoutItem.Name = "chkdatePaperworkSentLayoutItem"
        Me_chkDatePaperworkSentLayoutItem.Text = "chkdatePaperworkSentLayoutItem"
        Me_chkDatePaperworkSentLayoutItem.TextVisible = False
        Me_chkDatePaperworkSentLayoutItem.ControlName = "chkdatePaperworkSent"
        Me_chkDatePaperworkSentLayoutItem.CustomizationFormText = "chkdatePaperworkSentLayoutItem"
        Me.hostLayout.HiddenItems.AddRange(New LayoutControlItem() {Me_chkDatePaperworkSentLayoutItem})
        Me_chkDatePaperworkSentLayoutItem.Control = Me._chkdatePaperworkSent
        '
        ' rbPayHospital
        '
        Me._rbPayHospital = New rbYesNo()
        Me._rbPayHospital.Name = "rbPayHospital"
        Dim Me_rbPayHospitalLayoutItem As LayoutControlItem = New LayoutControlItem()
        Me_rbPayHospitalLayoutItem.Name = "rbPayHospitalLayoutItem"
        Me_rbPayHospitalLayoutItem.Text = "rbPayHospitalLayoutItem"
        Me_rbPayHospitalLayoutItem.TextVisible = False
        Me_rbPayHospitalLayoutItem.ControlName = "rbPayHospital"
        Me_rbPayHospitalLayoutItem.CustomizationFormText = "rbPayHospitalLayoutItem"
        Me.hostLayout.HiddenItems.AddRange(New LayoutControlItem() {Me_rbPayHospitalLayoutItem})
        Me_rbPayHospitalLayoutItem.Control = Me._rbPayHospital
        '
        ' rbPayAnaesthetic
        '
        Me._rbPayAnaesthetic = New rbYesNo()
        Me._rbPayAnaesthetic.Name = "rbPayAnaesthetic"
        Dim Me_rbPayAnaestheticLayoutItem As LayoutControlItem = New LayoutControlItem()
        Me_rbPayAnaestheticLayoutItem.Name = "rbPayAnaestheticLayoutItem"
        Me_rbPayAnaestheticLayoutItem.Text = "rbPayAnaestheticLayoutItem"
        Me_rbPayAnaestheticLayoutItem.TextVisible = False
        Me_rbPayAnaestheticLayoutItem.ControlName = "rbPayAnaesthetic"
        Me_rbPayAnaestheticLayoutItem.CustomizationFormText = "rbPayAnaestheticLayoutItem"
        Me.hostLayout.HiddenItems.AddRange(New LayoutControlItem() {Me_rbPayAnaestheticLayoutItem})
        Me_rbPayAnaestheticLayoutItem.Control = Me._rbPayAnaesthetic
        ' These lookups assume the host layout already has items with these eight names. Each name
        ' is also a field bound in LoadClient, so hiding them keeps the same field from being
        ' offered twice in the customization form.
        hostLayout.Items.FindByName("HBool13").ShowInCustomizationForm = False
        hostLayout.Items.FindByName("HBool23").ShowInCustomizationForm = False
        hostLayout.Items.FindByName("HBool10").ShowInCustomizationForm = False
        hostLayout.Items.FindByName("HBool2").ShowInCustomizationForm = False
        hostLayout.Items.FindByName("HBool12").ShowInCustomizationForm = False
        hostLayout.Items.FindByName("HDate1").ShowInCustomizationForm = False
        hostLayout.Items.FindByName("HDate2").ShowInCustomizationForm = False
        hostLayout.Items.FindByName("HDate3").ShowInCustomizationForm = False

    End Sub

    ''' <summary>
    ''' Repoints all eight bindings at the given row. Only this method adds or removes bindings, and
    ''' it handles all eight together, so one count check stands for every control.
    ''' </summary>
    Public Sub LoadClient(ByRef ClientHistoryRow As vellaLix.Data.ClientHistory) Implements IPracticeControl.LoadClient
        ' The Integer count converts to True when nonzero. For example, after one earlier call
        ' each collection holds one binding, and RemoveAt(0) empties it before the new Add. On the
        ' first call the count is 0 and nothing is removed.
        If Me._chkdateQuotes.CheckEdit1.DataBindings.Count Then
            Me._chkdateQuotes.CheckEdit1.DataBindings.RemoveAt(0)
            Me._chkdateQuotes.DateEdit1.DataBindings.RemoveAt(0)

            Me._chkdatePaperworkSent.CheckEdit1.DataBindings.RemoveAt(0)
            Me._chkdatePaperworkSent.DateEdit1.DataBindings.RemoveAt(0)

            Me._chkdateHospitalFormsFaxed.CheckEdit1.DataBindings.RemoveAt(0)
            Me._chkdateHospitalFormsFaxed.DateEdit1.DataBindings.RemoveAt(0)

            Me._rbPayHospital.rgrpYesNo.DataBindings.RemoveAt(0)
            Me._rbPayAnaesthetic.rgrpYesNo.DataBindings.RemoveAt(0)
        End If
        ' Each Binding ties the editor's EditValue to a named property of the row, with formatting
        ' off. A date and its checkbox share one chkDateEdit; quotes pairs HDate1 with HBool10.
        ' When the checkbox is unchecked or null, chkDateEdit disables the date and sets it to
        ' DBNull.
        Me._chkdateQuotes.DateEdit1.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", ClientHistoryRow, "HDate1", False))
        Me._chkdateQuotes.CheckEdit1.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", ClientHistoryRow, "HBool10", False))
        Me._chkdatePaperworkSent.DateEdit1.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", ClientHistoryRow, "HDate2", False))
        Me._chkdatePaperworkSent.CheckEdit1.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", ClientHistoryRow, "HBool13", False))
        Me._chkdateHospitalFormsFaxed.DateEdit1.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", ClientHistoryRow, "HDate3", False))
        Me._chkdateHospitalFormsFaxed.CheckEdit1.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", ClientHistoryRow, "HBool23", False))
        ' The yes/no groups bind through their inner rgrpYesNo: anaesthetic to HBool12 and
        ' hospital to HBool2.
        Me._rbPayAnaesthetic.rgrpYesNo.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", ClientHistoryRow, "HBool12", False))
        Me._rbPayHospital.rgrpYesNo.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", ClientHistoryRow, "HBool2", False))
    End Sub

    ''' <summary>
    ''' Left empty, so this control takes nothing from a consultation.
    ''' </summary>
    Public Sub LoadConsultation(ByRef ConsultationRow As Consultation, ByRef ClientName As String) Implements IPracticeControl.LoadConsultation
    End Sub

    ''' <summary>
    ''' The three interface properties only store and return their backing fields. Nothing in this
    ''' class reads them.
    ''' </summary>
    Public Property ConsultationField As String Implements IPracticeControl.ConsultationField
        Get
            Return _consultationField
        End Get
        Set(value As String)
            _consultationField = value
        End Set
    End Property

    Public Property LayoutItemName As String Implements IPracticeControl.LayoutItemName
        Get
            Return _layoutItemName
        End Get
        Set(value As String)
            _layoutItemName = value
        End Set
    End Property

    Public Property Title As String Implements IPracticeControl.Title
        Get
            Return _title
        End Get
        Set(value As String)
            _title = value
        End Set
    End Property

    ''' <summary>
    ''' Left empty. Edits reach the row only through the bindings made in LoadClient.
    ''' </summary>
    Public Sub Save() Implements IPracticeControl.Save
    End Sub

    Private hostLayout As DevExpress.XtraLayout.LayoutControl
    Private consultationRow As Consultation
    Private _consultationField As String
    Private _layoutItemName As String
    Private _title As String

    ''' <summary>
    ''' This interface overload does nothing, so calling it leaves the current bindings attached to
    ''' whatever row was last loaded.
    ''' </summary>
    Public Sub LoadClient(ByRef ClientHistoryRow As ClientHistory, ByRef Client As Client) Implements IPracticeControl.LoadClient

    End Sub
End Class
