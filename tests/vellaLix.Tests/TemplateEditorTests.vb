Imports System.Windows.Forms
Imports DevExpress.Xpo
Imports DevExpress.XtraScheduler
Imports vellaLix.Data
Imports vellaLix.UI

' The daily appointment list (ApptBook_DailyReport with its AppointmentDayList DataSet) and the
' template editor (TemplateEditorDX), both of 001.
Public Class TemplateEditorTests

    ' The daily list is ui-apptbook's (ApptBook_DailyReport): its test waits there, out of the run
    ' here (the Address table it reads is not made yet).
    ' <Fact>
    ' Public Sub DailyListFillsOnlyTheDaysClientsWithTheirPhonesAndReferrers()
    '     TestDatabase.CreateDatabase("vellaLixTestDayList")
    '     TestDatabase.CreateFirstUser()
    '     Dim mia, ken As Client
    '     Dim referral As Referral
    '     Using uow As New UnitOfWork(XpoDefault.DataLayer)
    '         Dim mobile As New PhoneType(uow) With {.PhoneType_ = "Mobile", .IsMobilePhoneType = True}
    '         mia = New Client(uow) With {.FirstName = "Mia", .LastName = "Rossi"}
    '         mia.Phones.Add(New Phone(uow) With {.PhoneNo = "0412 345 678", .PhoneType = mobile})
    '         ken = New Client(uow) With {.FirstName = "Ken", .LastName = "Ito"}
    '         ken.Phones.Add(New Phone(uow) With {.PhoneNo = "0298 765 432", .PhoneType = mobile})
    '         referral = New Referral(uow) With {.ReferralDate = Today, .Referrers = New Referrers(uow) With {.ReferrerLastName = "Lee"}}
    '         mia.Referrals.Add(referral)
    '         uow.CommitChanges()
    '     End Using
    '
    '     ' Mia sees practitioner 1 today; Ken sees practitioner 2, so he is not on the list.
    '     Dim storage As New SchedulerStorage()
    '     For Each visit In {New With {.Who = mia, .Practitioner = 1}, New With {.Who = ken, .Practitioner = 2}}
    '         Dim apt = storage.CreateAppointment(AppointmentType.Normal, Today.AddHours(9), TimeSpan.FromMinutes(30))
    '         apt.ResourceId = visit.Practitioner
    '         apt.CustomFields("Client") = visit.Who
    '         If visit.Who Is mia Then apt.CustomFields("AppointmentReferralGUID") = referral
    '         storage.Appointments.Add(apt)
    '     Next
    '
    '     Dim report As New ApptBook_DailyReport(Today, 1, "Default User", storage)
    '     report.CreateDocument()
    '     Dim list = DirectCast(report.DataSource, AppointmentDayList)
    '     Assert.Equal(mia.ClientGUID, list.Appointments.Single().ClientGUID)
    '     Assert.Equal("Rossi", list.Client.Single().LastName)
    '     Assert.Equal("0412 345 678", list.Phone.Single().PhoneNo)
    '     Assert.Equal("Mobile", list.PhoneType.Single().PhoneType)
    '     Assert.Equal("Lee", list.Referrers.Single().ReferrerLastName)
    ' End Sub

    ' The template editor from the main window's ribbon (Template Editor), as the program opens it.
    <Fact>
    Public Sub TemplateEditorOpensFromTheMainWindowWithItsRibbonAndEditor()
        InvoiceViewTests.LogInAtPractice("vellaLixTestTemplateEditor")
        Dim main = InvoiceViewTests.ShowMainForm()
        Try
            Assert.Empty(Dialogs.Answer(Sub() main.baritmTemplateEditor.PerformClick()))
            Using editor = Application.OpenForms.OfType(Of TemplateEditorDX)().Single()
                Dim ribbon = DirectCast(editor.Controls.Find("RibbonControl", True).Single(), DevExpress.XtraBars.Ribbon.RibbonControl)
                Assert.Contains(ribbon.Pages.Cast(Of DevExpress.XtraBars.Ribbon.RibbonPage)(), Function(p) TypeOf p Is DevExpress.XtraRichEdit.UI.FileRibbonPage)
                Assert.Single(editor.Controls.Find("RichEditControl", True))
            End Using
        Finally
            InvoiceViewTests.CloseMainForm()
        End Try
    End Sub

End Class
