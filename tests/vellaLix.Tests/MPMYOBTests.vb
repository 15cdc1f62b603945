' Exports the practice's clients to a company file through MPMYOB.MYOBAPI and checks that running
' the export twice leaves a single customer. The company file is set up under a temp folder and
' its id is taken from the SDK's company-file list. MYOBAPI gets these settings after its shared
' data is cleared. The customers read back through the SDK's CustomerService must hold only the
' client's friendly id.
Imports CalteBex
Imports DevExpress.Xpo
Imports vellaLix.Data

' MPMYOB: the practice's clients exported to a MYOB company file (the SDK stand-in's folder).
Public Class MPMYOBTests

    <Fact>
    Public Sub NewCustomersAreExportedOnce()
        TestDatabase.CreateDatabase("vellaLixTestMYOB")
        XpoDefault.DataLayer = XpoDefault.GetDataLayer(Config.GetXPOConn, DB.AutoCreateOption.SchemaOnly)
        Using uow As New UnitOfWork(XpoDefault.DataLayer)
            Dim c As New Client(uow) With {.FirstName = "Ann", .LastName = "Lee", .FriendlyClientID = "C1"}
            uow.CommitChanges()
        End Using
        Dim server = IO.Path.Combine(IO.Path.GetTempPath, "vellaLixTestMYOB")
        If IO.Directory.Exists(server) Then IO.Directory.Delete(server, True)
        ' Clinic is the only subfolder, and GetRange below must return exactly one company file.
        IO.Directory.CreateDirectory(IO.Path.Combine(server, "Clinic"))
        Dim settings As New vellaLix.MPPresenter.MPSettings With {.MYOBUri = New Uri(server).AbsoluteUri, .MYOBUsername = "Administrator"}
        Dim api As New MYOB.AccountRight.SDK.ApiConfiguration(settings.MYOBUri)
        Dim companyFile = New MYOB.AccountRight.SDK.Services.CompanyFileService(api).GetRange().Single
        settings.MYOBFileID = companyFile.Id.ToString
        ' MYOBAPI is used through Shared members, so its data is cleared before this test's
        ' settings are assigned.
        MPMYOB.MYOBAPI.ClearData()
        MPMYOB.MYOBAPI.mpSettings = settings

        Dim customers = MPMYOB.MYOBAPI.GetCustomers()
        ' An empty string means the export reported no error.
        Assert.Equal("", MPMYOB.MYOBAPI.ExportCustomers(customers.DefaultView, False))
        ' The same view is exported again; the final check proves this adds no duplicate.
        Assert.Equal("", MPMYOB.MYOBAPI.ExportCustomers(customers.DefaultView, False))

        Dim inMYOB = New MYOB.AccountRight.SDK.Services.Contact.CustomerService(api).GetRange(companyFile, Nothing, New MYOB.AccountRight.SDK.CompanyFileCredentials("Administrator", "")).Items
        Assert.Equal({"C1"}, inMYOB.Select(Function(c) c.DisplayID).ToArray)
    End Sub

End Class
