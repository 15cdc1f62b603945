Imports DevExpress.XtraGrid.Views.Grid

''' <summary>
''' The client analysis report (ClientReports): the filter it is run with and the data it shows.
''' </summary>
Public Interface IClientReports
    WriteOnly Property ReportData() As DataSet
    ReadOnly Property FilterValue() As Integer
    ReadOnly Property UserID() As Integer
    ReadOnly Property gView() As GridView
    Property AddressList() As DataSet
End Interface
