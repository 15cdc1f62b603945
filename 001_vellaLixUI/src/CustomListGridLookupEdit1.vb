' Shows and edits the stored value of one custom list field for a single client or consultation in
' a grid lookup. The constructor binds the list's items to a drop-down. It then loads the matching
' value rows through the unit of work held in _uowCLV, and adds a new row when none exist. The
' Load handler configures the grid columns from the field's settings, so it depends on
' FieldToLinkTo being set by the constructor first.
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering

Imports vellaLix.Data
Imports vellaLix.MPPresenter

Namespace vellaLix.UI
Public Class CustomListGridLookupEdit1

    ''' <summary>
    ''' Value rows for this field and record, used as the grid's data source.
    ''' </summary>
    Private _customListValue As XPCollection(Of CustomListValue)

    Dim FieldToLinkTo As CustomListField
    Private _uowCLV1 As UnitOfWork

    Public Sub New(ByVal Field As CustomListField, ByVal lookupGuid As Guid, ClientOrConsultValue As ApplicationEnums.ClientOrConsult)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Me.FieldToLinkTo = Field
        LookupGUID = lookupGuid

        ' The item list uses its own separate unit of work, not _uowCLV, so changes to items are
        ' not tracked with the value rows.
        Dim itemCollection As New XPCollection(Of CustomListItem)(New UnitOfWork(XpoDefault.DataLayer), CriteriaOperator.Parse("CustomListGUID = '" & FieldToLinkTo.CustomListGUID.ToString & "'"))
        Me.ddItemList.DataSource = itemCollection

        ' Assigning through the property stores the unit of work in _uowCLV1.
        _uowCLV = New UnitOfWork(XpoDefault.DataLayer)

        Select Case ClientOrConsultValue
            Case ApplicationEnums.ClientOrConsult.Client
                Me._customListValue = New XPCollection(Of CustomListValue)(_uowCLV, CriteriaOperator.Parse("ClientGUID = '" & lookupGuid.ToString & "' AND CustomListFieldGUID = '" & FieldToLinkTo.CustomListFieldGUID.ToString & "'"))
                ' With no stored row for this client and field, a new value carrying both GUIDs is
                ' added, so the grid still has one row to edit.
                If Me._customListValue.Count = 0 Then
                    Dim clv1 As New CustomListValue
                    clv1.ClientGUID = lookupGuid
                    clv1.CustomListFieldGUID = FieldToLinkTo.CustomListFieldGUID
                    Me._customListValue.Add(clv1)
                End If
            Case ApplicationEnums.ClientOrConsult.Consultation
                Me._customListValue = New XPCollection(Of CustomListValue)(_uowCLV, CriteriaOperator.Parse("ConsultationGUID = '" & lookupGuid.ToString & "' AND CustomListFieldGUID = '" & FieldToLinkTo.CustomListFieldGUID.ToString & "'"))
                If Me._customListValue.Count = 0 Then
                    Dim clv1 As New CustomListValue
                    clv1.ConsultationGUID = lookupGuid
                    clv1.CustomListFieldGUID = FieldToLinkTo.CustomListFieldGUID
                    Me._customListValue.Add(clv1)
                End If

        End Select

        ' For an enum value matching neither case, _customListValue stays Nothing and the grid
        ' gets no rows.
        Me.GridLookUpEdit1.Properties.DataSource = Me._customListValue
    End Sub


    ''' <summary>
    ''' Exposes the unit of work that loads the value rows.
    ''' </summary>
    Public Property _uowCLV() As DevExpress.Xpo.UnitOfWork
        Get
            Return _uowCLV1
        End Get
        Set(ByVal value As DevExpress.Xpo.UnitOfWork)
            _uowCLV1 = value
        End Set
    End Property

    Private Sub CustomListGridLookupEdit1_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Columns are found by property name, and each one's visibility and caption follow the
        ' linked field's flags and titles.
        Me.GridLookUpEdit1View.Columns(CustomListValue.Fields.ValueCheckbox1.PropertyName).Visible = FieldToLinkTo.ShowCheckbox1
        Me.GridLookUpEdit1View.Columns(CustomListValue.Fields.ValueCheckbox2.PropertyName).Visible = FieldToLinkTo.ShowCheckbox2

        Me.GridLookUpEdit1View.Columns(CustomListValue.Fields.ValueCheckbox1.PropertyName).Caption = FieldToLinkTo.Checkbox1Title
        Me.GridLookUpEdit1View.Columns(CustomListValue.Fields.ValueCheckbox2.PropertyName).Caption = FieldToLinkTo.Checkbox2Title

        Me.GridLookUpEdit1View.Columns(CustomListValue.Fields.ValueDate.PropertyName).Visible = FieldToLinkTo.ShowDate

        Me.GridLookUpEdit1View.Columns(CustomListValue.Fields.ValueNotes.PropertyName).Visible = FieldToLinkTo.ShowNotes

        ' The item column takes the field's own name as its caption.
        Me.GridLookUpEdit1View.Columns(CustomListValue.Fields.CustomListItemGUID.PropertyName).Caption = FieldToLinkTo.CustomListFieldName

    End Sub

    Public Property LookupGUID As Guid

End Class
End Namespace
