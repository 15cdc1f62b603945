' Records a HoNOS assessment on a consultation: twelve item ratings, their total, a disorder
' category with free text for "other", a chart of past totals for the client, and a printable
' view. The host calls LoadControl first, which hides the consultation fields this control edits
' from the customization form and registers it as a hidden layout item. LoadConsultation then
' binds the editors to the row's CNumeric7 to CNumeric20 and CText40 fields. LoadClient draws the
' score history chart. Any rating change recomputes the total into the row, so a consultation must
' be loaded before ratings are edited.
Imports vellaLix.Data
Imports DevExpress.XtraCharts
Imports DevExpress.XtraEditors
Imports DevExpress.XtraPrinting

Public Class HONOS
    Inherits DevExpress.XtraEditors.XtraUserControl
    Implements IPracticeControl

    Private hostLayout As DevExpress.XtraLayout.LayoutControl
    ''' <summary>
    ''' Row the editors are bound to; the score handler writes the total straight into it.
    ''' </summary>
    Private _consultationRow As Consultation
    ''' <summary>
    ''' Client history kept from the first LoadClient call and reused by the refresh button.
    ''' </summary>
    Private _ClientHistoryRow As ClientHistory
    Private _clientName As String
    ''' <summary>
    ''' Looked up from the consultation's appointment and used only in the print header.
    ''' </summary>
    Private _appointmentDate As Date

    'Add reference by setting properties and methods to IPracticeControl
    Private _consultationField As String
    Private _layoutItemName As String
    Private _title As String

    ''' <summary>
    ''' Draws the HoNOS total of every past consultation returned for this client as a line against
    ''' appointment date.
    ''' </summary>
    Public Sub LoadClient(ByRef ClientHistoryRow As vellaLix.Data.ClientHistory) Implements IPracticeControl.LoadClient

        Dim hitData As DevExpress.Xpo.XPDataView = vwHonosChartData.GetData(ClientHistoryRow.Client.ClientGUID)

        ' Only the first history row is kept, so a later call for another client charts that
        ' client but refresh goes back to the first one.
        If (_ClientHistoryRow Is Nothing) Then
            _ClientHistoryRow = ClientHistoryRow
        End If

        'clear all existing series
        For sCount As Integer = ChartControl1.Series.Count - 1 To 0 Step -1
            ChartControl1.Series.RemoveAt(0)
        Next

        'prepare the series
        Dim defaultSeries As New Series("HoNOS Score", ViewType.Line)
        ChartControl1.Series.Add(defaultSeries)

        defaultSeries.DataSource = hitData
        defaultSeries.ArgumentScaleType = ScaleType.DateTime
        defaultSeries.ArgumentDataMember = "AppointmentDate"
        defaultSeries.ValueScaleType = ScaleType.Numerical
        ' CNumeric20 holds the total score, the same field the score editor is bound to.
        defaultSeries.ValueDataMembers.AddRange(New String() {"CNumeric20"})
        DirectCast(defaultSeries.View, LineSeriesView).MarkerVisibility = DevExpress.Utils.DefaultBoolean.True

    End Sub

    Public Sub LoadConsultation(ByRef ConsultationRow As vellaLix.Data.Consultation, ByRef ClientName As String) Implements IPracticeControl.LoadConsultation

        _clientName = ClientName

        ' Set the consultationRow
        _consultationRow = ConsultationRow

        ' A binding on the first rating group marks a consultation as already bound, so the single
        ' binding on each of the fifteen editors is removed before rebinding to avoid duplicates.
        If RbHONOS1.rgrpHONOS.DataBindings.Count > 0 Then
            For iRow As Integer = 1 To 12
                DirectCast(DirectCast(LayoutControl1.Controls("RbHONOS" & iRow), rbHONOS).rgrpHONOS, DevExpress.XtraEditors.RadioGroup).DataBindings.RemoveAt(0)
            Next

            DirectCast(LayoutControl1.Controls("txtScore"), DevExpress.XtraEditors.SpinEdit).DataBindings.RemoveAt(0)
            DirectCast(LayoutControl1.Controls("ddDisorder"), DevExpress.XtraEditors.LookUpEdit).DataBindings.RemoveAt(0)

            DirectCast(LayoutControl1.Controls("txtOtherDisorder"), DevExpress.XtraEditors.TextEdit).DataBindings.RemoveAt(0)

        End If


        If Not IsNothing(ConsultationRow) Then
            For iRow As Integer = 1 To 12
                ' Item n maps to field CNumeric(n+7): item 1 binds CNumeric8 and item 12 binds
                ' CNumeric19. OnPropertyChanged writes each rating into the row as soon as it is
                ' picked.
                DirectCast(DirectCast(LayoutControl1.Controls("RbHONOS" & iRow), rbHONOS).rgrpHONOS, DevExpress.XtraEditors.RadioGroup).DataBindings.Add(New Binding("EditValue", DirectCast(_consultationRow, Object), "CNumeric" & (iRow + 7), True, DataSourceUpdateMode.OnPropertyChanged))
            Next

            ' The score is bound without formatting and with the default update mode; it is
            ' refreshed from the row by the rating handler.
            DirectCast(LayoutControl1.Controls("txtScore"), DevExpress.XtraEditors.SpinEdit).DataBindings.Add(New Binding("EditValue", DirectCast(_consultationRow, Object), "CNumeric20", False))
            ' CNumeric7 holds the disorder category value from the list built in LoadDisorders.
            DirectCast(LayoutControl1.Controls("ddDisorder"), DevExpress.XtraEditors.LookUpEdit).DataBindings.Add(New Binding("EditValue", DirectCast(_consultationRow, Object), "CNumeric7", False))

            DirectCast(LayoutControl1.Controls("txtOtherDisorder"), DevExpress.XtraEditors.TextEdit).DataBindings.Add(New Binding("EditValue", DirectCast(_consultationRow, Object), "CText40", False))

            _appointmentDate = Utils.GetAppointmentDate(ConsultationRow.AppointmentGUID)
        End If

    End Sub

    Public Sub LoadControl(ByVal ClientLayoutControl As DevExpress.XtraLayout.LayoutControl, ByRef uOW As UOWBPA) Implements IPracticeControl.LoadControl
        Dim FieldName As String
        hostLayout = ClientLayoutControl


        ' Fields CNumeric7 to CNumeric20 are the disorder, the twelve items and the total, so
        ' users cannot place them a second time through customization.
        For iCount As Integer = 7 To 20
            FieldName = "CNumeric" & iCount

            If Not IsNothing(hostLayout.Items.FindByName(FieldName)) Then
                hostLayout.Items.FindByName(FieldName).ShowInCustomizationForm = False
            End If
        Next

        If Not IsNothing(hostLayout.Items.FindByName("CText40")) Then
            hostLayout.Items.FindByName("CText40").ShowInCustomizationForm = False
        End If

        'Add it to the layout
        Dim layoutItem As New DevExpress.XtraLayout.LayoutControlItem()
        layoutItem.Name = "HoNOSLayoutItem"
        hostLayout.HiddenItems.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {layoutItem})
        layoutItem.Control = Me
        layoutItem.Text = "honosLayoutItem"
        layoutItem.TextVisible = False
        layoutItem.CustomizationFormText = "honosLayoutItem"

        LoadDisorders()

    End Sub

    ''' <summary>
    ''' Fills the disorder drop-down with a fixed list whose decimal Value is stored in CNumeric7
    ''' and whose Description is shown.
    ''' </summary>
    Private Sub LoadDisorders()
        'Create the disorder combo box items
        Dim dtDisorderTable As New System.Data.DataTable
        dtDisorderTable.Columns.Add("Value", System.Type.GetType("System.Decimal"))
        dtDisorderTable.Columns.Add("Description", System.Type.GetType("System.String"))

        With dtDisorderTable
            .Rows.Add(1, "A - Phobic")
            .Rows.Add(2, "B - Anxiety")
            .Rows.Add(3, "C - Obsessive-compulsive")
            .Rows.Add(4, "D - Stress")
            .Rows.Add(5, "E - Dissociative")
            .Rows.Add(6, "F - Somatoform")
            .Rows.Add(7, "G - Eating")
            .Rows.Add(8, "H - Sleep")
            .Rows.Add(9, "I - Sexual")
            ' Value 10 is the entry that enables the free-text disorder field.
            .Rows.Add(10, "J - Other - please specify...")
        End With

        ddDisorder.Properties.DataSource = dtDisorderTable
        ddDisorder.Properties.ShowHeader = False
        ddDisorder.Properties.ValueMember = "Value"
        ddDisorder.Properties.DisplayMember = "Description"
    End Sub

    Private Sub RbHONOS1_ScoreChanged() Handles RbHONOS12.ScoreChanged, RbHONOS11.ScoreChanged, RbHONOS10.ScoreChanged, RbHONOS9.ScoreChanged, RbHONOS8.ScoreChanged, RbHONOS7.ScoreChanged, RbHONOS6.ScoreChanged, RbHONOS5.ScoreChanged, RbHONOS4.ScoreChanged, RbHONOS3.ScoreChanged, RbHONOS2.ScoreChanged, RbHONOS1.ScoreChanged
        Dim intTotalScore As Decimal = 0

        ' Sums the current value of all twelve groups, so e.g. ratings 2, 1, 3 and nine zeros give
        ' a total of 6.
        intTotalScore = CDec(RbHONOS1.rgrpHONOS.EditValue) + CDec(RbHONOS2.rgrpHONOS.EditValue) + CDec(RbHONOS3.rgrpHONOS.EditValue) + CDec(RbHONOS4.rgrpHONOS.EditValue) + CDec(RbHONOS5.rgrpHONOS.EditValue) + CDec(RbHONOS6.rgrpHONOS.EditValue) _
                          + CDec(RbHONOS7.rgrpHONOS.EditValue) + CDec(RbHONOS8.rgrpHONOS.EditValue) + CDec(RbHONOS9.rgrpHONOS.EditValue) + CDec(RbHONOS10.rgrpHONOS.EditValue) + CDec(RbHONOS11.rgrpHONOS.EditValue) + CDec(RbHONOS12.rgrpHONOS.EditValue)
        ' The total is written to the row directly rather than through the score editor.
        _consultationRow.CNumeric20 = System.Convert.ToInt32(intTotalScore)

        ' Refresh the bindings
        If txtScore.DataBindings.Count > 0 Then
            txtScore.DataBindings(0).ReadValue()
        End If

    End Sub

    Private Sub ddDisorder_EditValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ddDisorder.EditValueChanged
        ' Free text is allowed only for category 10; any other value, including no selection,
        ' disables it.
        If CInt(ddDisorder.EditValue) = 10 Then
            txtOtherDisorder.Enabled = True
        Else
            txtOtherDisorder.Enabled = False
        End If
    End Sub

    Private Sub btnPrint_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnPrint.Click
        ' Hides the print button for the preview and restores its previous visibility in Finally,
        ' even when preview fails.
        Dim visibility = btnPrintLayoutItem.Visibility
        Try
            btnPrintLayoutItem.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            Dim printingHelper As New ControlBasePrinting(Me.LayoutControl1)
            ' Header combines the client name from LoadConsultation and the appointment date
            ' looked up there.
            printingHelper.PrintHeader = "HoNOS - " & _clientName & " - " & _appointmentDate.ToShortDateString()
            printingHelper.PrintPreview()
        Catch ex As Exception
            DevExpress.XtraEditors.XtraMessageBox.Show(ex.Message, "HONOS btnPrint_Click")
        Finally
            btnPrintLayoutItem.Visibility = visibility
        End Try
    End Sub

    ''' <summary>
    ''' Plain storage for the interface; the control does not read these values itself.
    ''' </summary>
    Public Property ConsultationField() As String Implements IPracticeControl.ConsultationField
        Get
            Return _consultationField
        End Get
        Set(ByVal value As String)
            _consultationField = value
        End Set
    End Property

    Public Property LayoutItemName() As String Implements IPracticeControl.LayoutItemName
        Get
            Return _layoutItemName
        End Get
        Set(ByVal value As String)
            _layoutItemName = value
        End Set
    End Property

    Public Property Title() As String Implements IPracticeControl.Title
        Get
            Return _title
        End Get
        Set(ByVal value As String)
            _title = value
        End Set
    End Property

    Public Sub Save() Implements IPracticeControl.Save

    End Sub

    ''' <summary>
    ''' Rebuilds the chart from the stored history row so newly saved totals appear.
    ''' </summary>
    Private Sub beRefresh_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles beRefresh.Click
        LoadClient(_ClientHistoryRow)
    End Sub

    Public Sub LoadClient(ByRef ClientHistoryRow As vellaLix.Data.ClientHistory, ByRef Client As vellaLix.Data.Client) Implements IPracticeControl.LoadClient

    End Sub
End Class
