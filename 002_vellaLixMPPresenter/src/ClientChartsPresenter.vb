' Builds chart data for one client. GetChartData reads the client's consultations in date order
' and keeps each string field whose name starts with CText and which holds a number in at least
' one of those consultations. It returns a table with AppointmentDate plus one Double column for
' each such field. The constructor calls it once only to learn the column names for the checked
' list box, so the view must already have its ClientGUID set when the presenter is built.
Imports DevExpress.Xpo
Imports DevExpress.Xpo.Metadata
Imports DevExpress.Data.Filtering
Imports vellaLix.Data

''' <summary>
''' Charts a client's numeric consultation fields over time. The view's list offers every
''' consultation field that holds a number in one of the client's consultations; the chart data
''' has one row per consultation (AppointmentDate) with those fields as numbers.
''' </summary>
Public Class ClientChartsPresenter

    Private _view As IClientCharts

    Public Sub New(ByVal view As IClientCharts)
        _view = view
        Dim data As DataTable = GetChartData(_view.ClientGUID)
        _view.ChartListBox.Items.Clear()
        For Each col As DataColumn In data.Columns
            If col.ColumnName <> "AppointmentDate" Then
                _view.ChartListBox.Items.Add(New DevExpress.XtraEditors.Controls.CheckedListBoxItem(col.ColumnName, col.ColumnName))
            End If
        Next
    End Sub

    Public Function GetChartData(ByVal clientGUID As Guid) As DataTable
        Dim dt As New DataTable("ChartData")
        dt.Columns.Add("AppointmentDate", GetType(Date))
        Using s As New Session(XpoDefault.DataLayer)
            Dim consultations = New XPCollection(Of Consultation)(s, CriteriaOperator.Parse("[ClientGUID] = ?", clientGUID),
                                                                  New SortProperty("ConsultationDate", DevExpress.Xpo.DB.SortingDirection.Ascending)).Cast(Of Consultation).ToList
            ' The fields come from the XPO class metadata of Consultation, not from a fixed list
            ' of names.
            Dim fields = s.GetClassInfo(GetType(Consultation)).PersistentProperties.Cast(Of XPMemberInfo) _
                .Where(Function(m) m.MemberType Is GetType(String) AndAlso m.Name.StartsWith("CText")).ToList
            ' One numeric value is enough to keep a field: five consultations with a single "72"
            ' among them keep it.
            Dim numeric = fields.Where(Function(m) consultations.Any(Function(c) IsNumber(m.GetValue(c)))).ToList
            For Each m In numeric
                dt.Columns.Add(m.Name, GetType(Double))
            Next
            For Each c In consultations
                Dim row = dt.NewRow
                row("AppointmentDate") = c.ConsultationDate
                For Each m In numeric
                    Dim value As Double
                    ' Text that does not parse in the current culture, such as "n/a", leaves the
                    ' cell DBNull, so one column may hold numbers and gaps.
                    If Double.TryParse(CStr(m.GetValue(c)), Globalization.NumberStyles.Float, Globalization.CultureInfo.CurrentCulture, value) Then row(m.Name) = value
                Next
                dt.Rows.Add(row)
            Next
        End Using
        Return dt
    End Function

    Private Shared Function IsNumber(ByVal value As Object) As Boolean
        Dim d As Double
        ' Blank text is never a number; otherwise the same current-culture Double.TryParse used
        ' for the cells decides.
        Return Not String.IsNullOrWhiteSpace(CStr(value)) AndAlso Double.TryParse(CStr(value), Globalization.NumberStyles.Float, Globalization.CultureInfo.CurrentCulture, d)
    End Function

End Class
