#Region " Imports "

Imports DevExpress.XtraEditors.DXErrorProvider

#End Region

Namespace vellaLix.UI

Public Class HIServiceFormHelper

#Region " HI Duplicate Check "

	''' <summary>
	''' Alert if duplicate health identifiers exist
	''' </summary>
	''' <param name="ihi">The ihi to check for</param>
	''' <param name="client">The vellaLix client</param>
	''' <param name="displayAlert">True to show the alert form, false to simply return True if the client exists or false if not.</param>
	''' <returns>A boolean value indicating whether the duplicates exist.</returns>
	Public Overloads Shared Function AlertHIDuplicates(ByVal ihi As String, ByVal client As Data.Client, ByVal displayAlert As Boolean) As Boolean

		' The client's own GUID is joined in before String.Format runs. A Guid's default ToString
		' has no braces, so {0} stays the only placeholder. Any literal brace added to this text
		' must be doubled.
		Dim sqlUpdate As String = "SELECT c.ClientGUID, c.LastName, c.FirstName, c.DateOfBirth, c.Gender, c.MedicareNo, c.MedicareReferenceNumber, c.DVANumber, chi.HealthIdentifier " & _
		 " FROM Client c INNER JOIN ClientHealthIdentifier chi ON chi.Client = c.ClientGUID" & _
								  " WHERE c.ClientGUID <> '" & client.ClientGUID.ToString & "'" & _
								  " AND chi.HealthIdentifier = '{0}' " & _
								  " AND chi.IsCurrent = 1 " & _
								  " ORDER BY c.LastName"

		' The identifier is escaped because {0} sits inside single quotes. Any current row held by
		' another client counts as a duplicate.
		Dim result As DataTable = New MPPresenter.DataTableBuilder().GetDataTableReport(String.Format(sqlUpdate, EscapeSqlText(ihi)))

		If (result IsNot Nothing AndAlso result.Rows.Count > 0) Then

			If (displayAlert) Then
				Dim alertForm As New HealthIdentifierAlertForm
				alertForm.Display("Duplicate Health Identifier found for '" & client.FullName & "'", "The following clients have already been assigned with the Health Identifier (IHI) '" & ihi.ToString & "'. Please review the details for these clients to ensure each Health Identifier is assigned to only one client." & ControlChars.CrLf _
							& ControlChars.CrLf & "Contact the HI Service operator to report a duplicate.", result)
			End If

			' True is returned whenever rows exist, whether or not the alert is shown.
			Return True

		Else
			Return False
		End If


	End Function

	Public Overloads Shared Function AlertMatchingHICriteria(ByVal client As Data.Client, ByVal displayAlert As Boolean) As Boolean

		' IsCurrent is tested in the join condition, not the WHERE clause. Clients with no current
		' identifier therefore still match, with a null HealthIdentifier.
		Dim sqlUpdate As String = "SELECT c.ClientGUID, c.LastName, c.FirstName, c.DateOfBirth, c.Gender, c.MedicareNo, c.MedicareReferenceNumber, c.DVANumber, chi.HealthIdentifier " & _
		 " FROM Client c LEFT OUTER JOIN ClientHealthIdentifier chi ON chi.Client = c.ClientGUID AND chi.IsCurrent = 1" & _
								  " WHERE c.ClientGUID <> '" & client.ClientGUID.ToString & "' AND " & _
								  " c.FirstName = '" & EscapeSqlText(client.FirstName) & "' AND " & _
								  " c.LastName = '" & EscapeSqlText(client.LastName) & "' AND " & _
								  " c.Gender = '" & client.Gender & "'"

		' A DateTime cannot be Nothing, so this compares against its default value. An unset date
		' of birth leaves the date out of the match. When the date is set, the stored value must
		' equal it to the second.
		If client.DateOfBirth <> Nothing Then
			sqlUpdate &= " AND " & _
								  " c.DateOfBirth = '" & client.DateOfBirth.ToString("yyyy-MM-dd HH:mm:ss") & "'"
		End If

		' A Medicare number takes priority. The health fund member ID is used only when no
		' Medicare number is set. With neither and no date of birth, only name and gender are
		' compared.
		If Not String.IsNullOrEmpty(client.MedicareNo) Then
			sqlUpdate &= " AND " & _
								  " c.MedicareNo = '" & EscapeSqlText(client.MedicareNo) & "'"
			' A reference number of zero or less counts as unset.
			If client.MedicareReferenceNumber > 0 Then
				sqlUpdate &= " AND " & _
									  " c.MedicareReferenceNumber = '" & client.MedicareReferenceNumber & "'"
			End If
		Else
			If Not String.IsNullOrEmpty(client.HealthFundMemberID) Then
				sqlUpdate &= " AND " & _
									  " c.HealthFundMemberID = '" & EscapeSqlText(client.HealthFundMemberID) & "'"
			End If
		End If

		sqlUpdate &= " ORDER BY c.LastName"

		Dim result As DataTable = New MPPresenter.DataTableBuilder().GetDataTableReport(sqlUpdate)

		If (result IsNot Nothing AndAlso result.Rows.Count > 0) Then

			If (displayAlert) Then
				Dim alertForm As New HealthIdentifierAlertForm
				alertForm.Display("Matching demographic criteria found for '" & client.FullName & "'", "The client(s) listed below match the demographic criteria for this client. The Health Identifier will be discarded. ", result)
			End If

			Return True

		Else
			Return False
		End If


	End Function

	''' <summary>
	''' Doubles single quotes so the value can sit inside a quoted SQL literal. Nothing is returned
	''' unchanged, and concatenating Nothing adds no text.
	''' </summary>
	Private Shared Function EscapeSqlText(ByVal value As String) As String

		If value Is Nothing Then
			Return Nothing
		End If
		Return value.Replace("'", "''")

	End Function

#End Region


	''' <remarks>
	''' This function uses the DXErrorProvider rather than ValidationRules.
	''' </remarks>
	Public Overloads Shared Sub Validate_HealthIdentifier(ByRef control As DevExpress.XtraEditors.BaseEdit, ByRef errorProvider As DXErrorProvider, Optional ByVal allowNull As Boolean = True)

		' An empty message clears any error previously set on the control.
		If ValidateHealthIdentierControl(control, allowNull) Then
			errorProvider.SetError(control, String.Empty)
		Else
			errorProvider.SetError(control, "The Health Identifier is not valid. Please use a valid 16 digit number. Do not include spaces or hyphens.")
		End If

	End Sub

	''' <remarks>
	''' This function uses the DXErrorProvider rather than ValidationRules.
	''' </remarks>
	Public Overloads Shared Sub Validate_MedicareNumber(ByRef control As DevExpress.XtraEditors.BaseEdit, ByRef errorProvider As DXErrorProvider, Optional ByVal allowNull As Boolean = True)

		If ValidateMedicareNumberControl(control, allowNull) Then
			errorProvider.SetError(control, String.Empty)
		Else
			errorProvider.SetError(control, "The Medicare number is not valid. Please use a valid 10 digit number.")
		End If

	End Sub

	''' <remarks>
	''' This function uses the DXErrorProvider rather than ValidationRules.
	''' </remarks>
	Public Overloads Shared Sub Validate_MedicareReferenceNumber(ByRef control As DevExpress.XtraEditors.BaseEdit, ByRef errorProvider As DXErrorProvider, Optional ByVal allowNull As Boolean = True)

		If ValidateMedicareReferenceNumberControl(control, allowNull) Then
			errorProvider.SetError(control, String.Empty)
		Else
			errorProvider.SetError(control, "The Medicare reference number is not valid. Please use an integer value.")
		End If

	End Sub

	''' <remarks>
	''' This function uses the DXErrorProvider rather than ValidationRules.
	''' </remarks>
	Public Overloads Shared Sub Validate_DvaCardNumber(ByRef control As DevExpress.XtraEditors.BaseEdit, ByRef errorProvider As DXErrorProvider, Optional ByVal allowNull As Boolean = True)

		If ValidateDvaNumberControl(control, allowNull) Then
			errorProvider.SetError(control, String.Empty)
		Else
			errorProvider.SetError(control, "The DVA number is not valid. Please use a valid number with first digit 'N', 'V', 'Q', 'S', 'W', or 'T'.")
		End If

	End Sub

	''' <remarks>
	''' This function uses the ValidationRules rather than the DXErrorProvider.
	''' </remarks>
	Public Overloads Shared Sub Validate_HealthIdentifier(ByRef control As DevExpress.XtraEditors.BaseEdit, ByRef result As Boolean, Optional ByVal allowNull As Boolean = True)

		result = ValidateHealthIdentierControl(control, allowNull)

	End Sub

	''' <remarks>
	''' This function uses the ValidationRules rather than the DXErrorProvider.
	''' </remarks>
	Public Overloads Shared Sub Validate_MedicareNumber(ByRef control As DevExpress.XtraEditors.BaseEdit, ByRef result As Boolean, Optional ByVal allowNull As Boolean = True)

		result = ValidateMedicareNumberControl(control, allowNull)

	End Sub

	''' <remarks>
	''' This function uses the ValidationRules rather than the DXErrorProvider.
	''' </remarks>
	Public Overloads Shared Sub Validate_DvaCardNumber(ByRef control As DevExpress.XtraEditors.BaseEdit, ByRef result As Boolean, Optional ByVal allowNull As Boolean = True)

		result = ValidateDvaNumberControl(control, allowNull)

	End Sub

#Region " Validate Number Controls "

	''' <summary>
	''' Empty text passes only when allowNull is True. Otherwise the function ends without a Return
	''' and yields False, the Boolean default. The other three control checks follow the same
	''' pattern.
	''' </summary>
	Private Shared Function ValidateMedicareNumberControl(ByRef control As DevExpress.XtraEditors.BaseEdit, ByVal allowNull As Boolean) As Boolean

		Dim value As String = control.Text
		If String.IsNullOrEmpty(value) Then
			If (allowNull) Then
				Return True
			End If
		Else
			Return ValidateMedicareChecksum(value)
		End If

	End Function

	''' <summary>
	''' Anything Integer.TryParse accepts passes, including a leading sign and surrounding white
	''' space. No range is checked.
	''' </summary>
	Private Shared Function ValidateMedicareReferenceNumberControl(ByRef control As DevExpress.XtraEditors.BaseEdit, ByVal allowNull As Boolean) As Boolean

		Dim value As String = control.Text
		If String.IsNullOrEmpty(value) Then
			If (allowNull) Then
				Return True
			End If
		Else
			Dim refInt As Integer
			Return Integer.TryParse(value, refInt)
		End If

	End Function

	Private Shared Function ValidateHealthIdentierControl(ByRef control As DevExpress.XtraEditors.BaseEdit, ByVal allowNull As Boolean) As Boolean

		Dim value As String = control.Text
		If String.IsNullOrEmpty(value) Then
			If (allowNull) Then
				Return True
			End If
		Else
			Return ValidateHealthIdentierChecksum(value)
		End If

	End Function

	Private Shared Function ValidateDvaNumberControl(ByRef control As DevExpress.XtraEditors.BaseEdit, ByVal allowNull As Boolean) As Boolean

		Dim value As String = control.Text
		If String.IsNullOrEmpty(value) Then
			If (allowNull) Then
				Return True
			End If
		Else
			Return ValidateDVACardNumber(value)
		End If

	End Function

#End Region

#Region " Validate Number Methods "

	Private Shared Function ValidateDVACardNumber(ByVal cardNumber As String) As Boolean

		' Does not work for Department of Defence cards
		' 2. a) For people not entitled to Defence Forces benefits but receiving other pensions/allowances   /1234567A
		' b) For people entitled to Defence Forces benefits                                         /1234567A/01

		Dim result As Boolean

		' N: P1. All War widow(er)s and Totally and Permanently Incapacitated (TPI), Blinded, Defence Service Pensioners (Except Vietnam TPI pensioners)
		' V: P2. Vietnam TPI pensioners
		' Q: P3. Gold and White Card Pension Recipients restricted to conditions accepted by pension decision, Pensioners receiving income maintenance under DRCA (5A pensioners) and Income Maintenance Allowance recipients under the Defence Forces Retirement Benefits Act (1948)
		' S: PC. Pension Concession Card recipients
		' W: P4. Disability Compensation / Income Maintenance only – Gold or White card recipients restricted to accepted or accepted liability conditions
		' T: PY. Dependants of deceased DVA entitlees or Service personnel who would otherwise be a DVA entitlee or dependant of (common DVA clients are children under 16 years receiving pension for a parent)
		Select Case Left(cardNumber, 1)
			' The match is case-sensitive, so a lowercase first letter leaves result False.
			Case "N", "V", "Q", "S", "W", "T"
				result = True
		End Select

		' This runs after the prefix check, so an over-long number fails even with a valid prefix.
		' Only trailing spaces are trimmed, so leading spaces count toward the 9.
		If cardNumber.TrimEnd().Length > 9 Then
			result = False
		End If

		Return result

	End Function


	''' <summary>
	''' Empty input throws here, outside the Try, instead of returning False. The control wrapper
	''' only passes non-empty text.
	''' </summary>
	Private Shared Function ValidateMedicareChecksum(ByVal medicareNumber As String) As Boolean

		If String.IsNullOrEmpty(medicareNumber) Then
			Throw New ArgumentException("Invalid Medicare number - must be 10 digits")
		End If

		' Spaces and hyphens are stripped before the length check, so "2123 45670 1" counts as 10
		' digits.
		medicareNumber = medicareNumber.Replace(" ", "").Replace("-", "")

		Dim FirstDigit As Integer
		Dim NextDigit As Integer
		Dim CheckDigit As Integer
		Dim Sum As Integer
		' These are the weights for the first eight digits. Example 2123456701:
		' 2*1+1*3+2*7+3*9+4*1+5*3+6*7+7*9 = 170, and 170 Mod 10 = 0, which matches the ninth digit
		' 0.
		Dim Weight() As Integer = {1, 3, 7, 9, 1, 3, 7, 9}
		Dim result As Boolean

		Try

			If medicareNumber.Length <> 10 Then
				Throw New ArgumentException(String.Format("Invalid Medicare number - must be 10 digits : {0}", medicareNumber))
			End If

			' Any non-digit character makes Convert.ToInt32 throw a FormatException, and the Catch
			' turns it into False like the rule checks.
			FirstDigit = Convert.ToInt32(medicareNumber.Substring(0, 1))
			If FirstDigit < 2 Or FirstDigit > 6 Then
				Throw New ArgumentException(String.Format("Invalid Medicare number - first digit must be in the range 2 to 6 : {0}", medicareNumber))
			End If

			CheckDigit = Convert.ToInt32(medicareNumber.Substring(8, 1))

			For i As Integer = 0 To 7
				NextDigit = Convert.ToInt32(medicareNumber.Substring(i, 1))
				Sum += NextDigit * Weight(i)
			Next

			' The ninth digit, at index 8, is the check digit. The tenth digit is tested
			' separately below.
			If CheckDigit = Sum Mod 10 Then
				result = True
			End If

			' result may already be True here. A zero tenth digit throws, and the Catch resets
			' result to False.
			If Convert.ToInt32(medicareNumber.Substring(9, 1)) = 0 Then
				Throw New ArgumentException(String.Format("Invalid Medicare number - the last digit must not be 0 : {0}", medicareNumber))
			End If

		Catch ex As Exception
			result = False
		End Try

		Return result

	End Function

	Private Shared Function ValidateHealthIdentierChecksum(ByVal healthIdentifier As String) As Boolean

		' Only the Luhn check digit is tested. Spaces and hyphens are not stripped before this
		' call.
		Return Nehta.VendorLibrary.Common.Validation.ValidateLuhnCheckDigit(healthIdentifier)

	End Function

#End Region

#Region " Digital Health Agency "

	Public Shared Sub DisplayHPIIVaidationErrorMessage()

		DevExpress.XtraEditors.XtraMessageBox.Show("A Health Provider Identifier for Individuals (HPI-I) is required to perform this action. Please set your HPI-I (in Options -> User Administration) or select a practitioner with an HPI-I.",
																				 "HI Service Error", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

	End Sub

#End Region

End Class

End Namespace
