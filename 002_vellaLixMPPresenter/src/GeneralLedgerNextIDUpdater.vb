' Asks the user for the next number a transaction type should use at a location. It checks the
' answer against the highest GLID already stored and saves it in a GeneralLedgerNextID row, all
' inside a short-lived unit of work.
Imports System.Globalization
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering
Imports vellaLix.Data

''' <summary>
''' Lets the user set the number the next invoice, payment or refund gets (for one location, or
''' -1 for all): asks for it, refuses a number already used, and keeps it in GeneralLedgerNextID.
''' </summary>
Public Class GeneralLedgerNextIDUpdater

    Public Sub ProcessNewID(ByVal transactionType As TransactionType, ByVal locationID As Integer)
        Using uow As New UnitOfWork
            ' Finds the stored setting for this type and location; -1 is matched as a plain value,
            ' so the all-locations setting is a row of its own.
            Dim criteria As CriteriaOperator = CriteriaOperator.Parse("[GLNextIDTransactionTypeID] = ? And [GLNextIDLocationID] = ?", CInt(transactionType), locationID)
            Dim nextID As GeneralLedgerNextID = uow.FindObject(Of GeneralLedgerNextID)(criteria)

            Dim used As CriteriaOperator = New BinaryOperator("GLTransactionTypeID", CInt(transactionType))
            ' With -1 the highest number is taken over every location.
            If locationID <> -1 Then used = CriteriaOperator.And(used, New BinaryOperator("GLLocationID", locationID))
            Dim highest As Object = uow.Evaluate(Of GeneralLedger)(CriteriaOperator.Parse("Max(GLID)"), used)
            Dim highestUsed As Integer = If(highest Is Nothing OrElse IsDBNull(highest), 0, CInt(highest))
            ' The proposed value is the stored setting, or one past the highest used: with no
            ' setting and a highest GLID of 57 it proposes 58, and an empty ledger proposes 1.
            Dim current As Integer = If(nextID IsNot Nothing, nextID.GLNextID, highestUsed + 1)

            Dim answer As String = Microsoft.VisualBasic.Interaction.InputBox(
                String.Format("Next {0} number{1}:", transactionType, If(locationID = -1, "", " at this location")),
                "Next Number", current.ToString(CultureInfo.InvariantCulture))
            ' A cancelled or empty box leaves everything unchanged.
            If String.IsNullOrEmpty(answer) Then Return

            Dim newID As Integer
            ' The number must stay above every GLID already used: with a highest of 57, an answer
            ' of 57 or any text that is not a number is refused, and 58 is accepted.
            If Not Integer.TryParse(answer.Trim(), newID) OrElse newID <= highestUsed Then
                MessageBox.Show(String.Format("The next number must be a whole number greater than {0}, the highest already used.", highestUsed),
                                "Next Number", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Return
            End If

            If nextID Is Nothing Then
                nextID = New GeneralLedgerNextID(uow)
                nextID.GLNextIDTransactionTypeID = CInt(transactionType)
                nextID.GLNextIDLocationID = locationID
            End If
            nextID.GLNextID = newID
            uow.CommitChanges()
        End Using
    End Sub

End Class
