Namespace vellaLix.UI
Public Class InitLabelMerge

    ''' <summary>
    ''' Upper limits for the chosen column and row. CheckValues compares the editor values against
    ''' these, so they need to be set before the form is shown.
    ''' </summary>
    Private _NoOfColumns As Integer
    Private _NoOfRows As Integer
    ''' <summary>
    ''' The chosen start column and row. They keep the caller's values until OK copies the editor
    ''' values into them.
    ''' </summary>
    Private _columnStart As Integer
    Private _rowStart As Integer

    Public Property RowStart() As Integer
        Get
            Return Me._rowStart
        End Get
        Set(ByVal value As Integer)
            Me._rowStart = value
        End Set
    End Property

    Public Property ColumnStart() As Integer
        Get
            Return Me._columnStart
        End Get
        Set(ByVal value As Integer)
            Me._columnStart = value
        End Set
    End Property
    Public Property NoOfColumns() As Integer
        Get
            Return Me._NoOfColumns
        End Get
        Set(ByVal value As Integer)
            Me._NoOfColumns = value
        End Set
    End Property

    Public Property NoOfRows() As Integer
        Get
            Return Me._NoOfRows
        End Get
        Set(ByVal value As Integer)
            Me._NoOfRows = value
        End Set
    End Property

    Private Sub btnOK_Click(sender As Object, e As EventArgs) Handles btnOK.Click
        ' The values are stored before validation, so they change even when CheckValues fails and
        ' the form stays open.
        Me._columnStart = Convert.ToInt32(Me.seNumberOfColumns.EditValue)
        Me._rowStart = Convert.ToInt32(Me.seNumberOfRows.EditValue)
        If CheckValues() Then
            Me.Close()
        End If

    End Sub

    Private Sub btnCancel_Click(sender As Object, e As EventArgs) Handles btnCancel.Click
        ' Closes without reading the editors, so RowStart and ColumnStart keep the values they had
        ' after load.
        Me.Close()
    End Sub

    ''' <summary>
    ''' True only when both editor values are within the limits. For example, with NoOfColumns 5, an
    ''' editor value of 6 gives False.
    ''' </summary>
    Private Function CheckValues() As Boolean
        Return (Convert.ToInt32(Me.seNumberOfColumns.EditValue) <= Me._NoOfColumns And Convert.ToInt32(Me.seNumberOfRows.EditValue) <= Me._NoOfRows)

    End Function

    ''' <summary>
    ''' Both editors share this handler, so a change to either one re-evaluates the OK button.
    ''' </summary>
    Private Sub seNumberOfRows_ValueChanged(sender As Object, e As EventArgs) Handles seNumberOfColumns.EditValueChanged, seNumberOfRows.EditValueChanged

        Me.btnOK.Enabled = CheckValues()

    End Sub

    Private Sub InsertLabelGroup_Activated(sender As Object, e As EventArgs) Handles Me.Activated
        ' Re-evaluates the OK button each time the form is activated, so it matches the current
        ' limits.
        Me.btnOK.Enabled = CheckValues()
    End Sub

    Private Sub InitLabelMerge_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' A start below 1, including the default 0 when never set, is raised to 1 before it seeds
        ' the editor.
        If Me._columnStart < 1 Then
            Me._columnStart = 1
        End If

        Me.seNumberOfColumns.EditValue = Me._columnStart

        If Me.RowStart < 1 Then
            Me.RowStart = 1
        End If

        Me.seNumberOfRows.EditValue = Me._rowStart


    End Sub
End Class
End Namespace
