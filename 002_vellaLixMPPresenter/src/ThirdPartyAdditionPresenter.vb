Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering
Imports vellaLix.Data

''' <summary>
''' Adds or edits one third-party biller (a client of the third-party entry type) in the session of
''' the billers grid, with its home address, work and fax numbers and e-mail address.
''' </summary>
Public Class ThirdPartyAdditionPresenter

    Private _view As IThirdPartyAddition

    Public Sub New(ByVal view As IThirdPartyAddition)
        _view = view
        _view.PostcodeList = SortedList(Of Postcode)(DataSession, "Suburb")
        _view.PaymentTypeList = SortedList(Of PaymentTypes)(DataSession, "PaymentType", New BinaryOperator("Enabled", True))
    End Sub

    ''' <summary>
    ''' The session of the grid's list; the biller and its details are made and changed in it.
    ''' </summary>
    Public ReadOnly Property DataSession() As Session
        Get
            Return _view.ClientList.Session
        End Get
    End Property

    Public Function CreateNewThirdPartyRecord() As Client
        Return New Client(DataSession) With {.ClientEntryTypeID = CEntryType.ThirdParty}
    End Function

    Public Function GetClientAddress(ByVal addressType As String) As Address
        Return _view.ClientRecord.Addresses.Cast(Of Address).FirstOrDefault(Function(a) a.AddressType IsNot Nothing AndAlso a.AddressType.AddressType_ = addressType)
    End Function

    Public Function GetClientPhone(ByVal phoneType As String) As Phone
        Return _view.ClientRecord.Phones.Cast(Of Phone).FirstOrDefault(Function(p) p.PhoneType IsNot Nothing AndAlso p.PhoneType.PhoneType_ = phoneType)
    End Function

    Public Function GetClientEmail() As Email
        Dim emails = _view.ClientRecord.Emails.Cast(Of Email)()
        Return If(emails.FirstOrDefault(Function(e) e.PrimaryEmail), emails.FirstOrDefault)
    End Function

    ''' <summary>
    ''' Sets the address of this type (made when the biller has none); postcode is the Postcode.
    ''' </summary>
    Public Sub SetClientAddress(ByVal addressType As String, ByVal line1 As String, ByVal line2 As String, ByVal postcode As Object)
        Dim address As Address = GetClientAddress(addressType)
        If address Is Nothing Then
            address = New Address(DataSession)
            address.AddressType = FindOrMake(Of AddressType)("AddressType_", addressType, Sub(t) t.AddressType_ = addressType)
            address.PrimaryAddress = Not _view.ClientRecord.Addresses.Cast(Of Address).Any(Function(a) a.PrimaryAddress)
            _view.ClientRecord.Addresses.Add(address)
        End If
        address.AddressLine1 = line1
        address.AddressLine2 = line2
        address.Postcode = TryCast(postcode, Postcode)
    End Sub

    ''' <summary>
    ''' Sets the number of this type; an empty number removes it.
    ''' </summary>
    Public Sub SetClientPhone(ByVal phoneType As String, ByVal phoneNo As String)
        Dim phone As Phone = GetClientPhone(phoneType)
        If String.IsNullOrEmpty(phoneNo) Then
            If phone IsNot Nothing Then phone.Delete()
            Return
        End If
        If phone Is Nothing Then
            phone = New Phone(DataSession)
            phone.PhoneType = FindOrMake(Of PhoneType)("PhoneType_", phoneType, Sub(t) t.PhoneType_ = phoneType)
            _view.ClientRecord.Phones.Add(phone)
        End If
        phone.PhoneNo = phoneNo
    End Sub

    ''' <summary>
    ''' Sets the e-mail address; an empty address removes it.
    ''' </summary>
    Public Sub SetClientEmail(ByVal emailAddress As String)
        Dim email As Email = GetClientEmail()
        If String.IsNullOrEmpty(emailAddress) Then
            If email IsNot Nothing Then email.Delete()
            Return
        End If
        If email Is Nothing Then
            email = New Email(DataSession) With {.PrimaryEmail = True}
            _view.ClientRecord.Emails.Add(email)
        End If
        email.EmailAddress = emailAddress
    End Sub

    Private Function FindOrMake(Of T As XPBaseObject)(ByVal nameProperty As String, ByVal name As String, ByVal setName As Action(Of T)) As T
        Dim found As T = DataSession.FindObject(Of T)(New BinaryOperator(nameProperty, name))
        If found Is Nothing Then
            found = CType(Activator.CreateInstance(GetType(T), DataSession), T)
            setName(found)
        End If
        Return found
    End Function

End Class
