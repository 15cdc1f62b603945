Imports DevExpress.XtraGrid.Views.Grid

''' <summary>
''' The client analysis report (ClientReports) and the reports built like it: the filter it is
''' run with, the data it shows and the clients' addresses for the contact export.
''' </summary>
Public Interface IClientReports
    Inherits IReport
    WriteOnly Property ReportData() As DataSet
    ReadOnly Property FilterValue() As Integer
    ReadOnly Property gView() As GridView
    Property AddressList() As DataSet
End Interface
