' Builds the outstanding balance report. The constructor fills the view's client list once, and
' each GetOutstandingBalance call re-runs a plain query on the balance view through the
' presenter's own unit of work.
Imports System.Collections.Generic
Imports DevExpress.Xpo
Imports vellaLix.Data

''' <summary>
''' Presenter for the outstanding balance report: what each client still owes (vwOutstandingBalance).
''' </summary>
Public Class OutstandingBalanceSummaryPresenter

    Private Const STR_OutstandingBalanceQuery = "SELECT * FROM vwOutstandingBalance"

    Private _view As IOutstandingBalanceSummary
    Private _uow As UOWBPA

    Public Sub New(ByVal view As IOutstandingBalanceSummary)
        _view = view
        _uow = New UOWBPA(XpoDefault.DataLayer)
        _view.ClientList = UserVisibleClientList.GetList(True, True, True, False, False, -1)
    End Sub

    Public Function GetOutstandingBalance() As ICollection(Of vwOutstandingBalance)
        ' Clears the objects cached by earlier calls, so each call returns freshly read balances
        ' rather than those first loaded.
        _uow.DropIdentityMap()
        Return _uow.GetObjectsFromQuery(Of vwOutstandingBalance)(STR_OutstandingBalanceQuery)
    End Function

End Class
