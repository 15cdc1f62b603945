Imports CalteBex
Imports DevExpress.Xpo

' The tests share one database, XPO's default data layer and the registry settings: run them one at a time.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

' The program's data goes through XPO's default data layer to the local database that Config names.
Public Class XpoTests

    ' Points the local database settings at this machine, makes the database afresh and sets the
    ' data layer as MyApplication.SetXPODefaults does.
    Friend Shared Sub UseFreshDatabase()
        My.Computer.Registry.SetValue(Config.RegistryBase_User, "localsqlserver", "127.0.0.1")
        My.Computer.Registry.SetValue(Config.RegistryBase_User, "localdbname", "vellalix_xpotests")
        Config.DropAndCreateLocalSQLDatabase()
        XpoDefault.DataLayer = XpoDefault.GetDataLayer(Config.GetXPOConn, DB.AutoCreateOption.SchemaOnly)
    End Sub

    <Fact>
    Public Sub NextInvoiceIDIsOneOnEmptyTableThenMaxPlusOne()
        UseFreshDatabase()
        Dim uow As New UnitOfWork(XpoDefault.DataLayer)
        uow.ExecuteNonQuery("CREATE TABLE Invoices_ (InvoiceID int NOT NULL, LocationID int NULL)")
        Assert.Equal(1, Config.GetNextInvoiceID)
        uow.ExecuteNonQuery("INSERT INTO Invoices_ (InvoiceID, LocationID) VALUES (@p0, @p1)",
                            New DB.QueryParameterCollection(New DevExpress.Data.Filtering.OperandValue(41), New DevExpress.Data.Filtering.OperandValue(2)))
        Assert.Equal(42, Config.GetNextInvoiceID)
    End Sub

End Class
