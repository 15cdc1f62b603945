' Dialog that lists users in a checked list and, on OK, writes the ticked users' UserIDs to
' PractitionersSelected.Practitioners as a comma-separated string, clearing it on Cancel.
Imports DevExpress.Xpo
Imports vellaLix.Data


Namespace vellaLix.UI
Public Class CustomReportPractitionerList

#Region "Private Objects"

#Region "New Var"
    Private ps As PractitionersSelected
    Private xpcUsers As XPCollection(Of Users)
    Private uowUsers As UnitOfWork
#End Region

#End Region

#Region "Sub New"
    Public Sub New()
        InitializeComponent()

        ps = PractitionersSelected.GetSingleton

        uowUsers = New UnitOfWork(XpoDefault.DataLayer)
        ' The list is bound to this collection, so list row indices match collection indices,
        ' which the select-all loop relies on.
        xpcUsers = New XPCollection(Of Users)(uowUsers)
        PractitionersCheckedListBoxControl.DataSource = xpcUsers
        PractitionersCheckedListBoxControl.CheckOnClick = True

    End Sub
#End Region

#Region "Methods"

    Private Sub btnOK_Click(sender As Object, e As EventArgs) Handles btnOK.Click
        PractitionersSelected.Practitioners = String.Empty
        For Each u As Users In PractitionersCheckedListBoxControl.CheckedItems
            PractitionersSelected.Practitioners &= u.UserID.ToString & ","
        Next
        ' Drops the trailing comma, e.g. IDs 3 and 7 build "3,7," and become "3,7"; with nothing
        ' checked the value stays empty.
        If PractitionersSelected.Practitioners.Length > 0 Then PractitionersSelected.Practitioners = PractitionersSelected.Practitioners.TrimEnd(","c)
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub btnCancel_Click(sender As Object, e As EventArgs) Handles btnCancel.Click
        ' Cancel leaves the selection empty rather than keeping an earlier list.
        PractitionersSelected.Practitioners = String.Empty
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub chkSelectAll_CheckStateChanged(sender As Object, e As EventArgs) Handles chkSelectAll.CheckStateChanged
        ' Copies the select-all box's state to each row by index.
        For i = 0 To xpcUsers.Count - 1
            Me.PractitionersCheckedListBoxControl.SetItemCheckState(i, chkSelectAll.CheckState)
        Next
    End Sub

#End Region



End Class
End Namespace
