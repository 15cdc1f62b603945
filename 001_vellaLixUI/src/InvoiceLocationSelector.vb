' A topmost dialog that offers the active locations as radio choices, preselects the user's
' current location, and reports the chosen one through LocationID.
Imports DevExpress.Xpo
Namespace vellaLix.UI
Public Class InvoiceLocationSelector
    Public ReadOnly Property LocationID As Integer
        Get
            Return _locationID
        End Get
    End Property
    Public Sub New(ByVal LocationList As XPCollection(Of Data.Locations))

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Me.LocationList = LocationList
        Me.TopMost = True
        Me.Icon = My.Resources.bpa
    End Sub
    WriteOnly Property LocationList As DevExpress.Xpo.XPCollection(Of Data.Locations)
        Set(value As DevExpress.Xpo.XPCollection(Of Data.Locations))
            ' Items are added in collection order, and inactive locations are skipped.
            For Each loc As Data.Locations In value
                If loc.LocationInactive = False Then
                    Dim item As New DevExpress.XtraEditors.Controls.RadioGroupItem(loc.LocationID, loc.Location)
                    rgrpLocations.Properties.Items.Add(item)
                End If
            Next
            ' Setting both the radio group and the field means LocationID is meaningful even if
            ' the user never changes the selection.
            rgrpLocations.EditValue = My.MyApplication.MPS.UserCurrentLocation
            _locationID = My.MyApplication.MPS.UserCurrentLocation
        End Set
    End Property
    Private Sub rgrpLocations_EditValueChanged(sender As Object, e As EventArgs) Handles rgrpLocations.EditValueChanged
        ' Each item's value is its LocationID.
        _locationID = CInt(rgrpLocations.EditValue)

    End Sub
    ''' <summary>
    ''' The constructor sets LocationList, so -1 is replaced during construction.
    ''' </summary>
    Private _locationID As Integer = -1
End Class
End Namespace
