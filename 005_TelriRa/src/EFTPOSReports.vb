Imports System.Xml.Serialization

Imports Tyro.Integ.Domain
Imports Tyro.Integ

''' <summary>
''' One adapter serves both reports; calls are synchronous, so no events are handled.
''' </summary>
Public Class EFTPOSReports

    ' -----------------------------------------------------------------------------
    ' There is no need for a POS Information as it is not needed during a reconcilliation report call.
    ' -----------------------------------------------------------------------------
    ' Will not require to respond to any events because reconcilliation reports are handled synchronously.
    ' -----------------------------------------------------------------------------

    Dim adapter As New TerminalAdapterReports()

    ''' <summary>
    ''' The date string is passed on unchanged. The result is either the error message or the
    ''' report text, and the return value alone does not say which.
    ''' </summary>
    Public Function ReconcilliationSummaryReport(ByVal mid As String, ByVal tid As String, ByVal yyyyMMdd As String) As String

        Dim result As IReport = adapter.ReconciliationReportSummaryMidTid(mid, tid, yyyyMMdd)
        ' An error takes precedence over any report text.
        If (Not IsNothing(result.GetError())) Then
            Return result.GetError().ErrorMessage
        Else
            Return result.GetText()
        End If

    End Function

    Public Function ReconcilliationDetailReport(ByVal mid As String, ByVal tid As String, ByVal yyyyMMdd As String) As String

        Dim result As IReport = adapter.ReconciliationReportDetailedMidTid(mid, tid, yyyyMMdd)

        If (Not IsNothing(result.GetError())) Then
            Return result.GetError().ErrorMessage
        Else
            Return result.GetText()
        End If

    End Function

End Class
