' Builds a contact-detail table whose columns depend on the chosen options, then hands it to the
' view as ContactDetailList. The constructor loads the address and phone type lists into one unit
' of work and gives them to the view. ProcessContactDetails reads those lists back from the view,
' keeps the chosen types and adds columns for them. It then walks the grid's clients through
' ListedClients and loads each visible one from the same unit of work to fill one row.
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering
Imports vellaLix.Data

''' <summary>
''' Exports the contact details of the clients listed in a report's grid: e-mail addresses,
''' addresses of the chosen types and phone numbers of the chosen types (or the primary number),
''' one row per client.
''' </summary>
Public Class ContactDetailExport

    Private _view As IContactDetailExport
    Private _uow As UnitOfWork

    Public Sub New(ByVal view As IContactDetailExport)
        _view = view
        _uow = New UnitOfWork(XpoDefault.DataLayer)
        _view.AddressTypeList = SortedList(Of AddressType)(_uow, "AddressType_")
        _view.PhoneTypeList = SortedList(Of PhoneType)(_uow, "PhoneType_")
    End Sub

    ''' <summary>
    ''' emailOption is "All" or "Primary". The type lists hold the chosen types (their key or name,
    ''' each in single quotes); Nothing when none is chosen.
    ''' </summary>
    Public Sub ProcessContactDetails(ByVal exportEmail As Boolean, ByVal emailOption As String, ByVal exportAddress As Boolean, ByVal addressTypes As List(Of String),
                                     ByVal exportPhone As Boolean, ByVal primaryPhoneOnly As Boolean, ByVal phoneTypes As List(Of String))
        ' A type counts as chosen when an entry matches either its key or its name, so callers may
        ' pass either form.
        Dim chosenAddressTypes = _view.AddressTypeList.Cast(Of AddressType).Where(Function(t) IsChosen(addressTypes, t.AddressTypeGUID, t.AddressType_)).ToList
        Dim chosenPhoneTypes = _view.PhoneTypeList.Cast(Of PhoneType).Where(Function(t) IsChosen(phoneTypes, t.PhoneTypeGUID, t.PhoneType_)).ToList

        Dim dt As New DataTable("ContactDetails")
        dt.Columns.Add("ClientGUID", GetType(Guid))
        dt.Columns.Add("FirstName", GetType(String))
        dt.Columns.Add("LastName", GetType(String))
        If exportEmail Then dt.Columns.Add("Email", GetType(String))
        If exportAddress Then
            For Each t In chosenAddressTypes
                For Each part In {"Address Line 1", "Address Line 2", "Suburb", "State", "Postcode"}
                    dt.Columns.Add(String.Format("{0} {1}", t.AddressType_, part), GetType(String))
                Next
            Next
        End If
        If exportPhone Then
            ' With primaryPhoneOnly set, the chosen phone types are ignored and a single "Primary
            ' Phone" column is made.
            If primaryPhoneOnly Then
                dt.Columns.Add("Primary Phone", GetType(String))
            Else
                For Each t In chosenPhoneTypes
                    dt.Columns.Add(String.Format("{0} Phone", t.PhoneType_), GetType(String))
                Next
            End If
        End If

        Dim visible = VisibleClients(_uow, _view.UserID)
        For Each clientGUID In ListedClients()
            If visible IsNot Nothing AndAlso Not visible.Contains(clientGUID) Then Continue For
            Dim c As Client = _uow.GetObjectByKey(Of Client)(clientGUID)
            ' A grid key with no matching client in the database produces no row.
            If c Is Nothing Then Continue For
            Dim row = dt.NewRow
            row("ClientGUID") = c.ClientGUID
            row("FirstName") = c.FirstName
            row("LastName") = c.LastName
            If exportEmail Then
                ' Unsubscribed and blank addresses are always left out. Any emailOption other than
                ' "Primary" keeps the rest, joined with "; ", and the result is an empty string
                ' when none remain.
                Dim emails = c.Emails.Cast(Of Email).Where(Function(e) Not e.Unsubscribed AndAlso Not String.IsNullOrEmpty(e.EmailAddress))
                If String.Equals(emailOption, "Primary", StringComparison.OrdinalIgnoreCase) Then emails = emails.Where(Function(e) e.PrimaryEmail)
                row("Email") = String.Join("; ", emails.Select(Function(e) e.EmailAddress))
            End If
            If exportAddress Then
                For Each t In chosenAddressTypes
                    ' Only the first address of each type is exported. An address without a
                    ' postcode leaves the suburb, state and postcode cells DBNull.
                    Dim a As Address = c.Addresses.Cast(Of Address).FirstOrDefault(Function(x) x.AddressType IsNot Nothing AndAlso x.AddressType.AddressTypeGUID = t.AddressTypeGUID)
                    If a Is Nothing Then Continue For
                    row(t.AddressType_ & " Address Line 1") = a.AddressLine1
                    row(t.AddressType_ & " Address Line 2") = a.AddressLine2
                    If a.Postcode IsNot Nothing Then
                        row(t.AddressType_ & " Suburb") = a.Postcode.Suburb
                        row(t.AddressType_ & " State") = If(a.Postcode.StateRegion Is Nothing, Nothing, a.Postcode.StateRegion.StateRegion)
                        row(t.AddressType_ & " Postcode") = a.Postcode.Postcode_
                    End If
                Next
            End If
            If exportPhone Then
                If primaryPhoneOnly Then
                    ' The first number flagged primary wins; with none, the cell stays DBNull.
                    Dim p As Phone = c.Phones.Cast(Of Phone).FirstOrDefault(Function(x) x.PrimaryPhone)
                    If p IsNot Nothing Then row("Primary Phone") = p.PhoneNo
                Else
                    For Each t In chosenPhoneTypes
                        ' Every number of the type is listed, joined with ", ". A client with none
                        ' gets an empty string.
                        row(t.PhoneType_ & " Phone") = String.Join(", ", c.Phones.Cast(Of Phone).Where(Function(x) x.PhoneType IsNot Nothing AndAlso x.PhoneType.PhoneTypeGUID = t.PhoneTypeGUID).Select(Function(x) x.PhoneNo))
                    Next
                End If
            End If
            dt.Rows.Add(row)
        Next
        _view.ContactDetailList = dt
    End Sub

    ''' <summary>
    ''' The clients of the report grid's rows as shown (filtered and sorted), each once.
    ''' </summary>
    Private Function ListedClients() As List(Of Guid)
        Dim result As New List(Of Guid)
        Dim grid = _view.gView
        For i As Integer = 0 To grid.RowCount - 1
            Dim value = grid.GetRowCellValue(i, "ClientGUID")
            ' Non-Guid cell values are skipped, and a client already taken is not added again, so
            ' a client spread over several report rows is exported once.
            If TypeOf value Is Guid AndAlso Not result.Contains(CType(value, Guid)) Then result.Add(CType(value, Guid))
        Next
        Return result
    End Function

    Private Shared Function IsChosen(ByVal chosen As List(Of String), ByVal key As Guid, ByVal name As String) As Boolean
        ' Nothing means no type of that kind was chosen, so no columns of that kind are made.
        If chosen Is Nothing Then Return False
        ' Surrounding single quotes are trimmed and the match ignores case. For example, "'home'"
        ' becomes home and matches a type named Home, and a quoted key matches the key's standard
        ' string form.
        Return chosen.Select(Function(s) s.Trim("'"c)).Any(Function(s) String.Equals(s, key.ToString, StringComparison.OrdinalIgnoreCase) OrElse String.Equals(s, name, StringComparison.OrdinalIgnoreCase))
    End Function

End Class
