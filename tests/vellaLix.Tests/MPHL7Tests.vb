Imports CalteBex
Imports DevExpress.Xpo
Imports vellaLix.Data

' MPHL7: a letter sent securely as an HL7 REF^I12 referral message.
Public Class MPHL7Tests

    <Fact>
    Public Sub VelviTiaWritesAReferralMessageFileForALetter()
        TestDatabase.CreateDatabase("vellaLixTestHL7")
        XpoDefault.DataLayer = XpoDefault.GetDataLayer(Config.GetXPOConn, DB.AutoCreateOption.SchemaOnly)
        Dim dropFolder = IO.Path.Combine(IO.Path.GetTempPath, "vellaLixTestHL7Drop")
        If IO.Directory.Exists(dropFolder) Then IO.Directory.Delete(dropFolder, True)
        IO.Directory.CreateDirectory(dropFolder)
        Using uow As New UnitOfWork(XpoDefault.DataLayer)
            Dim sender As New Users(uow) With {.UserFirstName = "Pat", .UserLastName = "Kim", .UserVelviTiaID = "PK1"}
            sender.ProviderDetails.Add(New ProviderDetails(uow) With {.ProviderNumber = "2426621B"})
            Dim recipient As New Referrers(uow) With {.ReferrerFirstName = "Jo", .ReferrerLastName = "Reed", .VelviTiaUserID = "12345678901", .ReferrerSuburb = "Sydney"}
            Dim client As New Client(uow) With {.FirstName = "Ann", .LastName = "Lee", .FriendlyClientID = "C7"}
            uow.CommitChanges()

            Dim result = New MPHL7.HL7_VelviTia().ProcessREFI12(client, recipient, sender, "Main Clinic", "VelviTia", "AU",
                Guid.NewGuid.ToString, "{\rtf1 Dear Jo}", "Dear Jo," & vbCrLf & "A|B", dropFolder)

            Assert.Equal("OK", result)
            Dim message = IO.File.ReadAllText(IO.Directory.GetFiles(dropFolder, "Ann_Lee*.hl7").Single)
            Assert.StartsWith("MSH|^~\&|BpAllied|Main Clinic|VelviTia|Sydney|", message)
            Assert.Contains("|Reed^Jo", message)
            Assert.Contains("Dear Jo,\.br\A\F\B", message)
        End Using
    End Sub

End Class
