' Exercises two MPHL7 senders of a client letter. HL7_VelviTia.ProcessREFI12 builds a referral
' message from a sender with a provider number, a referrer and a client, and writes it to a drop
' folder as an .hl7 file named after the client. HL7_ArgusWeb is initialised with a folder's file
' URI that holds an address book. It is searched by surname and sends a wrapped letter, which
' lands as XML in an Outbox subfolder. Each test starts from a fresh database and an emptied temp
' folder.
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
        ' Emptying the folder first is what lets the Single lookup below find exactly this run's
        ' file.
        If IO.Directory.Exists(dropFolder) Then IO.Directory.Delete(dropFolder, True)
        IO.Directory.CreateDirectory(dropFolder)
        Using uow As New UnitOfWork(XpoDefault.DataLayer)
            Dim sender As New Users(uow) With {.UserFirstName = "Pat", .UserLastName = "Kim", .UserVelviTiaID = "PK1"}
            sender.ProviderDetails.Add(New ProviderDetails(uow) With {.ProviderNumber = "2426621B"})
            Dim recipient As New Referrers(uow) With {.ReferrerFirstName = "Jo", .ReferrerLastName = "Reed", .VelviTiaUserID = "12345678901", .ReferrerSuburb = "Sydney"}
            Dim client As New Client(uow) With {.FirstName = "Ann", .LastName = "Lee", .FriendlyClientID = "C7"}
            uow.CommitChanges()

            ' Both the RTF and the plain-text form of the letter are passed; the plain text, with
            ' a line break and a pipe, is what the assertions look for.
            Dim result = New MPHL7.HL7_VelviTia().ProcessREFI12(client, recipient, sender, "Main Clinic", "VelviTia", "AU",
                Guid.NewGuid.ToString, "{\rtf1 Dear Jo}", "Dear Jo," & vbCrLf & "A|B", dropFolder)

            Assert.Equal("OK", result)
            Dim message = IO.File.ReadAllText(IO.Directory.GetFiles(dropFolder, "Ann_Lee*.hl7").Single)
            ' In the message header the fixed sending application comes first, then the clinic
            ' name as sending facility, the receiving application passed in, and the referrer's
            ' suburb as receiving facility.
            Assert.StartsWith("MSH|^~\&|BpAllied|Main Clinic|VelviTia|Sydney|", message)
            Assert.Contains("|Reed^Jo", message)
            ' HL7 escaping turns the CRLF into \.br\ and the pipe, which is the field separator,
            ' into \F\, so the letter text cannot split fields.
            Assert.Contains("Dear Jo,\.br\A\F\B", message)
        End Using
    End Sub

    <Fact>
    Public Sub ArgusSendsALetterToAnAddressBookEntry()
        TestDatabase.CreateDatabase("vellaLixTestArgus")
        XpoDefault.DataLayer = XpoDefault.GetDataLayer(Config.GetXPOConn, DB.AutoCreateOption.SchemaOnly)
        Dim service = IO.Path.Combine(IO.Path.GetTempPath, "vellaLixTestArgus")
        If IO.Directory.Exists(service) Then IO.Directory.Delete(service, True)
        IO.Directory.CreateDirectory(service)
        ' A single pipe-delimited address-book row; the test relies on the search yielding service
        ' key 12 and practitioner key 345 from it.
        IO.File.WriteAllText(IO.Path.Combine(service, "addressbook.txt"), "12|Bay Clinic|Physio|Jo|Reed|345|true|jo.reed@argus|||")
        Dim letter = IO.Path.Combine(service, "Ann_Lee.rtf")
        IO.File.WriteAllText(letter, "{\rtf1 Dear Jo}")
        Using uow As New UnitOfWork(XpoDefault.DataLayer)
            Dim client As New Client(uow) With {.FirstName = "Ann", .LastName = "Lee", .FriendlyClientID = "C7"}
            Dim argus As New MPHL7.HL7_ArgusWeb
            ' Init takes the service folder's file URI as its service address.
            Assert.True(argus.Init("clinic", "secret", New Uri(service).AbsoluteUri, ""))
            Dim found As New List(Of MPHL7.ArgusResultsFinal.ServicePractitioner)
            ' "re" matches the surname Reed; the search fills the list passed in, which must end
            ' with one entry.
            argus.SearchArgus("re", MPHL7.HL7_ArgusWeb.ArgusSearchType.LastName, found)

            Dim address = found.Single.service_foreign_key & "-" & found.Single.prac_foreign_key
            Assert.Equal("OK", argus.SendWrappedMessage("Pat Kim", "pat@argus", "Lee, Ann", client, "N/A", "Correspondence", "01/02/2026", address, "Jo Reed", letter))
            ' The sent message is read back as the only XML file in the Outbox subfolder, and its
            ' to element carries the address built above.
            Dim sent = XDocument.Load(IO.Directory.GetFiles(IO.Path.Combine(service, "Outbox"), "*.xml").Single)
            Assert.Equal("12-345", sent.Root.Element("to").Attribute("address").Value)
        End Using
    End Sub

End Class
