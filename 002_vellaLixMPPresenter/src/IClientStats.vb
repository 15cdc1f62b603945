''' <summary>
''' The client statistics report: the presenter reads the chosen statistic and filter and hands
''' back the data set to chart.
''' </summary>
Public Interface IClientStats
    WriteOnly Property reportdata() As DataSet
    ReadOnly Property filtervalue() As Integer
    ReadOnly Property filtertype() As String
End Interface
