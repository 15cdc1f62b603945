Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering
Imports vellaLix.Data

''' <summary>
''' Picks the referrer a letter or secure message goes to; referrers may be added, changed and
''' (when no referral names them) deleted on the way.
''' </summary>
Public Class SelectRecipientPresenter

    Private _view As ISelectRecipient
    Private _uOW As UnitOfWork

    Public Sub New(ByVal view As ISelectRecipient)
        _view = view
        _uOW = New UnitOfWork(XpoDefault.DataLayer)
        _view.ReferrerList = SortedList(Of Referrers)(_uOW, "ReferrerLastName", New BinaryOperator("ReferrerInactive", False))
        _view.Titles = SortedList(Of Titles)(_uOW, "Title")
        _view.ReferralSources = SortedList(Of ReferralSource)(_uOW, "ReferralSource_")
        _view.Postcodes = New XPCollection(Of Postcode)(_uOW)
        _view.SecureMessagingProviderList = SecureMessagingProviders()
    End Sub

    Public Sub Save()
        _uOW.CommitChanges()
    End Sub

    ''' <summary>
    ''' True when the chosen referrer may be deleted: no referral names it.
    ''' </summary>
    Public Function CheckReferentialIntegrity() As Boolean
        If _view.RecipientGUID = Guid.Empty Then Return True
        Using s As New Session(XpoDefault.DataLayer)
            Return s.FindObject(Of Referral)(CriteriaOperator.Parse("[Referrers.ReferrerGUID] = ?", _view.RecipientGUID)) Is Nothing
        End Using
    End Function

End Class
