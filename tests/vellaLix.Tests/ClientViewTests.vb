Imports System.Reflection
Imports DevExpress.Xpo
Imports vellaLix.Data
Imports vellaLix.UI

' ClientView (001): the client-details screen inside ClientForm, built by its InitializeComponent
' (ClientView.15.Designer.vb). Out of the build until 001 compiles (vellaLix.Tests.vbproj).
Public Class ClientViewTests

    ' The program's My.MyApplication is Friend: its shared state is set through reflection, with the
    ' values MyApplication_Startup leaves after the licence check and the login.
    Private Shared Sub LogIn()
        Dim app = GetType(ClientForm).Assembly.GetType("My.MyApplication")
        Dim startup = Activator.CreateInstance(app, True)
        app.GetMethod("LoadUserLists", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(startup, Nothing)
        Dim uow = DirectCast(app.GetProperty("Uow", BindingFlags.NonPublic Or BindingFlags.Static).GetValue(Nothing), UnitOfWork)
        Dim user = uow.GetObjectByKey(Of Users)(1)
        app.GetField("MPS").SetValue(Nothing, New MPPresenter.MPSettings(False))
        app.GetField("CurrentUser").SetValue(Nothing, user)
        app.GetField("CurrentUserRole").SetValue(Nothing, uow.GetObjectByKey(Of Role)(user.RoleID))
        PermissionsManager.CurrentUser = user
    End Sub

    <Fact>
    Public Sub ClientFormShowsTheClientAndSavesItsLastName()
        TestDatabase.CreateDatabase("vellaLixTestClientView")
        TestDatabase.CreateFirstUser()
        Dim clientGUID As Guid
        Using uow As New UnitOfWork(XpoDefault.DataLayer)
            Dim c As New Client(uow) With {.FirstName = "Mia", .LastName = "Rossi", .ClientEntryTypeID = CEntryType.CurrentClient}
            c.Phones.Add(New Phone(uow) With {.PhoneNo = "0412 345 678"})
            c.Referrals.Add(New Referral(uow) With {.ReferralDate = Today, .ReferralDetails = "Knee pain"})
            uow.CommitChanges()
            clientGUID = c.ClientGUID
        End Using
        LogIn()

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
            ' Leaving the editor writes its value to the client, as when the user clicks Save.
            form.ValidateChildren()
            Assert.True(view.SaveClient(False, False))
        End Using
        Using s As New Session(XpoDefault.DataLayer)
            Assert.Equal("Rossi-Bianchi", s.GetObjectByKey(Of Client)(clientGUID).LastName)
        End Using
    End Sub

End Class
