' Builds an HL7 2.3.1 REF^I12 referral message with NHapi from a client, a sending user and a
' recipient, writes it as a UTF-8 file into a drop folder, and separately queries a provider
' lookup REST service over HTTP. ProcessREFI12 fills the MSH, RF1, PID, two PRD groups, PV1, OBR
' and two OBX segments, takes the home address from the nested HomeAddress class and titles from
' GetTitle, then pipe-encodes the message and writes it to a file. SearchByName and SearchByID
' build a URL from the server and port given to the constructor and pass it to MakeRequest.
' MakeRequest reads the body through ReadResponse and deserialises the JSON into the public
' MOSearchResult field. Each public method reports failure as a returned string rather than an
' exception, so callers must check for "OK" before reading MOSearchResult or the drop folder.
Option Strict On
Imports System.Net

Public Class HL7_VelviTia

    ''' <summary>
    ''' Server host and port for the lookup URLs; they stay Nothing when the parameterless
    ''' constructor is used.
    ''' </summary>
    Private _capricornHTTPPort As String
    Private _capricornServer As String
    Private Const BpAlliedApplicationGUID As String = "8f3a09ad-1fbe-46ce-a9e8-ec6440d1526b"

    ''' <summary>
    ''' URL templates where {0} is the server, {1} the port and {2} the search value, filled by
    ''' String.Format in SearchByID and SearchByName.
    ''' </summary>
    Dim searchByIDBaseURL As String = "http://{0}:{1}/rest/provider/lookup/byid?ID={2}"
    Dim searchByNameBaseURL As String = "http://{0}:{1}/rest/provider/lookup/byname?FAMILYNAME={2}"

    ''' <summary>
    ''' Holds the last deserialised lookup result; MakeRequest replaces it only on a successful
    ''' response without "ERROR:", so after a failed search it still holds the previous result.
    ''' </summary>
    Public MOSearchResult As MOSearchResult

    Public Sub New()

    End Sub

    Public Sub New(CapricornServer As String, CapricornHTTPPort As String)
        _capricornServer = CapricornServer
        _capricornHTTPPort = CapricornHTTPPort
    End Sub

    ''' <summary>
    ''' Holds the client's home address in plain strings so ProcessREFI12 can copy non-empty parts
    ''' into PID address fields.
    ''' </summary>
    Private Class HomeAddress
        Property AddressLine1 As String
        Property AddressLine2 As String
        Property Town_City As String
        Property Postcode As String
        Property Country As String
        Property State As String

        Sub New()

        End Sub

        ''' <summary>
        ''' Walks every address and copies fields from each one whose type GUID matches the home
        ''' type; if several match, later ones overwrite earlier fields, but only fields that are
        ''' present.
        ''' </summary>
        Friend Sub GetHomeAddress(AddressList As DevExpress.Xpo.XPCollection(Of vellaLix.Data.Address))
            Dim HomeAddressTypeGuid = GetHomeAddressTypeGUID()
            If IsNothing(HomeAddressTypeGuid) Then

            Else
                For Each adr As vellaLix.Data.Address In AddressList
                    ' Home addresses are matched by the GUID of the address type named 'Home', not
                    ' by comparing type names on each address.
                    If adr.AddressType.AddressTypeGUID.Equals(HomeAddressTypeGuid) Then
                        'this is the home address
                        If Not IsDBNull(adr.AddressLine1) AndAlso Not IsNothing(adr.AddressLine1) Then
                            Me.AddressLine1 = adr.AddressLine1
                        End If
                        If Not IsDBNull(adr.AddressLine2) AndAlso Not IsNothing(adr.AddressLine2) Then
                            Me.AddressLine2 = adr.AddressLine2
                        End If
                        ' Town, state and postcode all come from the linked postcode record; if
                        ' the postcode exists but its suburb is DBNull, all three are reset to
                        ' empty strings, so the PID fields for them are then left unset.
                        If Not IsDBNull(adr.Postcode) AndAlso Not IsNothing(adr.Postcode) Then
                            Dim PC As vellaLix.Data.Postcode = adr.Postcode
                            If Not IsNothing(PC) AndAlso Not IsDBNull(PC.Suburb) Then
                                Me.Town_City = PC.Suburb
                                Me.State = PC.StateRegion.StateRegion
                                Me.Postcode = PC.Postcode_
                            Else
                                Me.Town_City = String.Empty
                                Me.State = String.Empty
                                Me.Postcode = String.Empty
                            End If
                        End If
                    End If
                Next
            End If
        End Sub

        ''' <summary>
        ''' Queries address types whose AddressType_ is 'Home' in a fresh UnitOfWork and returns the
        ''' GUID of the first match, or Nothing when none match.
        ''' </summary>
        Private Function GetHomeAddressTypeGUID() As Guid
            Dim uow As New DevExpress.Xpo.UnitOfWork
            Dim AddressTypes As New DevExpress.Xpo.XPCollection(Of vellaLix.Data.AddressType)(uow, DevExpress.Data.Filtering.CriteriaOperator.Parse("AddressType_ = 'Home'"))
            If AddressTypes.Count > 0 Then
                Return AddressTypes(0).AddressTypeGUID
            Else
                Return Nothing
            End If
        End Function

    End Class

    ''' <summary>
    ''' Returns String.Empty when recipient is Nothing, "OK" after the file is written, or the
    ''' exception message when any step fails, including a missing sender provider detail or a file
    ''' error. The country code parameter is not used; MSH carries "AU" instead.
    ''' </summary>
    Public Function ProcessREFI12(client As vellaLix.Data.Client,
                               recipient As vellaLix.Data.Referrers,
                               sender As vellaLix.Data.Users,
                               FromLocation As String,
                                          ReceivingApp As String,
                                          CountryCode As String,
                                          MessageGUIDString As String,
                                          rtfDoc As String,
                                          plainTextDoc As String,
                                          MO_DropFolder As String) As String

        'REF_I12 ====================================================================================================


        If IsNothing(recipient) Then
            Return String.Empty
        Else

            Dim Result As String = ""

            Try

                Dim tz As TimeZone = TimeZone.CurrentTimeZone
                Dim dateWithTimeZone = Date.Now
                Dim dateString As String = Format(dateWithTimeZone, "yyyyMMdd_HHmmss")
                Dim UTCoffset As String = String.Empty
                Dim Offset As TimeSpan = tz.GetUtcOffset(dateWithTimeZone)

                ' Turns the UTC offset into HL7 form: "10:00:00" becomes "100000", gets a "+"
                ' prefix because it is not negative, and the trailing seconds are cut to give
                ' "+1000"; "-05:00:00" becomes "-0500".
                UTCoffset = Replace(Offset.ToString, ":", "")
                If Not Left(UTCoffset, 1) = "-" Then UTCoffset = "+" & UTCoffset
                UTCoffset = Mid(UTCoffset, 1, Len(UTCoffset) - 2)

                ' Local time without separators; RF1, OBR and the offset-bearing MSH timestamp all
                ' use this same moment.
                Dim dtm As String = Format(dateWithTimeZone, "yyyyMMddHHmmss")

                'add the offset from the local time to the base UTC time ("+/-0100")
                Dim dtmWithOffset As String = dtm & UTCoffset

                'UNIX style DTM
                Offset = dateWithTimeZone - New DateTime(1970, 1, 1, 0, 0, 0)
                ' Seconds since 1970 taken from the local Date.Now, used only to make the output
                ' file name distinct.
                Dim unixDtm As Int64 = CLng(Offset.TotalSeconds)

                ' The RTF is base64 encoded so its backslashes and braces cannot clash with the
                ' HL7 delimiters; the plain text stays readable and is escaped instead.
                If Not String.IsNullOrEmpty(rtfDoc) Then rtfDoc = HL7FormattedTextParser.Base64Encode(rtfDoc)
                If Not String.IsNullOrEmpty(plainTextDoc) Then
                    'need to add ESCAPE ("\") characters for REF
                    plainTextDoc = plainTextDoc.Replace("\", "\E\")
                    'need to remove any invalid characters that could be in the HL7 message
                    plainTextDoc = HL7FormattedTextParser.RemoveInvalidChars(plainTextDoc)
                End If

                ' NHapi's v2.3.1 REF_I12 structure creates each segment and repetition on first
                ' access, so the getters below with indexes 0 and 1 add groups as they go.
                Dim RefMessage As New NHapi.Model.V231.Message.REF_I12

                'MSH 
                With RefMessage.MSH
                    .MessageType.MessageType.Value = "REF"
                    .MessageType.TriggerEvent.Value = "I12"
                    .MessageType.MessageStructure.Value = "REF_I12"
                    .FieldSeparator.Value = "|"
                    .SendingApplication.NamespaceID.Value = "BpAllied"
                    .SendingFacility.NamespaceID.Value = FromLocation
                    .ReceivingApplication.NamespaceID.Value = ReceivingApp
                    ' The receiving facility is the recipient's suburb rather than an identifier.
                    .ReceivingFacility.NamespaceID.Value = recipient.ReferrerSuburb

                    ' These encoding characters must match the EncodingCharacters passed to
                    ' PipeParser.Encode further down.
                    .EncodingCharacters.Value = "^~\&"
                    .VersionID.VersionID.Value = "2.3.1"

                    'add the DTM with the local TZ offset in it (EG: "20100907190100+1000")
                    .DateTimeOfMessage.TimeOfAnEvent.Value = dtmWithOffset

                    ' The caller's GUID string is the control ID, so each call should get a new
                    ' one.
                    .MessageControlID.Value = MessageGUIDString

                    .ProcessingID.ProcessingID.Value = "P"
                    .CountryCode.Value = "AU"
                End With


                'retrieve the velvitia GUID that represents BP Allied
                Dim VelviTiaUniversalID As String = CalteBex.Config.GetRegistryValue("VelviTiaUniversalID")

                ' The yyyyMMdd_HHmmss stamp, for example "..._093000" for 9:30 am, serves as the
                ' referral identifier here and as the filler order number in OBR, paired with the
                ' registry-held universal ID.
                With RefMessage.RF1
                    .OriginatingReferralIdentifier.EntityIdentifier.Value = dateString
                    .OriginatingReferralIdentifier.NamespaceID.Value = "BpAllied"
                    .OriginatingReferralIdentifier.UniversalID.Value = VelviTiaUniversalID
                    .OriginatingReferralIdentifier.UniversalIDType.Value = "GUID"

                    .ReferralStatus.Identifier.Value = "A"
                    .ReferralStatus.Text.Value = "Accepted"
                    .ReferralStatus.NameOfCodingSystem.Value = "HL70283"

                    .ReferralPriority.Identifier.Value = "R"
                    .ReferralPriority.Text.Value = "Routine"
                    .ReferralPriority.NameOfCodingSystem.Value = "HL70280"

                    .ReferralType.Identifier.Value = "GRF"
                    .ReferralType.Text.Value = "General Referral"
                    .ReferralType.NameOfCodingSystem.Value = "HL70281"

                    .ReferralCategory.Identifier.Value = "LET"
                    .ReferralCategory.Text.Value = "LETTER"
                    .ReferralCategory.NameOfCodingSystem.Value = "HL70282"

                    .EffectiveDate.TimeOfAnEvent.Value = dtm
                End With

                'PID
                With RefMessage.PID()
                    .SetIDPID.Value = "1"
                    .PatientID.ID.Value = client.FriendlyClientID
                    .PatientID.AssigningAuthority.NamespaceID.Value = "BpAllied"
                    .PatientID.AssigningFacility.NamespaceID.Value = FromLocation
                    ' Each name part is set only when the field is not DBNull, so a missing value
                    ' leaves the HL7 component empty rather than failing.
                    If Not IsDBNull(client.LastName) Then .GetPatientName(0).FamilyLastName.FamilyName.Value = client.LastName
                    If Not IsDBNull(client.FirstName) Then .GetPatientName(0).GivenName.Value = client.FirstName
                    If Not IsDBNull(client.ClientTitleGUID) Then .GetPatientName(0).PrefixEgDR.Value = GetTitle(client.ClientTitleGUID)
                    If Not IsDBNull(client.DateOfBirth) Then
                        ' A DateTime.MinValue birth date counts as unknown and is omitted;
                        ' SetShortDate writes only the date part.
                        If Not client.DateOfBirth.Equals(DateTime.MinValue) Then .DateTimeOfBirth.TimeOfAnEvent.SetShortDate(client.DateOfBirth)
                    End If
                    If Not IsDBNull(client.Gender) Then .Sex.Value = client.Gender

                    'address - hard code home type
                    Dim Ha As New HomeAddress
                    ' Only the home-typed address is sent; other address types on the client are
                    ' ignored.
                    Ha.GetHomeAddress(client.Addresses)
                    If Not String.IsNullOrEmpty(Ha.AddressLine1) Then .GetPatientAddress(0).StreetAddress.Value = Ha.AddressLine1
                    If Not String.IsNullOrEmpty(Ha.AddressLine2) Then .GetPatientAddress(0).OtherDesignation.Value = Ha.AddressLine2
                    If Not String.IsNullOrEmpty(Ha.Town_City) Then .GetPatientAddress(0).City.Value = Ha.Town_City
                    If Not String.IsNullOrEmpty(Ha.State) Then .GetPatientAddress(0).StateOrProvince.Value = Ha.State
                    If Not String.IsNullOrEmpty(Ha.Postcode) Then .GetPatientAddress(0).ZipOrPostalCode.Value = Ha.Postcode

                End With

                'PROVIDER
                With RefMessage.GetPROVIDER(0).PRD
                    ' The first provider group is the sender, carrying both the authoring and
                    ' referring roles as two repetitions of the role field.
                    .GetProviderRole(0).Identifier.Value = "AP"
                    .GetProviderRole(0).Text.Value = "Authoring Provider"
                    .GetProviderRole(0).NameOfCodingSystem.Value = "HL70286"

                    .GetProviderRole(1).Identifier.Value = "RP"
                    .GetProviderRole(1).Text.Value = "Referring Provider"
                    .GetProviderRole(1).NameOfCodingSystem.Value = "HL70286"

                    ' The sender's name is written without DBNull checks, unlike the title on the
                    ' next lines, which is looked up only when its GUID is not DBNull.
                    .GetProviderName(0).FamilyLastName.FamilyName.Value = sender.UserLastName 'user that is SENDING the referral
                    .GetProviderName(0).GivenName.Value = sender.UserFirstName
                    .GetProviderName(0).MiddleInitialOrName.Value = ""
                    If Not IsDBNull(sender.UserTitleGUID) Then .GetProviderName(0).PrefixEgDR.Value = GetTitle(sender.UserTitleGUID)
                    .GetProviderIdentifiers(0).TypeOfIDNumber.Value = "PROV#"
                    .GetProviderIdentifiers(0).IDNumber.Value = sender.UserVelviTiaID
                End With

                ' The second provider group is the recipient, marked both as intended recipient
                ' and as referred-to provider.
                With RefMessage.GetPROVIDER(1).PRD
                    .GetProviderRole(0).Identifier.Value = "IR"
                    .GetProviderRole(0).Text.Value = "Intended Recipient"
                    .GetProviderRole(0).NameOfCodingSystem.Value = "HL70286"

                    .GetProviderRole(1).Identifier.Value = "RT"
                    .GetProviderRole(1).Text.Value = "Referred to Provider"
                    .GetProviderRole(1).NameOfCodingSystem.Value = "HL70286"

                    .GetProviderName(0).FamilyLastName.FamilyName.Value = recipient.ReferrerLastName
                    .GetProviderName(0).GivenName.Value = recipient.ReferrerFirstName
                    .GetProviderName(0).MiddleInitialOrName.Value = ""
                    .GetProviderName(0).PrefixEgDR.Value = recipient.ReferrerTitleDescription
                    If Not IsDBNull(recipient.ReferrerTitleDescription) Then .GetProviderName(0).PrefixEgDR.Value = recipient.ReferrerTitleDescription
                    .GetProviderIdentifiers(0).TypeOfIDNumber.Value = "PROV#"
                    .GetProviderIdentifiers(0).IDNumber.Value = recipient.VelviTiaUserID
                End With

                'PATIENT_VISIT - doctor involved; could be shortcut eg referring doctor
                With RefMessage.PATIENT_VISIT.PV1
                    ' In PV1 both the referring and consulting doctor slots are filled with the
                    ' recipient's details.
                    .SetIDPV1.Value = "1"
                    .GetReferringDoctor(0).IDNumber.Value = recipient.VelviTiaUserID
                    .GetReferringDoctor(0).FamilyLastName.FamilyName.Value = recipient.ReferrerLastName
                    .GetReferringDoctor(0).GivenName.Value = recipient.ReferrerFirstName
                    If Not (IsNothing(recipient.ReferrerTitleDescription) Or IsDBNull(recipient.ReferrerTitleDescription)) Then .GetReferringDoctor(0).PrefixEgDR.Value = recipient.ReferrerTitleDescription
                    ' The ID length picks the assigning authority: an 11-character ID is tagged
                    ' "VelviTia" with the registry universal ID, and any other length, including
                    ' an empty or Nothing ID (Len gives 0), is tagged "AUSHICPR".
                    If Len(recipient.VelviTiaUserID) = 11 Then
                        'VelviTia
                        .GetReferringDoctor(0).AssigningAuthority.NamespaceID.Value = "VelviTia"
                        .GetReferringDoctor(0).AssigningAuthority.UniversalID.Value = VelviTiaUniversalID
                        .GetReferringDoctor(0).AssigningAuthority.UniversalIDType.Value = "GUID"
                    Else
                        'AUSHICPR
                        .GetReferringDoctor(0).AssigningAuthority.NamespaceID.Value = "AUSHICPR"
                    End If
                    .GetReferringDoctor(0).NameTypeCode.Value = "L"
                    .GetReferringDoctor(0).IdentifierTypeCode.Value = "UPIN"

                    ' The same length rule and fields are repeated for the consulting doctor.
                    .GetConsultingDoctor(0).IDNumber.Value = recipient.VelviTiaUserID
                    .GetConsultingDoctor(0).FamilyLastName.FamilyName.Value = recipient.ReferrerLastName
                    .GetConsultingDoctor(0).GivenName.Value = recipient.ReferrerFirstName
                    If Not (IsNothing(recipient.ReferrerTitleDescription) Or IsDBNull(recipient.ReferrerTitleDescription)) Then .GetConsultingDoctor(0).PrefixEgDR.Value = recipient.ReferrerTitleDescription
                    If Len(recipient.VelviTiaUserID) = 11 Then
                        'VelviTia
                        .GetConsultingDoctor(0).AssigningAuthority.NamespaceID.Value = "VelviTia"
                        .GetConsultingDoctor(0).AssigningAuthority.UniversalID.Value = VelviTiaUniversalID
                        .GetConsultingDoctor(0).AssigningAuthority.UniversalIDType.Value = "GUID"
                    Else
                        'AUSHICPR
                        .GetConsultingDoctor(0).AssigningAuthority.NamespaceID.Value = "AUSHICPR"
                    End If
                    .GetConsultingDoctor(0).NameTypeCode.Value = "L"
                    .GetConsultingDoctor(0).IdentifierTypeCode.Value = "UPIN"
                End With

                'requires some conversions of the original HL7 docs
                With RefMessage.GetOBSERVATION(0).OBR
                    ' The service is coded in SNOMED CT ("SCT") as a referral to a general
                    ' practitioner.
                    .SetIDOBR.Value = "1"
                    .UniversalServiceID.Identifier.Value = "182561008"
                    .UniversalServiceID.Text.Value = "Referral to general practitioner"
                    .UniversalServiceID.NameOfCodingSystem.Value = "SCT"

                    .ObservationDateTime.TimeOfAnEvent.Value = dtm

                    ' Reading ProviderDetails(0) needs the sender to have at least one provider
                    ' detail; otherwise the exception ends the method and its message is returned.
                    .GetOrderingProvider(0).IDNumber.Value = sender.ProviderDetails(0).ProviderNumber
                    .GetOrderingProvider(0).FamilyLastName.FamilyName.Value = sender.UserLastName
                    .GetOrderingProvider(0).GivenName.Value = sender.UserFirstName

                    .FillerOrderNumber.EntityIdentifier.Value = dateString
                    .FillerOrderNumber.NamespaceID.Value = "BpAllied"
                    .FillerOrderNumber.UniversalID.Value = VelviTiaUniversalID
                    .FillerOrderNumber.UniversalIDType.Value = "GUID"

                    .DiagnosticServSectID.Value = "OTH"

                    .ResultStatus.Value = "F"

                    .PrincipalResultInterpreter.Name.FamilyName.Value = sender.UserLastName
                    .PrincipalResultInterpreter.Name.GivenName.Value = sender.UserFirstName
                End With

                'the OBX records in the OBSERVATION structure
                With RefMessage.GetOBSERVATION(0).GetRESULTS_NOTES(0).OBX 'this one is the formatted RTF doc
                    ' The first result carries the RTF letter as encapsulated data, and the second
                    ' carries the plain text, so a receiver can choose either form.
                    .SetIDOBX.Value = "1"
                    .ValueType.Value = "ED" 'Encapsulated Data
                    .ObservationIdentifier.Identifier.Value = "RTF"
                    .ObservationIdentifier.Text.Value = "Display format in RTF"
                    .ObservationIdentifier.NameOfCodingSystem.Value = "AUSPDI"
                    .ObservationSubID.Value = "1"
                    .ObservationResultStatus.Value = "F" 'Final

                    'now handle the RTF message, which is sent in base64
                    rtfDoc = rtfDoc.Replace(vbCrLf, "")

                    'get the structure
                    Dim RTFStructure As New NHapi.Model.V231.Datatype.CE(RefMessage)
                    ' The base64 RTF had its CR LF pairs removed just above, because a carriage
                    ' return inside a field would end the HL7 segment; the encoded text goes in
                    ' AlternateText with "Base64" as the alternate identifier.
                    With RTFStructure
                        .Identifier.Value = "BpAllied:6.0"
                        .Text.Value = "TEXT"
                        .NameOfCodingSystem.Value = "RTF"
                        .AlternateIdentifier.Value = "Base64" 'encoding type
                        .AlternateText.Value = rtfDoc
                    End With

                    ' Assigning the CE object to the observation value makes OBX-5 hold the
                    ' composite structure built above.
                    .GetObservationValue(0).Data = RTFStructure
                End With

                ' Second observation group; SetIDOBX "2" continues the numbering from the RTF
                ' result.
                With RefMessage.GetOBSERVATION(1).GetRESULTS_NOTES(0).OBX 'this one is the unformatted text doc
                    .SetIDOBX.Value = "2"
                    .ValueType.Value = "FT" 'Formatted Text (display)
                    .ObservationIdentifier.Identifier.Value = "TXT"
                    .ObservationIdentifier.Text.Value = "Display format in text"
                    .ObservationIdentifier.NameOfCodingSystem.Value = "AUSPDI"
                    .ObservationSubID.Value = "1"
                    .ObservationResultStatus.Value = "F" 'final

                    ' The plain text was escaped and cleaned near the top of the method before
                    ' being placed in this FT value.
                    Dim FormattedText As New NHapi.Model.V231.Datatype.FT(RefMessage)
                    FormattedText.Value = plainTextDoc

                    Dim PlainTextStructure As NHapi.Model.V231.Datatype.FT = FormattedText
                    .GetObservationValue(0).Data = PlainTextStructure

                End With

                'the encodings to use in this message
                Dim enc As New NHapi.Base.Parser.EncodingCharacters("|"c, "^"c, "~"c, "\"c, "&"c)
                ' Serialises the whole message with the pipe parser using the same delimiters
                ' declared in MSH.
                Dim refMessageString As String = NHapi.Base.Parser.PipeParser.Encode(RefMessage, enc)

                'just replace the "\X000d\" with "\.br\"
                refMessageString = refMessageString.Replace("\X000d\", "\.br\")

                Dim Filename As String = ""
                ' Spaces are replaced only in the file name part, not in the folder path; a client
                ' named "A B" at 1700000000 seconds gives "A_B1700000000.hl7" in the drop folder.
                Filename = IO.Path.Combine(MO_DropFolder, String.Format("{0}{1}.hl7", client.ClientFirstLastName, unixDtm).Replace(" ", "_"))

                ' UTF-8 without a byte-order mark, so the file starts directly with "MSH".
                Dim utf8WithoutBom As New System.Text.UTF8Encoding(False)
                Dim append As Boolean = False

                ' With append set to False, an existing file with the same name is overwritten.
                Dim file = New System.IO.StreamWriter(Filename, append, utf8WithoutBom)
                file.Write(refMessageString)
                file.Close()

                Result = "OK"

            Catch ex As Exception
                ' Every failure inside the Try comes back as the exception text, so callers cannot
                ' tell it apart from "OK" except by comparing strings.
                Result = ex.Message
            End Try

            Return Result

        End If

    End Function

    ''' <summary>
    ''' Loads the Titles record by primary key through a UnitOfWork on the default XPO data layer;
    ''' an unknown GUID gives an empty string.
    ''' </summary>
    Private Function GetTitle(TitleGUID As Guid) As String

        Dim uow As New DevExpress.Xpo.UnitOfWork(DevExpress.Xpo.XpoDefault.DataLayer)
        Dim theTitle As vellaLix.Data.Titles = uow.GetObjectByKey(Of vellaLix.Data.Titles)(TitleGUID)
        If Not IsNothing(theTitle) Then
            Return theTitle.Title
        Else
            Return String.Empty
        End If

    End Function

    ''' <summary>
    ''' Fills the name template and runs the lookup; the returned status is the one from
    ''' MakeRequest, and the data lands in MOSearchResult.
    ''' </summary>
    Function SearchByName(FamilyNameToSearchFor As String) As String

        Dim FullURL As String = String.Format(searchByNameBaseURL, _capricornServer, _capricornHTTPPort, FamilyNameToSearchFor)
        Return MakeRequest(FullURL)

    End Function

    ''' <summary>
    ''' Same as SearchByName but uses the ID template.
    ''' </summary>
    Function SearchByID(IDToSearchFor As String) As String

        Dim FullURL As String = String.Format(searchByIDBaseURL, _capricornServer, _capricornHTTPPort, IDToSearchFor)
        Return MakeRequest(FullURL)

    End Function

    ''' <summary>
    ''' Sends a GET request and reads the whole body; any network, HTTP-status or JSON error is
    ''' returned as "Error: " plus its message.
    ''' </summary>
    Private Function MakeRequest(RequestString As String) As String

        Try

            Dim respString As String = ReadResponse(CType(CType(System.Net.WebRequest.Create(RequestString), HttpWebRequest).GetResponse, HttpWebResponse))

            ' A body containing "ERROR:" (the check is case-sensitive) is not deserialised, yet
            ' the method still returns "OK" for it.
            If Not respString.Contains("ERROR:") Then
                Me.MOSearchResult = Newtonsoft.Json.JsonConvert.DeserializeObject(Of MOSearchResult)(respString)
            End If

        Catch ex As Exception
            Return "Error: " & ex.Message
        End Try

        Return "OK"

    End Function

    ''' <summary>
    ''' Decompresses the body according to the Content-Encoding header, gzip or deflate, and
    ''' otherwise reads the raw stream, always decoding the text as UTF-8.
    ''' </summary>
    Private Shared Function ReadResponse(response As HttpWebResponse) As String

        Using responseStream As IO.Stream = response.GetResponseStream
            Dim responseReader As IO.Stream = responseStream
            ' The header is lower-cased first, so "GZIP" and "gzip" are both handled.
            If response.ContentEncoding.ToLower.Contains("gzip") Then
                responseReader = New IO.Compression.GZipStream(responseReader, IO.Compression.CompressionMode.Decompress)
            ElseIf response.ContentEncoding.ToLower.Contains("deflate") Then
                responseReader =
                    New IO.Compression.DeflateStream(responseReader, IO.Compression.CompressionMode.Decompress)
            End If
            ' The outer Using disposes the response stream after ReadToEnd has returned the text.
            Using reader As New IO.StreamReader(responseReader, System.Text.Encoding.UTF8)
                Return reader.ReadToEnd
            End Using
        End Using

    End Function

End Class
