' Keeps a recent-items list as plain label texts in the ArrayList base. Alongside it, an
' AppMenuFileLabel control for each entry sits inside a host container. Entries arrive as
' pipe-separated strings and are keyed by the GUID kept in each label's Tag. Re-inserting a GUID
' moves that entry to the front and keeps its checked state. Checked labels are never evicted to
' make room. Captions are renumbered after every add or remove. The form also declares delegate
' types for callbacks that report messages, sync progress and completion.
Imports DevExpress.XtraBars.Ribbon

Namespace vellaLix.UI
Partial Public Class MainForm
    Inherits DevExpress.XtraBars.Ribbon.RibbonForm

#Region "Inner Objects"
#Region "MRUArrayList Class"
    ''' <summary>
    ''' The text list and the container's labels are kept in step by hand. Every removal here takes
    ''' the text out of the base list, detaches the click handler and disposes the label.
    ''' </summary>
    Friend Class MRUArrayList
        Inherits System.Collections.ArrayList
        Dim container As Control
        Dim imgChecked As System.Drawing.Image
        Dim imgUnchecked As System.Drawing.Image
        ''' <summary>
        ''' This is the cap on how many labels the container may hold before InsertElement must
        ''' evict one.
        ''' </summary>
        Dim maxRecentListQty As Integer
        Public Event LabelClicked As EventHandler
        Public Sub New(ByVal cont As Control, ByVal iChecked As System.Drawing.Image, ByVal iUnchecked As System.Drawing.Image, ByVal maxQty As Integer)
            imgChecked = iChecked
            imgUnchecked = iUnchecked
            container = cont
            maxRecentListQty = maxQty
        End Sub

        Private Sub OnLabelClick(ByVal sender As System.Object, ByVal e As System.EventArgs)
            RaiseEvent LabelClicked(sender, e)
        End Sub

        ''' <summary>
        ''' Numbers the captions downward in control order: with three labels, the first gets
        ''' &amp;3, the next &amp;2 and the last &amp;1.
        ''' </summary>
        Private Sub SetElementsRange()
            Dim i As Integer = 0
            For Each ctl As AppMenuFileLabel In container.Controls
                ctl.Caption = String.Format("&{0}", container.Controls.Count - i)
                i = i + 1
            Next
        End Sub

        ''' <summary>
        ''' Lookups here match the label Text exactly, and the first match wins; with no match this
        ''' returns False and GetLabelGUID returns an empty string.
        ''' </summary>
        Public Function GetLabelChecked(ByVal labelText As String) As Boolean
            For Each ctl As AppMenuFileLabel In container.Controls
                If ctl.Text.Equals(labelText) Then Return ctl.Checked
            Next
            Return False
        End Function
        Public Function GetLabelGUID(ByVal labelText As String) As String
            For Each ctl As AppMenuFileLabel In container.Controls
                If ctl.Text.Equals(labelText) Then Return ctl.Tag.ToString
            Next
            Return ""
        End Function
        Public Function GetTransactionType(ByVal labelText As String) As String
            For Each ctl As AppMenuFileLabel In container.Controls
                If ctl.Text.Equals(labelText) Then
                    If ctl.ToolTip.Length > 0 Then
                        ' Returns the last seven characters of the tooltip. "X - Invoice" gives
                        ' Invoice, "X - Payment" gives Payment, and "X - Refund" gives " Refund"
                        ' with a leading space.
                        Return Mid(ctl.ToolTip, Len(ctl.ToolTip) - 6)
                    Else
                        Return ""
                    End If
                End If
            Next
            Return ""
        End Function
        Public Overloads Sub InsertElement(ByVal value As Object)
            ' Expects "guid|text[|checked[|type]]". At least two fields are needed, because the
            ' indexing below runs outside the Try.
            Dim details() As String = value.ToString.Split("|"c)
            Dim labelGUID As String = details(0)
            Dim labelText As String = details(1)
            Dim checked As Boolean = False
            If details.Length > 2 Then
                checked = details(2).ToLower.Equals("true")
            End If
            ' transactiontype ( added new parameter )
            Dim transactiontype As String = ""
            If details.Length > 3 Then
                transactiontype = details(3).ToLower
            End If
            Try

                For Each ctl As AppMenuFileLabel In container.Controls
                    ' A label with the same GUID is dropped first and its Checked value replaces
                    ' the one parsed from the string. This also frees its slot before the capacity
                    ' check.
                    If ctl.Tag.Equals(labelGUID) Then
                        checked = ctl.Checked
                        Me.Remove(ctl.Text)
                        RemoveHandler ctl.LabelClick, AddressOf OnLabelClick
                        ctl.Dispose()
                        Exit For
                    End If
                Next
                Dim okToAdd As Boolean = True
                ' When the list is full and every label is checked, nothing is evicted and the new
                ' entry is not added at all.
                If container.Controls.Count >= maxRecentListQty Then
                    okToAdd = RemoveLastElement()
                End If
                If okToAdd Then
                    ' Index 0 keeps the text list ordered newest first.
                    MyBase.Insert(0, labelText)
                    Dim lbl As New AppMenuFileLabel
                    container.Controls.Add(lbl)
                    lbl.Tag = labelGUID
                    lbl.Text = labelText
                    lbl.Checked = checked
                    lbl.AutoHeight = True
                    lbl.Dock = DockStyle.Top
                    lbl.Image = imgUnchecked
                    lbl.SelectedImage = imgChecked
                    lbl.ForeColor = Color.DarkSlateGray
                    ' Transaction types other than invoice, payment or refund get no colour and no
                    ' tooltip, so GetTransactionType later returns an empty string for them.
                    If transactiontype.Length > 0 Then
                        Select Case Trim(transactiontype)
                            Case "invoice"
                                lbl.BackColor = Color.FromArgb(255, 192, 192)
                                lbl.ToolTip = labelText & " - Invoice"
                            Case "payment"
                                lbl.BackColor = Color.FromArgb(192, 255, 192)
                                lbl.ToolTip = labelText & " - Payment"
                            Case "refund"
                                lbl.BackColor = Color.FromArgb(255, 255, 192)
                                lbl.ToolTip = labelText & " - Refund"
                        End Select
                    End If
                    AddHandler lbl.LabelClick, AddressOf OnLabelClick
                    SetElementsRange()
                End If

            Catch ex As Exception
                MsgBox(ex.Message & vbNewLine & ex.StackTrace)
            End Try
        End Sub
        Public Sub RemoveElement(ByVal labelGUID As String)
            For Each ctl As AppMenuFileLabel In container.Controls
                If ctl.Tag.Equals(labelGUID) Then
                    Me.Remove(ctl.Text)
                    RemoveHandler ctl.LabelClick, AddressOf OnLabelClick
                    ctl.Dispose()
                End If
            Next
            SetElementsRange()
        End Sub
        Public Function RemoveLastElement() As Boolean
            ' Despite the name, this scans from index 0 and evicts the first unchecked label it
            ' finds, then reports whether it removed one.
            For i As Integer = 0 To container.Controls.Count - 1
                Dim ctl As AppMenuFileLabel = TryCast(container.Controls(i), AppMenuFileLabel)
                If Not ctl.Checked Then
                    Me.Remove(ctl.Text)
                    RemoveHandler ctl.LabelClick, AddressOf OnLabelClick
                    ctl.Dispose()
                    Return True
                End If
            Next
            Return False
        End Function

    End Class
#End Region
#End Region

    ''' <summary>
    ''' Delegate types whose signatures fit callbacks for results, status text, per-table and
    ''' overall sync percentages, and completion alerts.
    ''' </summary>
    Public Delegate Sub EFTComplete(ByVal Result As String)
    Public Delegate Sub ReloadTemplates()
    Public Delegate Sub SetTextCallback(ByVal Message As String, ByVal CurrentSyncTable As String, ByVal TablePercentComplete As Integer, ByVal OverallPercentComplete As Integer)
    Public Delegate Sub ShowFileSyncCompletedAlert(ByVal message As String, ByVal success As Boolean)
    Public Delegate Sub SyncProcessComplete()
    Public Delegate Sub SyncProcessCompleteAppts()
    Public Delegate Sub UpdateStatusBar(ByVal message As String)
    Public Delegate Sub UpdateSyncUIDelegate(ByVal SyncReq As Boolean)

End Class

End Namespace
