Imports System.Windows.Forms
Imports DevExpress.Xpo
Imports vellaLix.Data
Imports vellaLix.UI

' The main window behind the licence check: it opens as My.MyApplication makes it the main form
' (the splash screen still up), and its items open the program's screens.
Public Class MainFormTests

    ' Logs in on a new database whose practice has its rooms, its documents folder set, and the
    ' spelling dictionary and client details layout (as the designer lays it out) that an
    ' installation keeps in the user files.
    Friend Shared Function LogInAtRooms(dbName As String) As Integer
        ProgramStart.LogIn(dbName)
        Dim rooms As Locations
        Using uow As New UnitOfWork(XpoDefault.DataLayer)
            rooms = New Locations(uow) With {.Location = "Rooms", .LocationTypeCode = "R"}
            uow.CommitChanges()
            ' As an installed database has them: the tables of the persistent classes, the views over them.
            ViewData.MakeTablesAndViews(uow)
        End Using
        Global.My.MyApplication.MPS.RemoteDocumentPath = IO.Path.GetTempPath()
        Dim dict = IO.Path.Combine(Global.My.MyApplication.MPS.UserFiles, "Dict")
        IO.Directory.CreateDirectory(dict)
        IO.File.WriteAllLines(IO.Path.Combine(dict, "en_AU.dic"), {"1", "clinic"})
        Dim layouts = IO.Directory.CreateDirectory(IO.Path.Combine(Global.My.MyApplication.MPS.UserFiles, "Layout")).FullName
        Using view As New ClientView
            view.ClientLayout.SaveLayoutToXml(IO.Path.Combine(layouts, "ClientDetailsLayout" & Global.My.MyApplication.MPS.PracticeType & ".xml"))
        End Using
        Return rooms.LocationID
    End Function

    ' Shows MainForm as the start does: the splash is up, and the main form is My.MyApplication's
    ' (the default instance, OnCreateMainForm). Returns the messages it showed.
    Friend Shared Function ShowMainForm(ByRef main As MainForm) As List(Of String)
        Dim splash As New SplashScreen
        splash.Show()
        main = Global.My.MyProject.Forms.MainForm
        Dim shown = main
        Return Dialogs.Answer(Sub()
                                  shown.Show()
                                  Application.DoEvents()
                              End Sub)
    End Function

    ' As the program closes it when it shuts down (MyApplication.ShutdownApplication).
    Friend Shared Sub CloseMainForm(main As MainForm)
        main.RemoveCloseDownHandlers()
        main.Close()
        main.Dispose()
    End Sub

    <Fact>
    Public Sub MainFormOpensWithRibbonNavBarDateNavigatorAndStatusBar()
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
