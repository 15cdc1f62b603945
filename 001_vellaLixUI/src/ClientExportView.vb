' Dialog that lets the user pick one client export (addresses, email or phones) and opens the
' matching report in a ribbon preview styled with the main form's look and feel. The OK handler
' tests the check boxes in order (addresses, email, phones), so only the first checked one
' produces a report. Address exports can be filtered by an address type GUID looked up by name
' through XPO, while phone data comes from a SQL query built into a DataTable.
Imports DevExpress.XtraReports.UI

Namespace vellaLix.UI
Public Class ClientExportView


   Public Sub New()

      ' This call is required by the designer.
      InitializeComponent()

      ' Add any initialization after the InitializeComponent() call.
      Me.Icon = My.Resources.bpa

   End Sub

   ''' <summary>
   ''' Loads every AddressType through a new unit of work, sorted by name, and returns the GUID of
   ''' the first one whose name equals the argument; with no match, Return Nothing gives Guid.Empty.
   ''' </summary>
   Private Function GetAddressTypeGUID(ByVal AddressType As String) As Guid

      Dim UOW As New DevExpress.Xpo.UnitOfWork(DevExpress.Xpo.XpoDefault.DataLayer)
      Dim xpCol As New DevExpress.Xpo.XPCollection(Of Data.AddressType)(UOW, _
                                                      Nothing, _
                                                      New DevExpress.Xpo.SortProperty(Data.AddressType.Fields.AddressType_, DevExpress.Xpo.DB.SortingDirection.Ascending))


      For Each addType As Data.AddressType In xpCol

         If addType.AddressType_ = AddressType Then

            Return addType.AddressTypeGUID

         End If

      Next

      Return Nothing

   End Function

   Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click

      If chkAddresses.Checked Then

         Dim dataView As DevExpress.Xpo.XPDataView

         ' A radio group value of 1 means Home and 2 means Work; any other value exports all
         ' addresses with an empty filter.
         Select Case CInt(rgrpAddressesToInclude.EditValue)

            Case 1 ' Home Only
               Dim addressTypeGuid As Guid = Me.GetAddressTypeGUID("Home")
               ' The looked-up GUID is formatted into a quoted criteria string that filters the
               ' export view.
               dataView = Data.vwClientAddressExport.GetData(String.Format("AddressTypeGUID = '{0}'", addressTypeGuid))

            Case 2 ' Work Only
               Dim addressTypeGuid As Guid = Me.GetAddressTypeGUID("Work")
               dataView = Data.vwClientAddressExport.GetData(String.Format("AddressTypeGUID = '{0}'", addressTypeGuid))

            Case Else ' All
               dataView = Data.vwClientAddressExport.GetData("")

         End Select

         Dim rep As New ClientAddressExportReport(dataView)
         rep.ShowRibbonPreviewDialog(CType(My.Application.OpenForms("MainForm"), MainForm).LookAndFeel)

      ElseIf chkEmail.Checked Then

         Dim dataView As DevExpress.Xpo.XPDataView = Data.vwClientEmailExport.GetData("")
         Dim rep As New ClientEmailReport(dataView)
         rep.ShowRibbonPreviewDialog(CType(My.Application.OpenForms("MainForm"), MainForm).LookAndFeel)
      ElseIf chkClientPhones.Checked = True Then

         ' Joins each client to its phones and their phone types, keeps clients whose entry type
         ' ID is 1, and sorts by last name, so a client with several phones gives one row per
         ' phone.
         Dim sql As String = _
            "SELECT Client.ClientGUID, Client.LastName, Client.FirstName, Phone.PhoneNo, Phone.PhoneExtension, Phone.PrimaryPhone, PhoneType.PhoneType " & _
            "FROM  Client INNER JOIN Phone ON Client.ClientGUID = Phone.ClientGUID INNER JOIN PhoneType ON Phone.PhoneTypeGUID = PhoneType.PhoneTypeGUID " & _
            "WHERE (Client.ClientEntryTypeID = 1) " & _
            "ORDER BY LastName"
         Dim builder As New MPPresenter.DataTableBuilder
         Dim dtbl As DataTable = builder.GetDataTableReport(sql)

         Dim rep As New ClientPhoneReport(dtbl)
         rep.ShowRibbonPreviewDialog(CType(My.Application.OpenForms("MainForm"), MainForm).LookAndFeel)

      End If

   End Sub

   Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click

      Me.Close()

   End Sub

   Private Sub chkAddresses_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles chkAddresses.CheckedChanged

      ' The address-type choice can only be changed while the addresses export is checked.
      Me.rgrpAddressesToInclude.Enabled = Me.chkAddresses.Checked

   End Sub

End Class
End Namespace
