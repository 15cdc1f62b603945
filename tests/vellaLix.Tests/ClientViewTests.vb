Imports DevExpress.Xpo
Imports vellaLix.Data
Imports vellaLix.UI

' ClientView (001): the client-details screen inside ClientForm, built by its InitializeComponent
' (ClientView.15.Designer.vb), opened from MainForm as the program opens it.
Public Class ClientViewTests

    ' After ProgramStart.LogIn: the database as the program's updater leaves it (every class's table
    ' and the views over them, Views.sql), the clinic's rooms, the program's splash screen and then
    ' its MainForm (the default instance its forms use), which closes the splash when it loads.
    Friend Shared Function ShowMainForm() As MainForm
        Using uow As New UnitOfWork(XpoDefault.DataLayer)
            ViewData.MakeTablesAndViews(uow)
            Dim rooms As New Locations(uow) With {.Location = "Rooms", .LocationTypeCode = "R"}
            uow.CommitChanges()
        End Using
        ' A practice past its first start: no getting-started window.
        Global.My.MyApplication.MPS.RunStartupWizard = False
        Dim splash As New SplashScreen
        splash.Show()
        Dim main = Global.My.MyProject.Forms.MainForm
        ' The spell checker's dictionaries are not installed here: the user clicks OK.
        Dim said = Dialogs.Answer(Sub() main.Show())
        Assert.All(said, Sub(box) Assert.StartsWith("Error loading Spell Checker Dictionaries:", box))
        Return main
    End Function

    <Fact>
    Public Sub ClientFormShowsTheClientAndSavesItsLastName()
        ProgramStart.LogIn("vellaLixTestClientView")
        Dim clientGUID As Guid
        Using uow As New UnitOfWork(XpoDefault.DataLayer)
            Dim c As New Client(uow) With {.FirstName = "Mia", .LastName = "Rossi", .ClientEntryTypeID = CEntryType.CurrentClient}
            c.Phones.Add(New Phone(uow) With {.PhoneNo = "0412 345 678"})
            c.Referrals.Add(New Referral(uow) With {.ReferralDate = Today, .ReferralDetails = "Knee pain"})
            uow.CommitChanges()
            clientGUID = c.ClientGUID
        End Using

        Using main = ShowMainForm()
            ' No client-details layout file is installed here: the user clicks OK and the default layout shows.
            Dim said = Dialogs.Answer(Sub() main.GetClientView(clientGUID))
            Assert.All(said, Sub(box) Assert.Equal("vellaLix: Client Details Layout not found - Contact Support", box))
            Dim form = DirectCast(System.Windows.Forms.Application.OpenForms("ClientForm"), ClientForm)
            Dim view = form.cControl
            Assert.Equal("Mia", view.FirstNameTextEdit.EditValue)
            Assert.Equal("Rossi", view.LastNameTextEdit.EditValue)
            Assert.Equal("0412 345 678", view.gvPhone.GetRowCellValue(0, "PhoneNo"))
            Assert.Equal("Knee pain", view.gvReferral2.GetRowCellValue(0, "ReferralDetails"))

            view.LastNameTextEdit.EditValue = "Rossi-Bianchi"
            ' Leaving the editor writes its value to the client, as when the user clicks Save.
            form.ValidateChildren()
            Assert.Empty(Dialogs.Answer(Sub() form.barbtnitmSave.PerformClick()))
        End Using
        Using s As New Session(XpoDefault.DataLayer)
            Assert.Equal("Rossi-Bianchi", s.GetObjectByKey(Of Client)(clientGUID).LastName)
        End Using
    End Sub

End Class
