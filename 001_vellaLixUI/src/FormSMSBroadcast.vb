' Lets the user send one SMS message to a chosen set of client segments. The form implements
' ISMSMultiple to expose the recipient list and message text, and passes itself to a presenter
' built in the parameterless constructor. The segment constructor copies the selected entries and
' binds them read-only to the grid. It then deselects clients with no mobile number and shows the
' remaining count. The send button asks for confirmation with that count before calling the
' presenter.
Imports DevExpress.Xpo
Imports vellaLix.Data

Namespace vellaLix.UI
Partial Public Class FormSMSBroadcast
    Implements ISMSMultiple

    Private presenter As SMSMultiplePresenter
    ''' <summary>
    ''' Created inline so Add works at once; the grid is bound to this same list instance.
    ''' </summary>
    Private _recipientList As New List(Of ClientSegment)

    Public Property ClientSearchOption As Integer

    Public Sub New()
        InitializeComponent()
        Me.Icon = My.Resources.bpa
        Me.presenter = New SMSMultiplePresenter(Me)
    End Sub

    Public Property RecipientList As System.Collections.Generic.List(Of ClientSegment) Implements ISMSMultiple.RecipientList
        Get
            Return _recipientList
        End Get
        Set(value As System.Collections.Generic.List(Of ClientSegment))
            _recipientList = value
        End Set
    End Property

    Public Property Message As String Implements ISMSMultiple.Message
        Get
            ' A null edit value gives an empty string, so callers never receive Nothing.
            If Me.meMessage.EditValue Is Nothing Then
                Return String.Empty
            Else
                Return Me.meMessage.EditValue.ToString
            End If
        End Get
        Set(value As String)
            Me.meMessage.EditValue = value
        End Set
    End Property

    Public Sub New(ByVal SelectedSegmentClients As XPCollection(Of ClientSegment))
        ' Runs first so the components and presenter exist before the grid is bound.
        Me.New()
        '' add selected segment clients
        For Each item As ClientSegment In SelectedSegmentClients
            ' Only segments flagged as selected are copied; for example, 5 selected out of 8 gives
            ' a 5-entry list.
            If item.IsSelected = True Then
                Me.RecipientList.Add(item)
            End If
        Next

        '' set datasource
        Me.gcRecipients.DataSource = Me.RecipientList
        Me.gvRecipients.OptionsBehavior.Editable = False

        '' validate mobile phones
        Me.ValidateMobilePhones()
    End Sub

    Private Sub ValidateMobilePhones()
        '' set client segment selection to false if mobile number is invalid/not available
        For Each client As ClientSegment In Me.RecipientList
            ' Such entries stay in the grid but are marked unselected with an error remark, so
            ' they drop out of the count.
            If client.Client.MobilePhoneNumbers.ToString.ToUpper.Equals("(NONE)") Then
                client.IsSelected = False
                client.Remarks = "ERR: No valid mobile number was found."
            End If
        Next

        '' set details
        Me.esiBroadcastDetails.Text = String.Format("This message will be sent to <b><u><size=14>{0}</b></u></size> recipients.", Me.GetValidRecipients)
    End Sub

    Private Sub ClientSearch_Activated(sender As Object, e As EventArgs) Handles Me.Activated
        Me.btnClose.Focus()
    End Sub

    Private Sub ClientSearch_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing

    End Sub

    Private Sub ClientSearch_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        Me.meMessage.Focus()
    End Sub

    ''' <summary>
    ''' Counts the entries whose IsSelected is True; for example, 5 recipients with 2 lacking
    ''' numbers gives 3.
    ''' </summary>
    Private Function GetValidRecipients() As Integer
        Dim validRecipients As Integer = 0

        For Each client As ClientSegment In Me.RecipientList
            If client.IsSelected = True Then
                validRecipients += 1
            End If
        Next

        Return validRecipients
    End Function

    Private Sub sbStartBroadcast_Click(sender As Object, e As EventArgs) Handles sbStartBroadcast.Click
        ' SendMessage runs only on a Yes answer; No leaves the form open and unchanged.
        If DevExpress.XtraEditors.XtraMessageBox.Show(String.Format("You will be sending to {0} recipients. Do you wish to continue?", Me.GetValidRecipients), "Warning", MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation) = DialogResult.Yes Then
            Me.presenter.SendMessage()
        End If
    End Sub

    Private Sub gvRecipients_DataSourceChanged(sender As Object, e As EventArgs) Handles gvRecipients.DataSourceChanged

    End Sub
End Class
End Namespace
