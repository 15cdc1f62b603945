' Shows a client's health identifier history in a modal dialog. Display copies each identifier
' record into a private display row, turns the numeric status codes into enum names, binds the
' rows to the grid and fits the columns before showing the form.
Namespace vellaLix.UI
Public Class ClientHealthIdentifiersForm

	Public Overloads Sub Display(ByVal client As Data.Client)

		Me.Text = "Health Identifiers for client '" & client.FullName & "'"

		Dim list As New List(Of HistoricalHealthIdentifier)
		Dim item As HistoricalHealthIdentifier
		For Each ihi As Data.ClientHealthIdentifier In client.ClientHealthIdentifier
			item = New HistoricalHealthIdentifier()
			item.HealthIdentifer = ihi.HealthIdentifier
			' Casting to the enum makes the grid show the member name; a code with no matching
			' member shows as its number.
			item.NumberStatus = CType(ihi.NumberStatus, nehta.mcaR3.ConsumerSearchIHI.IHIStatusType).ToString
			item.RecordStatus = CType(ihi.RecordStatus, nehta.mcaR3.ConsumerSearchIHI.IHIRecordStatusType).ToString
			item.AssignmentDate = ihi.AssignmentDate
			item.Current = ihi.IsCurrent
			list.Add(item)
		Next

		With GridHistoricalHealthIdentifiers
			' DataMember is cleared so the grid binds to the list itself.
			.DataMember = Nothing
			.DataSource = list
		End With
		GridView1.BestFitColumns()

		' ShowDialog blocks until the user closes the form.
		Me.ShowDialog()

	End Sub

	Private Class HistoricalHealthIdentifier
		Public Property HealthIdentifer As String
		Public Property NumberStatus As String
		Public Property RecordStatus As String
		Public Property AssignmentDate As DateTime
		Public Property Current As Boolean
	End Class

End Class
End Namespace
