' Lets the user choose which scheduler resources to export and a destination setting, and keeps
' the last choices in the current user's registry. The constructor binds the checked list to the
' scheduler's resources, Load restores the saved export type and destination and checks each
' visible resource, and OK collects the IDs and saves both settings. Callers read IDList,
' ExportType and Destination after the dialog returns OK.
Imports DevExpress.XtraScheduler
Imports DevExpress.XtraScheduler.Internal.Implementations

Namespace vellaLix.UI
Public Class iCalExportForm

    ''' <summary>
    ''' Holds Nothing instead of an empty list when no ID was collected.
    ''' </summary>
    Public IDList As List(Of String)
    Public ExportType As Integer
    Public Destination As Integer

    Dim presenter As MPPresenter.ContactDetailExport
    Const regLocation As String = "HKEY_CURRENT_USER\Software\symeLin\vellaLix\"

    Public Sub New(ByVal scheduler As SchedulerControl)
        InitializeComponent()
        Icon = My.Resources.bpa
        lstCalendars.DataSource = scheduler.Storage.Resources.Items
        lstCalendars.DisplayMember = "Caption"
        lstCalendars.ValueMember = "Id"
        ' Cancel is the default, so closing the form any way other than OK reports Cancel.
        DialogResult = DialogResult.Cancel
    End Sub

    Private Sub btnCancel_Click(sender As Object, e As EventArgs) Handles btnCancel.Click
        Close()
    End Sub

    Private Sub btnOK_Click(sender As Object, e As EventArgs) Handles btnOK.Click
        ' GetTypeList reads the ExportType field, which already holds the current radio choice
        ' because EditValueChanged updates it.
        IDList = GetTypeList(lstCalendars)
        ExportType = rgrpExport.EditValue
        Destination = CType(rgrpDestination.EditValue, Integer)
        My.Computer.Registry.SetValue(regLocation, "iCalDestination", Destination)
        My.Computer.Registry.SetValue(regLocation, "iCalExportType", ExportType)
        rgrpExport.EditValue = My.Computer.Registry.CurrentUser.GetValue("HKEY_CURRENT_USER\Software\symeLin\vellaLix\iCalExport", 0)

        DialogResult = System.Windows.Forms.DialogResult.OK
        Close()
    End Sub

    Private Function GetTypeList(ByVal listbox As DevExpress.XtraEditors.CheckedListBoxControl) As List(Of String)
        Dim rList As New List(Of String)
        Dim resource As ResourceInstance

        ' Mode 0 gives only the current user's ID, mode 1 gives every visible resource whatever
        ' its check state, and mode 2 gives only the checked items.
        Select Case ExportType
            Case 0
                rList.Add(My.MyApplication.CurrentUser.UserID)
            Case 1
                For i As Integer = 0 To listbox.ItemCount - 1
                    resource = listbox.GetItem(i)
                    If Not resource Is Nothing AndAlso resource.Visible Then
                        rList.Add(String.Format("{0}", CType(listbox.GetItem(i), ResourceInstance).Id.ToString))
                    End If
                Next
            Case 2

                For Each itm As ResourceInstance In listbox.CheckedItems
                    rList.Add(String.Format("{0}", itm.Id.ToString))
                Next

        End Select

        ' For example, mode 2 with nothing checked returns Nothing.
        If rList.Count = 0 Then Return Nothing

        Return rList


    End Function

    Private Sub rgrpExport_EditValueChanged(ByVal sender As Object, e As EventArgs) Handles rgrpExport.EditValueChanged
        ' The list can only be edited in mode 2, the only mode that reads its check marks.
        lstCalendars.Enabled = CType(rgrpExport.EditValue, Integer) = 2
        ExportType = rgrpExport.EditValue
    End Sub

    Private Sub iCalExportForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' If the value is missing, 0 is used, which selects the first option.
        Destination = My.Computer.Registry.GetValue(regLocation, "iCalDestination", 0)
        ExportType = My.Computer.Registry.GetValue(regLocation, "iCalExportType", 0)
        rgrpDestination.EditValue = Destination
        rgrpExport.EditValue = ExportType

        ' Because every visible resource starts checked, mode 2 first gives the same IDs as mode
        ' 1.
        For i As Integer = 0 To lstCalendars.ItemCount - 1
            Dim resource As ResourceInstance = lstCalendars.GetItem(i)
            If Not resource Is Nothing AndAlso resource.Visible Then
                lstCalendars.SetItemChecked(i, True)
            End If
        Next
    End Sub

End Class
End Namespace
