' A dialog that lets the user pick a referrer as a message recipient, acting as the view for a
' SelectRecipientPresenter created during setup. The presenter fills the lookup editors through
' the write-only list properties, each of which binds a data source and sets which field is stored
' and which is shown. Recipient resolves the chosen referrer from the focused grid row on first
' read. Setup disables Save and sets the dialog result to Cancel before the user does anything.
Imports vellaLix.MPPresenter.ApplicationEnums
Imports System.ComponentModel
Imports System.Linq
Imports DevExpress.Data.Filtering
Imports vellaLix.Data
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository

Namespace vellaLix.UI
Partial Public Class SelectRecipient
    Inherits DevExpress.XtraEditors.XtraForm
    Implements MPPresenter.ISelectRecipient

#Region " Fields "

    ''' <summary>
    ''' Keeps Guid.Empty unless the GUID constructor supplies a value.
    ''' </summary>
    Private _referrerGUID As Guid = Guid.Empty
    Private WithEvents _referrerList As DevExpress.Xpo.XPCollection(Of vellaLix.Data.Referrers)

    Private WithEvents cm As System.Windows.Forms.CurrencyManager

#End Region

#Region " Properties "

    Public Property Recipient() As Data.Referrers Implements MPPresenter.ISelectRecipient.Recipient
        Get
            ' Only the first read looks the recipient up; later reads return the cached object
            ' even if grid focus moves, until the setter assigns a new value (assigning Nothing
            ' makes the next read look up again).
            If IsNothing(_recipient) Then
                ' Takes the referrer GUID from the focused row's colReferrerGUID cell and finds
                ' the matching record in ReferrerList.
                _recipient = ReferrerList.Lookup(gvAddress.GetFocusedRowCellValue(colReferrerGUID))
            End If
            Return _recipient
        End Get
        Set(ByVal value As Data.Referrers)
            _recipient = value
        End Set
    End Property

    Public Property SecureMessagingProvider() As vellaLix.MPPresenter.ApplicationEnums.SecureMessagingProvider Implements MPPresenter.ISelectRecipient.SecureMessagingProvider
        Get
            Return _secureMessagingProvider
        End Get
        Set(ByVal value As vellaLix.MPPresenter.ApplicationEnums.SecureMessagingProvider)
            _secureMessagingProvider = value
        End Set
    End Property

    Public Property MessagingID() As String Implements MPPresenter.ISelectRecipient.MessagingID
        Get
            Return _messagingID
        End Get
        Set(ByVal value As String)
            _messagingID = value
        End Set
    End Property

    Public WriteOnly Property Titles As DevExpress.Xpo.XPCollection(Of vellaLix.Data.Titles) Implements MPPresenter.ISelectRecipient.Titles
        Set(ByVal value As DevExpress.Xpo.XPCollection(Of vellaLix.Data.Titles))

            ' The editor stores TitleGUID as its value and shows the Title text.
            With Me.ReferrerTitleGUIDLookUpEdit.Properties
                .DataSource = value
                .ValueMember = "TitleGUID"
                .DisplayMember = "Title"
            End With


        End Set
    End Property

    Public WriteOnly Property ReferralSources As DevExpress.Xpo.XPCollection(Of ReferralSource) Implements MPPresenter.ISelectRecipient.ReferralSources
        Set(ByVal value As DevExpress.Xpo.XPCollection(Of ReferralSource))

            With Me.ReferralSourceGUIDLookUpEdit.Properties
                .DataSource = value
                ' The value member comes from the field metadata's property name, while the
                ' display member is a literal name.
                .ValueMember = ReferralSource.Fields.ReferralSourceGUID.PropertyName
                .DisplayMember = "ReferralSource"
            End With

        End Set
    End Property

#End Region

#Region " Constructors "

    Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call.
        Init()
    End Sub

    ''' <summary>
    ''' Records the referrer GUID, then runs the same setup as the default constructor.
    ''' </summary>
    Public Sub New(ByVal ReferrerGUID As Guid)
        MyBase.New()

        InitializeComponent()

        _referrerGUID = ReferrerGUID

        Init()
    End Sub

#End Region

#Region " Methods "

    Private Sub Init(ByVal referrerGUID As Guid)

        'setup screen with data

        Init()

    End Sub

    Private Sub Init()

        Me.Icon = My.Resources.bpa
        ' The presenter is given this form as its view and is created after InitializeComponent,
        ' so the lookup editors already exist when the list properties are set.
        Me._presenter = New MPPresenter.SelectRecipientPresenter(Me)

        Me.barbtnitmSave.Enabled = False

        ' Starting at Cancel means that closing the form without saving reports Cancel to the
        ' caller.
        Me.DialogResult = DialogResult.Cancel

    End Sub

#End Region

#Region " Xpo "


#End Region

    Public WriteOnly Property Postcodes As DevExpress.Xpo.XPCollection(Of Data.Postcode) Implements MPPresenter.ISelectRecipient.Postcodes
        Set(ByVal value As DevExpress.Xpo.XPCollection(Of Data.Postcode))
            ' The sort is added to the collection that is passed in, so suburbs list
            ' alphabetically, and each assignment adds another SortProperty.
            value.Sorting.Add(New DevExpress.Xpo.SortProperty("Suburb", DevExpress.Xpo.DB.SortingDirection.Ascending))
            With Me.ReferrerPostcodeGUIDLookUpEdit.Properties
                .DataSource = value
                .ValueMember = vellaLix.Data.Postcode.Fields.PostcodeGUID.PropertyName
                .DisplayMember = "Suburb"
            End With
        End Set
    End Property

    Public WriteOnly Property SecureMessagingProviderList As DataTable Implements MPPresenter.ISelectRecipient.SecureMessagingProviderList
        Set(value As DataTable)
            Dim lookupEdit As RepositoryItemLookUpEdit
            lookupEdit = Me.ReferrerSecureMessagingProviderLookupEdit.Properties
            lookupEdit.DataSource = value
            ' Binding depends on column position: column 0 is the stored value and column 2 is the
            ' displayed text, so the table needs at least three columns or Columns(2) throws.
            lookupEdit.ValueMember = value.Columns(0).ColumnName
            lookupEdit.DisplayMember = value.Columns(2).ColumnName
        End Set
    End Property

End Class
End Namespace
