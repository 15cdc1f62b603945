''' <summary>
''' Client chart view: a read-only client GUID, the chart DataTable and a checked list box control.
''' </summary>
Public Interface IClientCharts
    ReadOnly Property ClientGUID() As Guid
    Property ChartData() As DataTable
    Property ChartListBox() As DevExpress.XtraEditors.CheckedListBoxControl
End Interface
