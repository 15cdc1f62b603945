Imports CalteBex
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering

' The program's data goes through XPO's default data layer to the local database that Config names.
Public Class XpoTests

    ' A fresh database from the shipped script, with the data layer set as MyApplication.SetXPODefaults does.
    Private Shared Sub UseNewDatabase(dbName As String)
        TestDatabase.CreateDatabase(dbName)
        XpoDefault.DataLayer = XpoDefault.GetDataLayer(Config.GetXPOConn, DB.AutoCreateOption.SchemaOnly)
    End Sub

    <Fact>
    Public Sub NextInvoiceIDIsOneOnEmptyTableThenMaxPlusOne()
        UseNewDatabase("vellaLixTestXpoInvoiceID")
        Assert.Equal(1, Config.GetNextInvoiceID)
        Dim uow As New UnitOfWork(XpoDefault.DataLayer)
        uow.ExecuteNonQuery("INSERT INTO Invoices_ (InvoiceID, LocationID) VALUES (@p0, @p1)",
                            New DB.QueryParameterCollection(New OperandValue(41), New OperandValue(2)))
        Assert.Equal(42, Config.GetNextInvoiceID)
    End Sub

End Class
