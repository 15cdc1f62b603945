Imports DevExpress.Xpo
Imports vellaLix.Data
Imports vellaLix.UI

' ClientView (001): the client-details screen inside ClientForm, built by its InitializeComponent
' (ClientView.15.Designer.vb). Out of the build until 001 compiles (vellaLix.Tests.vbproj).
Public Class ClientViewTests

    <Fact>
    Public Sub ClientFormShowsTheClientAndSavesItsLastName()
        TestDatabase.CreateDatabase("vellaLixTestClientView")
        TestDatabase.CreateFirstUser()
        Dim clientGUID As Guid
        Using uow As New UnitOfWork(XpoDefault.DataLayer)
            ' Behind the licence check, as MyApplication_Startup leaves the program after login.
            My.MyApplication.CurrentUser = uow.GetObjectByKey(Of Users)(1)
            My.MyApplication.CurrentUserRole = uow.GetObjectByKey(Of Role)(My.MyApplication.CurrentUser.RoleID)
            My.MyApplication.MPS = New MPPresenter.MPSettings()
            Dim c As New Client(uow) With {.FirstName = "Mia", .LastName = "Rossi", .ClientEntryTypeID = CEntryType.CurrentClient}
            c.Phones.Add(New Phone(uow) With {.PhoneNo = "0412 345 678"})
            c.Referrals.Add(New Referral(uow) With {.ReferralDate = Today, .ReferralDetails = "Knee pain"})
            uow.CommitChanges()
            clientGUID = c.ClientGUID
        End Using
        PermissionsManager.CurrentUser = My.MyApplication.CurrentUser

        Using form As New ClientForm
            form.Show()
            form.LoadClientDetails(clientGUID)
            ' The view's controls are Friend: the test finds them by the names the designer gives.
            Dim view = DirectCast(form.Controls.Find("ClientView1", True).Single(), ClientView)
            Dim find = Function(name As String) view.Controls.Find(name, True).Single()
            Assert.Equal("Mia", DirectCast(find("FirstNameTextEdit"), DevExpress.XtraEditors.TextEdit).EditValue)
            Dim lastName = DirectCast(find("LastNameTextEdit"), DevExpress.XtraEditors.TextEdit)
            Assert.Equal("Rossi", lastName.EditValue)
            Dim phones = DirectCast(DirectCast(find("grdPhone"), DevExpress.XtraGrid.GridControl).MainView, DevExpress.XtraGrid.Views.Base.ColumnView)
            Assert.Equal("0412 345 678", phones.GetRowCellValue(0, "PhoneNo"))
            Dim referrals = DirectCast(DirectCast(find("grdReferral"), DevExpress.XtraGrid.GridControl).MainView, DevExpress.XtraGrid.Views.Base.ColumnView)
            Assert.Equal("Knee pain", referrals.GetRowCellValue(0, "ReferralDetails"))

            lastName.EditValue = "Rossi-Bianchi"
            Assert.True(view.SaveClient(False, False))
        End Using
        Using s As New Session(XpoDefault.DataLayer)
            Assert.Equal("Rossi-Bianchi", s.GetObjectByKey(Of Client)(clientGUID).LastName)
        End Using
    End Sub

End Class
