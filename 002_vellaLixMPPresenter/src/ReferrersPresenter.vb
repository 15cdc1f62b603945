' Shows the referrers, sorted by last name, for editing next to the postcode, referral source and
' title lists their details are picked from. Update saves the edits. Every list comes from the one
' unit of work made in the constructor, so a single commit covers all of them.
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering
Imports vellaLix.Data

''' <summary>
''' The referrers maintenance screen: the referrers with the lookups their details are chosen
''' from.
''' </summary>
Public Class ReferrersPresenter

    Private _view As IReferrers
    Private _uOW As UnitOfWork
    Private _referrersList As XPCollection(Of Referrers)

    Public Sub New(ByVal view As IReferrers)
        _view = view
        ' One session for the list and the lookups, so a lookup chosen for a referrer is an object
        ' of the session that commits it.
        _uOW = New UnitOfWork(XpoDefault.DataLayer)
        _referrersList = SortedList(Of Referrers)(_uOW, "ReferrerLastName")
        _view.ReferrersList = _referrersList
        _view.PostcodeList = SortedList(Of Postcode)(_uOW, "Suburb")
        _view.ReferralSource = SortedList(Of ReferralSource)(_uOW, "ReferralSource_")
        _view.TitlesList = SortedList(Of Titles)(_uOW, "Title")
        _view.SecureMessagingProviderList = SecureMessagingProviders()
    End Sub

    Public ReadOnly Property uOW() As UnitOfWork
        Get
            Return _uOW
        End Get
    End Property

    Public ReadOnly Property ReferrersList() As XPCollection(Of Referrers)
        Get
            Return _referrersList
        End Get
    End Property

    Public Sub Update()
        _uOW.CommitChanges()
    End Sub

End Class
