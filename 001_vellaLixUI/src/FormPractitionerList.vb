' Shows a dialog that lists enabled users, other than the primary practitioner, in a check-mark
' grid. Users named in an incoming ID string are pre-checked, and on OK the checked rows are
' copied into a list the caller can read. The selection helper is built once, on the first load.
' Set the primary practitioner before the form loads, because the load converts it to a number for
' the filter.
Namespace vellaLix.UI
Public Class FormPractitionerList

    Private _primaryPractitioner As String
    Private TempGridCheckMarksSelection As GridCheckMarksSelectionPL
    Private _SelectedPractitionersInString As String = ""
    Private _SelectedPractitioners As New List(Of Data.Users)


    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

    Public Sub New(ByVal originalClientAccess As String)
        Me.New()

        ' This string is applied as the pre-selection only during the form's first load.
        _SelectedPractitionersInString = originalClientAccess

    End Sub

    Public Sub New(ByVal originalClientAccess As String, ByVal primaryPractitioner As String)

        Me.New(originalClientAccess)
        _primaryPractitioner = primaryPractitioner
    End Sub

    Public Property PrimaryPractitioner() As String

        Get
            Return _primaryPractitioner
        End Get
        Set(ByVal Value As String)
            _primaryPractitioner = Value
        End Set

    End Property

    Public ReadOnly Property SelectedPractitioners() As List(Of Data.Users)
        Get
            Return _SelectedPractitioners
        End Get
    End Property

    ''' <summary>
    ''' The getter is built from the selected list, not from the stored string, and the setter only
    ''' changes the pre-selection seed. For example, IDs 3 and 7 give "(3)|(7)", because the
    ''' trailing pipe is cut off.
    ''' </summary>
    Public Property SelectedPractitionersInString() As String
        Get
            ' An empty list must return early, because Substring(0, -1) would throw.
            If SelectedPractitioners Is Nothing OrElse SelectedPractitioners.Count < 1 Then
                Return ""
            End If

            Dim sb As New System.Text.StringBuilder
            With sb
                .Length = 0
                For Each user In SelectedPractitioners
                    .Append(String.Format("({0})|", user.UserID))
                Next
            End With
            Return sb.ToString.Substring(0, sb.Length - 1)
        End Get
        Set(ByVal value As String)
            _SelectedPractitionersInString = value
        End Set
    End Property

    Private Sub btnSelectAll_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSelectAll.Click
        TempGridCheckMarksSelection.SelectAll()

    End Sub

    Private Sub btnSelectNone_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSelectNone.Click
        TempGridCheckMarksSelection.ClearSelection()
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click

        ' The caller reads these users through SelectedPractitioners after the dialog returns.
        TempGridCheckMarksSelection.GetSelectedItems(_SelectedPractitioners)

        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        ' Hiding rather than closing keeps the form alive, so the caller can read its properties.
        Me.Hide()

    End Sub

    Private Sub PractitionerList_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        ' Convert.ToInt16 turns a Nothing value into 0 and throws on text that is not a number.
        gcPractitionerList.DataSource = New DevExpress.Xpo.XPCollection(Of Data.Users)(New DevExpress.Xpo.UnitOfWork(DevExpress.Xpo.XpoDefault.DataLayer), DevExpress.Data.Filtering.CriteriaOperator.Parse("UserEnabled = ? AND (NOT UserID = ?)", True, Convert.ToInt16(_primaryPractitioner)), New DevExpress.Xpo.SortProperty("UserFirstLastName", DevExpress.Xpo.DB.SortingDirection.Ascending))

        ' The guard keeps a later load from replacing the helper and losing its check marks.
        If TempGridCheckMarksSelection Is Nothing Then
            TempGridCheckMarksSelection = New GridCheckMarksSelectionPL(gvPractitionerList)
            If Not String.IsNullOrEmpty(_SelectedPractitionersInString) Then
                TempGridCheckMarksSelection.SelectSpecified(_SelectedPractitionersInString)
            End If
        End If

        gvPractitionerList.OptionsFind.AlwaysVisible = False

    End Sub

    Private Sub sbFind_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles sbFind.Click
        ' The find panel stays hidden after loading until this button shows it.
        gvPractitionerList.OptionsFind.AlwaysVisible = True
    End Sub

End Class
End Namespace
