' Builds audit-history text for transactions by placing a new timestamped entry in front of the
' existing history string. Each string-returning function starts with PrependDateTimeUser, adds
' wording specific to its event, and then calls AppendPreviousMessages, which attaches the prior
' history after a line break so the newest entry comes first.
' TransactionAddedRemovedFromExisting_UpdateOpposite returns nothing. Instead it writes its entry
' directly into a GeneralLedger row's GLHistory column.
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports DevExpress.Xpo.DB

Public Class TransactionHistoryFormatter

    ''' <summary>
    ''' Writes the local time as yyyy-MM-dd HH:mm:ss (24-hour) and then the user, each followed by
    ''' ", ". It returns the same builder so callers can keep appending.
    ''' </summary>
    Private Shared Function PrependDateTimeUser(ByVal sb As Text.StringBuilder, ByVal currentUser As String) As Text.StringBuilder
        sb.Append(Now.ToString("yyyy-MM-dd HH:mm:ss"))
        sb.Append(", ")
        sb.Append(currentUser)
        sb.Append(", ")
        Return sb
    End Function

    ''' <summary>
    ''' Doubles every single quote in the text built so far. That text is only the new entry,
    ''' because CurrentMessage is appended afterwards and is left unchanged. StringBuilder.Replace
    ''' changes sb in place, so callers can ignore the return value.
    ''' </summary>
    Private Shared Function AppendPreviousMessages(ByVal sb As Text.StringBuilder, ByVal CurrentMessage As String) As Text.StringBuilder
        sb = sb.Replace("'", "''")
        sb.AppendLine()
        sb.Append(CurrentMessage)
        Return sb
    End Function

    ''' <summary>
    ''' Example: user "admin", Amount "50.00" and CurrentMessage "old" give "&lt;timestamp&gt;,
    ''' admin, Added 50.00", then a line break, then "old".
    ''' </summary>
    Public Shared Function TransactionAdded(ByVal CurrentMessage As String, ByVal CurrentUser As String, ByVal Amount As String) As String
        Dim returnSB As Text.StringBuilder = PrependDateTimeUser(New Text.StringBuilder(), CurrentUser)
        returnSB.Append("Added ")
        returnSB.Append(Amount)
        AppendPreviousMessages(returnSB, CurrentMessage)
        Return returnSB.ToString
    End Function

    Public Shared Function TransactionEdited(ByVal CurrentMessage As String, ByVal CurrentUser As String, ByVal Amount As String, ByVal Message As String) As String
        Dim returnSB As Text.StringBuilder = PrependDateTimeUser(New Text.StringBuilder(), CurrentUser)
        returnSB.Append("Edited ")
        ' This AppendLine plus the helper's own AppendLine leave a blank line between this entry
        ' and the earlier history.
        returnSB.AppendLine(Message)
        AppendPreviousMessages(returnSB, CurrentMessage)
        Return returnSB.ToString
    End Function

    Public Shared Function TransactionRemoved(ByVal CurrentMessage As String, ByVal CurrentUser As String, ByVal Amount As String, ByVal VoidedOrDeleted As String, ByVal VoidDeletedReason As String) As String
        Dim returnSB As Text.StringBuilder = PrependDateTimeUser(New Text.StringBuilder(), CurrentUser)
        returnSB.Append(VoidedOrDeleted)
        returnSB.Append(Amount)
        returnSB.AppendLine(Amount)
        ' This line ends in a line break too, so a blank line comes before the earlier history.
        returnSB.AppendLine(String.Format("Reason: {0}", VoidDeletedReason))
        AppendPreviousMessages(returnSB, CurrentMessage)
        Return returnSB.ToString
    End Function

    Public Shared Function TransactionAddedRemovedFromExisting(ByVal CurrentMessage As String, ByVal CurrentUser As String, ByVal TransactionTypeAddedRemoved As String, ByVal AddedOrRemoved As String, ByVal TransactionTypeAddedRemovedID As String, ByVal Amount As String) As String
        Dim returnSB As Text.StringBuilder = PrependDateTimeUser(New Text.StringBuilder(), CurrentUser)
        returnSB.Append(TransactionTypeAddedRemoved)
        returnSB.Append(" ")
        returnSB.Append(TransactionTypeAddedRemovedID)
        returnSB.Append(" ")
        returnSB.Append(AddedOrRemoved)
        returnSB.Append(" ")
        returnSB.Append(Amount)
        AppendPreviousMessages(returnSB, CurrentMessage)
        Return returnSB.ToString
    End Function

    Public Shared Function TransactionSetToZero(ByVal CurrentMessage As String, ByVal CurrentUser As String, ByVal TransactionTypeAddedRemoved As String, ByVal AddedOrRemoved As String, ByVal Reason As String) As String
        Dim returnSB As Text.StringBuilder = PrependDateTimeUser(New Text.StringBuilder(), CurrentUser)
        returnSB.Append(TransactionTypeAddedRemoved)
        returnSB.Append(" ")
        returnSB.Append(AddedOrRemoved)
        returnSB.Append(" ")
        returnSB.Append(Reason)
        AppendPreviousMessages(returnSB, CurrentMessage)
        Return returnSB.ToString
    End Function

    Public Shared Function InvoiceItemAddedRemoved(ByVal CurrentMessage As String, ByVal CurrentUser As String, ByVal InvoiceItemDescription As String, ByVal AddedOrRemoved As String, ByVal Amount As String) As String
        Dim returnSB As Text.StringBuilder = PrependDateTimeUser(New Text.StringBuilder(), CurrentUser)
        returnSB.Append(InvoiceItemDescription)
        returnSB.Append(" ")
        returnSB.Append(AddedOrRemoved)
        returnSB.Append(" ")
        returnSB.Append(Amount)
        AppendPreviousMessages(returnSB, CurrentMessage)
        Return returnSB.ToString
    End Function

    Public Shared Sub TransactionAddedRemovedFromExisting_UpdateOpposite(ByVal glGUID As Guid, ByVal CurrentUser As String, ByVal TransactionTypeAddedRemoved As String, ByVal AddedOrRemoved As String, ByVal TransactionTypeAddedRemovedID As String, ByVal Amount As String)

        ' Builds the same text as TransactionAddedRemovedFromExisting, but no quotes are doubled
        ' because the text goes into the query as a parameter.
        Dim newSB As New Text.StringBuilder
        newSB = PrependDateTimeUser(newSB, CurrentUser)
        newSB.Append(TransactionTypeAddedRemoved)
        newSB.Append(" ")
        newSB.Append(TransactionTypeAddedRemovedID)
        newSB.Append(" ")
        newSB.Append(AddedOrRemoved)
        newSB.Append(" ")
        newSB.Append(Amount)
        ' The trailing line break keeps the entry on its own line once it sits above the stored
        ' history.
        newSB.Append(vbNewLine)

        ' A separate UnitOfWork, disposed by Using, runs the UPDATE at once. In SQL it puts the
        ' entry in front of GLHistory for the row whose GLGUID matches the string form of glGUID.
        Using newUOW As New UnitOfWork(XpoDefault.DataLayer)
            newUOW.ExecuteNonQuery("UPDATE GeneralLedger SET GLHistory = @p0 + GLHistory WHERE GLGUID = @p1", New QueryParameterCollection(New OperandValue(newSB.ToString()), New OperandValue(glGUID.ToString())))
        End Using

    End Sub

    ''' <summary>
    ''' Message ends with a line break, so a blank line separates it from CurrentMessage.
    ''' </summary>
    Public Shared Function TransactionMessageAdded(ByVal CurrentMessage As String, ByVal CurrentUser As String, ByVal Message As String) As String
        Dim returnSB As Text.StringBuilder = PrependDateTimeUser(New Text.StringBuilder(), CurrentUser)
        returnSB.AppendLine(Message)
        AppendPreviousMessages(returnSB, CurrentMessage)
        Return returnSB.ToString
    End Function

End Class
