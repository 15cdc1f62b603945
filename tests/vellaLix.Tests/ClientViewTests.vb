' Opens a seeded client through MainForm.GetClientView and checks that the embedded view's editors
' and grids show its name, phone and referral. It then changes the last name and saves with the
' form's Save button. After the main window is disposed, a new Session reads the stored last name
' back.
Imports DevExpress.Xpo
Imports vellaLix.Data
Imports vellaLix.UI

' ClientView (001): the client-details screen inside ClientForm, built by its InitializeComponent
' (ClientView.15.Designer.vb), opened from MainForm as the program opens it.
Public Class ClientViewTests

    <Fact>
    Public Sub ClientFormShowsTheClientAndSavesItsLastName()
        ProgramStart.LogInAtRooms("vellaLixTestClientView")
        Dim clientGUID As Guid
        Using uow As New UnitOfWork(XpoDefault.DataLayer)
            Dim c As New Client(uow) With {.FirstName = "Mia", .LastName = "Rossi", .ClientEntryTypeID = CEntryType.CurrentClient}
            c.Phones.Add(New Phone(uow) With {.PhoneNo = "0412 345 678"})
            ' The referral gives gvReferral2 a row to check alongside the phone grid.
            c.Referrals.Add(New Referral(uow) With {.ReferralDate = Today, .ReferralDetails = "Knee pain"})
            uow.CommitChanges()
            clientGUID = c.ClientGUID
        End Using

        ' This call returns the form itself, and Using disposes it at End Using, before the
        ' database is read back.
        Using main = ProgramStart.ShowMainForm()
            Assert.Empty(Dialogs.Answer(Sub() main.GetClientView(clientGUID)))
            Dim form = DirectCast(System.Windows.Forms.Application.OpenForms("ClientForm"), ClientForm)
            Dim view = form.cControl
            Assert.Equal("Mia", view.FirstNameTextEdit.EditValue)
            Assert.Equal("Rossi", view.LastNameTextEdit.EditValue)
            Assert.Equal("0412 345 678", view.gvPhone.GetRowCellValue(0, "PhoneNo"))
            ' Row 0 is the single seeded referral and phone in each grid.
            Assert.Equal("Knee pain", view.gvReferral2.GetRowCellValue(0, "ReferralDetails"))

            view.LastNameTextEdit.EditValue = "Rossi-Bianchi"
            ' Leaving the editor writes its value to the client, as when the user clicks Save.
            form.ValidateChildren()
            ' Save is expected to raise no dialog for this valid change.
            Assert.Empty(Dialogs.Answer(Sub() form.barbtnitmSave.PerformClick()))
        End Using
        Using s As New Session(XpoDefault.DataLayer)
            ' Read in a new Session after the window is gone, so the value must have been
            ' committed.
            Assert.Equal("Rossi-Bianchi", s.GetObjectByKey(Of Client)(clientGUID).LastName)
        End Using
    End Sub

End Class
