' Adds display values to Referrers built from its stored names, title key and postcode reference;
' none of them is stored as a column.
Imports DevExpress.Xpo

Namespace vellaLix.Data
    Partial Public Class Referrers
        ''' <summary>
        ''' The alias lets XPO compute this name in the database for criteria and sorting, while the
        ''' getter builds it in memory, so the two must give the same text.
        ''' </summary>
        <PersistentAlias("Concat([ReferrerFirstName], ' ', [ReferrerLastName])")>
        Public ReadOnly Property ReferrerFirstLastName() As String
            Get
                Return Client.JoinNames(ReferrerFirstName, ReferrerLastName, " ")
            End Get
        End Property

        <PersistentAlias("Concat([ReferrerLastName], ', ', [ReferrerFirstName])")>
        Public ReadOnly Property ReferrerLastFirstName() As String
            Get
                Return Client.JoinNames(ReferrerLastName, ReferrerFirstName, ", ")
            End Get
        End Property

        ''' <summary>
        ''' Returns the first-then-last form; Referral.ReferrersReferrerFullName reads it.
        ''' </summary>
        <NonPersistent()>
        Public ReadOnly Property ReferrerFullName() As String
            Get
                Return ReferrerFirstLastName
            End Get
        End Property

        ''' <summary>
        ''' The title (Dr, Mr …) from Titles for ReferrerTitleGUID, empty when none is set.
        ''' </summary>
        <NonPersistent()>
        Public ReadOnly Property ReferrerTitleDescription() As String
            Get
                If ReferrerTitleGUID = Guid.Empty Then Return ""
                ' GetObjectByKey returns Nothing when no Titles row has this key, so a key that no
                ' longer exists also yields an empty string.
                Dim t As Titles = Session.GetObjectByKey(Of Titles)(ReferrerTitleGUID)
                If t Is Nothing Then Return ""
                Return t.Title
            End Get
        End Property

        <NonPersistent()>
        Public ReadOnly Property ReferrerFullNameAndTitle() As String
            Get
                ' Puts the title, looked up through Titles, ahead of the first-then-last name.
                Return Client.JoinNames(ReferrerTitleDescription, ReferrerFirstLastName, " ")
            End Get
        End Property

        ''' <summary>
        ''' Gives the same text as ReferrerTitleDescription, so both property names stay available.
        ''' </summary>
        <NonPersistent()>
        Public ReadOnly Property ReferrerTitleText() As String
            Get
                Return ReferrerTitleDescription
            End Get
        End Property

        ''' <summary>
        ''' The state of the referrer's postcode, empty when none is set.
        ''' </summary>
        <NonPersistent()>
        Public ReadOnly Property ReferrerStateRegion() As String
            Get
                ' Checked first because the reference is optional.
                If Postcode Is Nothing Then Return ""
                Return Postcode.StateText
            End Get
        End Property
    End Class
End Namespace
