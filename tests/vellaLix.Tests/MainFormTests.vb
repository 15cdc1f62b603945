' Opens MainForm after LogInAtRooms and checks its startup state and one ribbon item. With both
' startup screens enabled, the appointment book and client window become MDI children of MainForm,
' the splash screen is gone, and the nav bar and ribbon follow the client window. With both
' disabled, neither opens until the Clients button is clicked. ShowMainForm returns the
' message-box texts seen while opening, which must be empty, and CloseMainForm runs in Finally so
' a failed assertion still closes the form.
Imports System.Windows.Forms
Imports DevExpress.Xpo
Imports vellaLix.Data
Imports vellaLix.UI

' The main window behind the licence check: it opens as My.MyApplication makes it the main form
' (the splash screen still up), and its items open the program's screens.
Public Class MainFormTests

    <Fact>
    Public Sub MainFormOpensWithRibbonNavBarDateNavigatorAndStatusBar()
        ' The value LogInAtRooms returns is what the location bar item must show as its edit
        ' value.
        Dim rooms = LogInAtRooms("vellaLixTestMainForm")
        Global.My.MyApplication.MPS.RunStartupWizard = False
        Global.My.MyApplication.MPS.ShowAppointmentBookOnStartup = True
        Global.My.MyApplication.MPS.ShowClientDetailsOnStartup = True
        Dim main As MainForm = Nothing
        Dim said = ShowMainForm(main)
        Try
            Assert.Empty(said)
            Assert.True(main.Visible)
            Assert.Null(Application.OpenForms("SplashScreen"))
            Assert.Equal(Today, main.DateNavigator1.DateTime)
            ' The date navigator is bound to the scheduler of the appointment book reached through
            ' MainForm.ApptBook.
            Assert.Same(MainForm.ApptBook.schAppointments, main.DateNavigator1.SchedulerControl)
            ' The client window came last: the nav bar and the ribbon follow it.
            Assert.True(main.NavBarControlMain.Groups("navgrpClients").Expanded)
            Assert.Same(main.pgeClients, main.RibbonControl1.SelectedPage)
            Assert.Equal(rooms, CInt(main.baritmLocation.EditValue))
            Assert.Same(main, Application.OpenForms("AppointmentBookView").MdiParent)
            Assert.Same(main, Application.OpenForms("ClientForm").MdiParent)
        Finally
            CloseMainForm(main)
        End Try
    End Sub

    <Fact>
    Public Sub ClientsItemOpensTheClientWindowInsideMainForm()
        LogInAtRooms("vellaLixTestMainFormClients")
        Global.My.MyApplication.MPS.RunStartupWizard = False
        Global.My.MyApplication.MPS.ShowAppointmentBookOnStartup = False
        Global.My.MyApplication.MPS.ShowClientDetailsOnStartup = False
        Dim main As MainForm = Nothing
        Dim said = ShowMainForm(main)
        Try
            Assert.Null(Application.OpenForms("AppointmentBookView"))
            Assert.Null(Application.OpenForms("ClientForm"))
            ' Dialogs.Answer collects any message-box texts shown during the click, and they join
            ' the startup ones before the empty check.
            said.AddRange(Dialogs.Answer(Sub() main.barbtnitmClients.PerformClick()))
            Assert.Empty(said)
            Dim client = Application.OpenForms("ClientForm")
            Assert.True(client.Visible)
            Assert.Same(main, client.MdiParent)
        Finally
            CloseMainForm(main)
        End Try
    End Sub

End Class
