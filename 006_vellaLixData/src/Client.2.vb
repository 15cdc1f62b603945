Imports DevExpress.Xpo
Imports System
Imports System.Collections
Imports System.Collections.Generic
Imports System.Linq

Namespace vellaLix.Data
    Partial Public Class Client
        ''' <summary>
        ''' First and last name with one space between; the alias lets criteria and sorting use it.
        ''' </summary>
        <PersistentAlias("Concat([FirstName], ' ', [LastName])")>
        Public ReadOnly Property ClientFirstLastName() As String
            Get
                Return JoinNames(FirstName, LastName, " ")
            End Get
        End Property

        <PersistentAlias("Concat([LastName], ', ', [FirstName])")>
        Public ReadOnly Property ClientLastFirstName() As String
            Get
                Return JoinNames(LastName, FirstName, ", ")
            End Get
        End Property

        ''' <summary>
        ''' The name as printed on letters: the preferred name in quotes when it differs from the
        ''' first name.
        ''' </summary>
        <NonPersistent()>
        Public ReadOnly Property FullName() As String
            Get
                If Not String.IsNullOrEmpty(PreferredName) AndAlso PreferredName <> FirstName Then
                    Return JoinNames(JoinNames(FirstName, """" & PreferredName & """", " "), LastName, " ")
                End If
                Return ClientFirstLastName
            End Get
        End Property

        Friend Shared Function JoinNames(ByVal first As String, ByVal second As String, ByVal separator As String) As String
            If String.IsNullOrEmpty(first) Then Return If(second, "")
            If String.IsNullOrEmpty(second) Then Return first
            Return first & separator & second
        End Function

        ''' <summary>
        ''' The client's mobile numbers (phones whose type is a mobile type), comma separated.
        ''' </summary>
        <NonPersistent()>
        Public ReadOnly Property MobilePhoneNumbers() As String
            Get
                Return String.Join(",", Phones.Where(Function(p) p.PhoneType IsNot Nothing AndAlso p.PhoneType.IsMobilePhoneType AndAlso Not String.IsNullOrEmpty(p.PhoneNo)).Select(Function(p) p.PhoneNo))
            End Get
        End Property

        ''' <summary>
        ''' The client's phone numbers as "type: number", the primary one first: one per line for
        ''' a tooltip, else on one line separated by commas.
        ''' </summary>
        Public Function PhoneNumbers(ByVal isTooltip As Boolean) As String
            Dim entries = Phones.Where(Function(p) Not String.IsNullOrEmpty(p.PhoneNo)).OrderByDescending(Function(p) p.PrimaryPhone).Select(
                Function(p) If(p.PhoneType Is Nothing OrElse String.IsNullOrEmpty(p.PhoneType.PhoneType_), p.PhoneNo, p.PhoneType.PhoneType_ & ": " & p.PhoneNo))
            Return String.Join(If(isTooltip, vbCrLf, ", "), entries)
        End Function

        ''' <summary>
        ''' The home address: the primary address, or else the first one. Nothing when the client
        ''' has no address.
        ''' </summary>
        Private Function HomeAddress() As Address
            Dim primary As Address = Addresses.FirstOrDefault(Function(a) a.PrimaryAddress)
            If primary IsNot Nothing Then Return primary
            Return Addresses.FirstOrDefault()
        End Function

        ''' <summary>
        ''' The home address as lines: address line 1, address line 2 (when present) and
        ''' "suburb state postcode". Empty when the client has no address.
        ''' </summary>
        Public Function GetHomeAddress() As ArrayList
            Dim lines As New ArrayList
            Dim a As Address = HomeAddress()
            If a Is Nothing Then Return lines
            If Not String.IsNullOrEmpty(a.AddressLine1) Then lines.Add(a.AddressLine1)
            If Not String.IsNullOrEmpty(a.AddressLine2) Then lines.Add(a.AddressLine2)
            If a.Postcode IsNot Nothing Then
                lines.Add(String.Join(" ", New String() {a.Postcode.Suburb, a.Postcode.StateText, a.Postcode.Postcode_}.Where(Function(s) Not String.IsNullOrEmpty(s))))
            End If
            Return lines
        End Function

        <NonPersistent()>
        Public ReadOnly Property HomeAddress_SingleLine() As String
            Get
                Return String.Join(", ", GetHomeAddress().Cast(Of String)())
            End Get
        End Property

        ''' <summary>
        ''' The number of the primary phone (else the first one), empty when the client has none.
        ''' </summary>
        <NonPersistent()>
        Public ReadOnly Property PrimaryPhone() As String
            Get
                Dim p As Phone = Phones.Where(Function(x) Not String.IsNullOrEmpty(x.PhoneNo)).OrderByDescending(Function(x) x.PrimaryPhone).FirstOrDefault()
                If p Is Nothing Then Return ""
                Return p.PhoneNo
            End Get
        End Property

        ''' <summary>
        ''' Age in whole years today; 0 when no date of birth is recorded.
        ''' </summary>
        <NonPersistent()>
        Public ReadOnly Property ClientAge() As Integer
            Get
                If DateOfBirth = Date.MinValue Then Return 0
                Dim age As Integer = Today.Year - DateOfBirth.Year
                If DateOfBirth.Date > Today.AddYears(-age) Then age -= 1
                Return age
            End Get
        End Property

        Private Function Attended() As IEnumerable(Of Appointments)
            Return Appointments.Where(Function(a) Not a.AppointmentCancelled AndAlso a.AppointmentDate <= Today)
        End Function

        ''' <summary>
        ''' Appointments up to today that were not cancelled.
        ''' </summary>
        <NonPersistent()>
        Public ReadOnly Property AppointmentsAttended() As Integer
            Get
                Return Attended().Count()
            End Get
        End Property

        <NonPersistent()>
        Public ReadOnly Property AppointmentsAttendedThisYear() As Integer
            Get
                Return Attended().Count(Function(a) a.AppointmentDate.Year = Today.Year)
            End Get
        End Property

        ''' <summary>
        ''' The date of the first appointment not cancelled, or Date.MinValue when there is none.
        ''' </summary>
        <NonPersistent()>
        Public ReadOnly Property FirstAppointmentDate() As Date
            Get
                Dim dates = Appointments.Where(Function(a) Not a.AppointmentCancelled).Select(Function(a) a.AppointmentDate)
                If Not dates.Any() Then Return Date.MinValue
                Return dates.Min()
            End Get
        End Property

        ''' <summary>
        ''' Tasks of this client not yet completed.
        ''' </summary>
        <NonPersistent()>
        Public ReadOnly Property IncompleteTaskCount() As Integer
            Get
                Return CInt(Session.Evaluate(Of Task)(DevExpress.Data.Filtering.CriteriaOperator.Parse("Count()"),
                    DevExpress.Data.Filtering.CriteriaOperator.Parse("[Client.ClientGUID] = ? And [Completed] = False", ClientGUID)))
            End Get
        End Property

        Private fAppointmentQtyOnLoad As Object
        ''' <summary>
        ''' The number of appointments the client had when the record was loaded (DBNull until a
        ''' caller sets it).
        ''' </summary>
        <NonPersistent()>
        Public Property AppointmentQtyOnLoad() As Object
            Get
                If fAppointmentQtyOnLoad Is Nothing Then Return DBNull.Value
                Return fAppointmentQtyOnLoad
            End Get
            Set(ByVal value As Object)
                fAppointmentQtyOnLoad = value
            End Set
        End Property

        ''' <summary>
        ''' What the client owes: invoices less what has been paid on them.
        ''' </summary>
        <NonPersistent()>
        Public ReadOnly Property BalanceOwing() As Decimal
            Get
                Dim invoices As New XPCollection(Of GeneralLedger)(Session, DevExpress.Data.Filtering.CriteriaOperator.Parse("[Client.ClientGUID] = ? And [GLTransactionTypeID] = ?", ClientGUID, CInt(TransactionType.Invoice)))
                Return invoices.Sum(Function(g) g.InvoiceBalanceOwing)
            End Get
        End Property
    End Class
End Namespace
