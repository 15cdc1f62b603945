' Holds one client's name, birth date and gender, and builds a statistical linkage key string from
' them. GenerateClientSLK reads the LastName, FirstName, BirthDate and Gender properties, so these
' must be set before it is called. It strips each name to letters and picks letters at fixed
' positions, then appends the birth date as ddMMyyyy and the gender. As side effects it rewrites
' Remarks and IsValid. It only returns the key and does not store it in EncodedSLK or
' NewClientSLK.
Imports System.ComponentModel
Imports System.Text.RegularExpressions

Namespace vellaLix.UI
Public Class AllocatedClientSLK

#Region " Private Vars "
    Private _encodedSLK As String, _remarks As String
    ''' <summary>
    ''' Backs IsValid; GenerateClientSLK sets it True, then False when any field check failed.
    ''' </summary>
    Private _invalid As Boolean
    Private _gender As String
    Private _birthDate As DateTime
    Private _lastName As String
    Private _clientGUID As String
    Private _isProcessed As Boolean
#End Region

    Public Sub New()
        ' intentionally empty
    End Sub

#Region " -  Properties "

#Region " - Client Data "
    Public Property ClientGUID() As String
        Get
            Return _clientGUID
        End Get
        Set(ByVal value As String)
            _clientGUID = value
        End Set
    End Property

    ''' <summary>
    ''' Joins the given and last names with one space; a part that is Nothing formats as empty,
    ''' which leaves a lone leading or trailing space.
    ''' </summary>
    Public ReadOnly Property Name() As String
        Get
            Return String.Format("{0} {1}", FirstName, LastName)
        End Get
    End Property

    Private _FirstName As String
    Public Property FirstName() As String
        Get
            Return _FirstName
        End Get
        Set(ByVal Value As String)
            _FirstName = Value
        End Set
    End Property

    Public Property LastName() As String
        Get
            Return _lastName
        End Get
        Set(ByVal value As String)
            _lastName = value
        End Set
    End Property

    Public Property BirthDate() As DateTime
        Get
            Return _birthDate
        End Get
        Set(ByVal value As DateTime)
            _birthDate = value
        End Set
    End Property

    Public Property Gender() As String
        Get
            Return _gender
        End Get
        Set(ByVal value As String)
            _gender = value
        End Set
    End Property

    Private _newClientSLK As String
    Public Property NewClientSLK() As String
        Get
            Return _newClientSLK
        End Get
        Set(ByVal Value As String)
            _newClientSLK = Value
        End Set
    End Property

#End Region

#Region " - Client SLK "
    Public Property EncodedSLK() As String
        Get
            Return _encodedSLK
        End Get
        Set(ByVal value As String)
            _encodedSLK = value
        End Set
    End Property

    Public Property IsValid() As Boolean
        Get
            Return _invalid
        End Get
        Set(ByVal value As Boolean)
            _invalid = value
        End Set
    End Property

    Public Property IsProcessed() As Boolean
        Get
            Return _isProcessed
        End Get
        Set(ByVal value As Boolean)
            _isProcessed = value
        End Set
    End Property

    Public Property Remarks() As String
        Get
            Return _remarks
        End Get
        Set(ByVal value As String)
            _remarks = value
        End Set
    End Property
#End Region


#End Region

#Region " - Methods "

#Region " - Client SLK "
    Public Function GenerateClientSLK() As String

        Dim rgxValidAlpha As Regex
        ' Matches any character that is not an ASCII letter, so Replace keeps letters only:
        ' "O'Brien-Smith" becomes OBRIENSMITH after ToUpper.
        rgxValidAlpha = New Regex("[^a-zA-Z]")
        Dim encodedError As String = ""
        Dim lnameEncoded As String, fnameEncoded As String
        Dim dob As String, genderEncoded As String
        Dim axiv As Integer
        Dim dd As Date

        'Last name encode
        Remarks = String.Empty
        ' Only an empty last name is flagged as an error. A last name left with one letter, or
        ' none after stripping, still falls to the 999 code below without being flagged.
        If String.IsNullOrEmpty(LastName) Then
            lnameEncoded = String.Empty
            encodedError = "ERROR-"
            Remarks = "* missing Lastname  "
        Else
            lnameEncoded = rgxValidAlpha.Replace(LastName, "").ToUpper
        End If
        axiv = lnameEncoded.Length
        ' Takes the 2nd, 3rd and 5th letters and pads each missing position with 2: "Li" gives
        ' I22, "Lee" gives EE2, "Smit" gives MI2, "Smith" gives MIH.
        Select Case axiv
            Case 0 To 1
                lnameEncoded = "999"
            Case 2
                lnameEncoded = String.Format("{0}{1}{2}", lnameEncoded.Substring(1, 1), "2", "2")
            Case 3 To 4
                lnameEncoded = String.Format("{0}{1}{2}", lnameEncoded.Substring(1, 1), lnameEncoded.Substring(2, 1), "2")
            Case Else
                lnameEncoded = String.Format("{0}{1}{2}", lnameEncoded.Substring(1, 1), lnameEncoded.Substring(2, 1), lnameEncoded.Substring(4, 1))
        End Select

        'First name encode
        If String.IsNullOrEmpty(FirstName) Then
            fnameEncoded = String.Empty
            encodedError = "ERROR-"
            Remarks &= "* missing Given Name  "
        Else
            fnameEncoded = rgxValidAlpha.Replace(FirstName, "").ToUpper
        End If
        axiv = fnameEncoded.Length
        ' Takes the 2nd and 3rd letters and pads with 2: "Jo" gives O2 and "John" gives OH; fewer
        ' than two letters gives 99.
        Select Case axiv
            Case 0 To 1
                fnameEncoded = "99"
            Case 2
                fnameEncoded = String.Format("{0}{1}", fnameEncoded.Substring(1, 1), "2")
            Case Else
                fnameEncoded = String.Format("{0}{1}", fnameEncoded.Substring(1, 1), fnameEncoded.Substring(2, 1))
        End Select

        'Birthdate encode; DDMMYYYY
        If Not DateTime.TryParse(BirthDate.ToString, dd) Then
            encodedError = "ERROR-"
            Remarks &= "* invalid Birthdate  "
        Else
            If dd.Year <= 1 Then
                encodedError = "ERROR-"
                Remarks &= "* invalid Birthdate  "
            End If
        End If
        ' The date is formatted even when it was flagged, so an unset date still adds 01010001 to
        ' the key.
        dob = BirthDate.ToString("ddMMyyyy")

        'Gender encode
        If String.IsNullOrEmpty(Gender) Then
            genderEncoded = "9"
            encodedError = "ERROR-"
            Remarks &= "* invalid Gender value  "
        Else
            ' Any non-empty gender is copied as it is, with no check on its length or value.
            genderEncoded = Gender
        End If

        IsValid = True

        ' Remarks becomes Success! only when nothing was flagged; otherwise it keeps the messages
        ' gathered above.
        If Not String.IsNullOrEmpty(encodedError) Then
            IsValid = False
        Else
            Remarks = "Success!"
        End If
        ' The key is an optional ERROR- prefix followed by the last-name, first-name, date and
        ' gender codes. For example, Smith, John, 15 March 1980 and gender 1 give MIHOH150319801.
        Return encodedError & String.Format("{0}{1}{2}{3}", lnameEncoded, fnameEncoded, dob, genderEncoded)

    End Function
#End Region

#End Region

End Class
End Namespace
