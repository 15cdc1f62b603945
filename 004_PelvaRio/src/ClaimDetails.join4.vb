' Rebuilds a lodged claim from its stored history so ClaimDetails can show it. LoadClaim reads the
' history row in a fresh unit of work and copies the patient from that row's client. Each history
' row sharing the ClaimID becomes an item, and the constructor passes the result to the main
' constructor.
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo

Partial Class ClaimDetails
    ''' <summary>
    ''' Shows a claim already lodged: every history line with the same ClaimID as the given one is
    ''' an item, and the patient comes from the line's client.
    ''' </summary>
    Public Sub New(ByVal medicareClaimHistoryGUID As Guid)
        ' A lodged claim has no payment details, so Nothing is passed.
        Me.New(LoadClaim(medicareClaimHistoryGUID), Nothing)
    End Sub

    Private Shared Function LoadClaim(ByVal medicareClaimHistoryGUID As Guid) As MedicareBase
        Dim uow As New UnitOfWork(XpoDefault.DataLayer)
        Dim history As vellaLix.Data.MedicareClaimHistory = uow.GetObjectByKey(Of vellaLix.Data.MedicareClaimHistory)(medicareClaimHistoryGUID)
        ' An unknown GUID fails here rather than opening an empty claim.
        If IsNothing(history) Then Throw New ArgumentException("No claim history has this GUID.", NameOf(medicareClaimHistoryGUID))
        Dim claim As New MedicareBase
        ' The ClaimID goes into type, so the window title reads, for example, "12345 Claim".
        claim.type = history.ClaimID
        If Not IsNothing(history.Client) Then
            With history.Client
                claim.patient.name.first = .FirstName
                claim.patient.name.family = .LastName
                If Not String.IsNullOrEmpty(.MedicareNo) Then
                    claim.patient.medicare = New medicareCard With {.number = history.Client.MedicareNo, .ref = CStr(history.Client.MedicareReferenceNumber)}
                End If
                If Not String.IsNullOrEmpty(.DVANumber) Then claim.patient.dva = New dva("") With {.number = history.Client.DVANumber}
            End With
        End If
        ' Without a ClaimID only this row is used, so rows whose ClaimID is empty are not grouped
        ' together.
        Dim lines As System.Collections.IEnumerable = New Object() {history}
        If Not String.IsNullOrEmpty(history.ClaimID) Then
            lines = New XPCollection(Of vellaLix.Data.MedicareClaimHistory)(uow, CriteriaOperator.Parse("ClaimID = ?", history.ClaimID))
        End If
        For Each line As vellaLix.Data.MedicareClaimHistory In lines
            ' Rows with no invoice item are skipped. If none remain, the screen shows 0 item(s)
            ' and a zero total.
            If IsNothing(line.InvoiceItem) Then Continue For
            ' The charge is price times quantity: 40.00 × 3 gives 120.00.
            claim.items.Add(New item With {.itemNumber = line.InvoiceItem.InvoiceItemCode, .serviceText = line.InvoiceItem.InvoiceItemDescription,
                                           .chargeAmount = line.InvoiceItem.InvoiceItemSellPrice * line.InvoiceItem.ItemQuantity})
        Next
        Return claim
    End Function
End Class
