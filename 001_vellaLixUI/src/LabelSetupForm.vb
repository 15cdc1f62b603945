' Lets the user set up a sheet of labels: a text template with field placeholders in braces, the
' number of columns and rows, the label size, the top and left margins, and the spacing between
' labels. The caller sets the properties before showing the form. Load swaps any value of zero or
' below for a default and copies every value into the editors. The OK and Save buttons copy the
' editors back through UpdateValues: OK then closes the form, while Save keeps it open and sets
' DoSave. Every edit re-runs CheckValues, which enables OK only while all the size fields convert
' to numbers.
Imports DevExpress.XtraEditors

Namespace vellaLix.UI
Public Class LabelSetupForm

    ''' <summary>
    ''' Backing fields for the layout properties. Load replaces a value of zero or below with its
    ''' default, and UpdateValues overwrites them from the editors.
    ''' </summary>
    Private m_NoOfColumns As Integer
    Private m_NoOfRows As Integer
    Private m_LabelHeight As Integer
    Private m_LabelWidth As Integer
    Private m_PageMarginLeft As Integer
    Private m_PageMarginTop As Integer
    Private m_SpaceHorizontal As Integer
    Private m_SpaceVertical As Integer
    Private m_PageWidth As Integer
    Private m_PageHeight As Integer

    ''' <summary>
    ''' Save sets this to True and OK resets it to False. A caller sees True after the form closes
    ''' only when Save was the last of the two to be clicked.
    ''' </summary>
    Public Property DoSave As Boolean = False

    Public Property LabelText As String
    Public Property LabelPlainText As String

    Public Property NoOfColumns As Integer
        Get
            Return m_NoOfColumns
        End Get
        Set(value As Integer)
            m_NoOfColumns = value
        End Set
    End Property

    Public Property NoOfRows As Integer
        Get
            Return m_NoOfRows
        End Get
        Set(value As Integer)
            m_NoOfRows = value
        End Set
    End Property

    Public Property LabelHeight As Integer
        Get
            Return m_LabelHeight
        End Get
        Set(value As Integer)
            m_LabelHeight = value
        End Set
    End Property

    Public Property LabelWidth As Integer
        Get
            Return m_LabelWidth
        End Get
        Set(value As Integer)
            m_LabelWidth = value
        End Set
    End Property

    Public Property PageMarginLeft As Integer
        Get
            Return m_PageMarginLeft
        End Get
        Set(value As Integer)
            m_PageMarginLeft = value
        End Set
    End Property

    Public Property PageMarginTop As Integer
        Get
            Return m_PageMarginTop
        End Get
        Set(value As Integer)
            m_PageMarginTop = value
        End Set
    End Property

    Public Property SpaceHorizontal As Integer
        Get
            Return m_SpaceHorizontal
        End Get
        Set(value As Integer)
            m_SpaceHorizontal = value
        End Set
    End Property

    Public Property SpaceVertical As Integer
        Get
            Return m_SpaceVertical
        End Get
        Set(value As Integer)
            m_SpaceVertical = value
        End Set
    End Property

    Public Property PageWidth As Integer
        Get
            Return m_PageWidth
        End Get
        Set(value As Integer)
            m_PageWidth = value
        End Set
    End Property

    Public Property PageHeight As Integer
        Get
            Return m_PageHeight
        End Get
        Set(value As Integer)
            m_PageHeight = value
        End Set
    End Property

    ''' <summary>
    ''' Stores both the formatted and the plain form of the label text. A fractional EditValue is
    ''' rounded by Convert.ToInt32 to the nearest whole number with ties to even, so 2.5 becomes 2.
    ''' A Nothing value becomes 0.
    ''' </summary>
    Private Sub UpdateValues()
        _LabelText = editorLabelText.FormattedText
        _LabelPlainText = editorLabelText.PlainText

        m_NoOfColumns = Convert.ToInt32(seNumberOfColumns.EditValue)
        m_NoOfRows = Convert.ToInt32(seNumberOfRows.EditValue)

        m_LabelHeight = Convert.ToInt32(seHeight.EditValue)
        m_LabelWidth = Convert.ToInt32(seWidth.EditValue)

        m_PageMarginLeft = Convert.ToInt32(seLeft.EditValue)
        m_PageMarginTop = Convert.ToInt32(seTop.EditValue)

        m_SpaceHorizontal = Convert.ToInt32(seHorizontal.EditValue)
        m_SpaceVertical = Convert.ToInt32(seVertical.EditValue)
    End Sub

    ''' <summary>
    ''' The fields are updated before closing, so the caller reads the values shown in the editors.
    ''' Cancel only closes, leaving the fields as they were after Load or the last Save.
    ''' </summary>
    Private Sub btnOK_Click(sender As Object, e As EventArgs) Handles btnOK.Click
        UpdateValues()
        DoSave = False
        Me.Close()
    End Sub

    Private Sub btnCancel_Click(sender As Object, e As EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub

    Private Function CheckValues() As Boolean
        Try
            Dim dLeft As Double = Convert.ToDouble(seLeft.Text)
            Dim dLabels As Double = Convert.ToDouble(seNumberOfColumns.Value)
            Dim dWidth As Double = Convert.ToDouble(seWidth.Text)
            Dim dIntervals As Double = Convert.ToDouble(seNumberOfColumns.Value - 1)
            Dim dSpaceWidth As Double = Convert.ToDouble(seHorizontal.Text)

            Dim iTopSpacing As Integer = Convert.ToInt32(seTop.Text)
            Dim dRows As Decimal = seNumberOfRows.Value
            Dim iHeight As Integer = Convert.ToInt32(seHeight.Text)
            Dim dRowIntervals As Decimal = seNumberOfRows.Value - 1
            Dim iSpacing2 As Integer = Convert.ToInt32(seVertical.Text)

            Dim dTopTotal As Double = Convert.ToDouble(iTopSpacing + (dRows * iHeight) + (dRowIntervals * iSpacing2))

        Catch
            Return False
        End Try

        Return True
    End Function

    ''' <summary>
    ''' Also handles seNumberOfColumns, so a change to either count re-checks the values.
    ''' </summary>
    Private Sub seNumberOfRows_ValueChanged(sender As Object, e As EventArgs) Handles seNumberOfRows.ValueChanged, seNumberOfColumns.ValueChanged
        btnOK.Enabled = CheckValues()
    End Sub

    ''' <summary>
    ''' Handles text changes in all six size and spacing editors, so OK tracks each keystroke.
    ''' </summary>
    Private Sub seWidth_TextChanged(sender As Object, e As EventArgs) Handles seWidth.TextChanged, seHeight.TextChanged, seTop.TextChanged, seLeft.TextChanged, seHorizontal.TextChanged, seVertical.TextChanged
        btnOK.Enabled = CheckValues()
    End Sub

    ''' <summary>
    ''' Re-checks on every activation, so the state of OK matches the editors when the form regains
    ''' focus.
    ''' </summary>
    Private Sub InsertLabelGroup_Activated(sender As Object, e As EventArgs) Handles Me.Activated
        btnOK.Enabled = CheckValues()
    End Sub

    ''' <summary>
    ''' With no label text, the default address template becomes both the formatted and the plain
    ''' text. Each field gets its default before it is written to its editor, so fields and editors
    ''' start out equal, for example 3 columns and 5 rows when the caller set neither.
    ''' </summary>
    Private Sub InsertLabelGroup_Load(sender As Object, e As EventArgs) Handles Me.Load
        Dim sDefaultText As String = "{Title} {First Name} {Last Name}" & vbCrLf & "{Address Line 1}" & vbCrLf & "{Address Line 2}" & vbCrLf & "{Suburb} {State/Region} {Postal Code}"
        If _LabelText = "" Then
            _LabelText = sDefaultText
            _LabelPlainText = _LabelText
        End If
        editorLabelText.FormattedText = _LabelText

        If m_NoOfColumns <= 0 Then m_NoOfColumns = 3
        seNumberOfColumns.EditValue = m_NoOfColumns
        If m_NoOfRows <= 0 Then m_NoOfRows = 5
        seNumberOfRows.EditValue = m_NoOfRows

        If m_LabelHeight <= 0 Then m_LabelHeight = 30
        seHeight.EditValue = m_LabelHeight
        If m_LabelWidth <= 0 Then m_LabelWidth = 50
        seWidth.EditValue = m_LabelWidth

        If m_PageMarginLeft <= 0 Then m_PageMarginLeft = 20
        seLeft.EditValue = m_PageMarginLeft
        If m_PageMarginTop <= 0 Then m_PageMarginTop = 20
        seTop.EditValue = m_PageMarginTop

        If m_SpaceHorizontal <= 0 Then m_SpaceHorizontal = 5
        seHorizontal.EditValue = m_SpaceHorizontal
        If m_SpaceVertical <= 0 Then m_SpaceVertical = 5
        seVertical.EditValue = m_SpaceVertical
    End Sub

    ''' <summary>
    ''' The doubled braces in the format string are escapes, so the selected item "Suburb" is
    ''' inserted as "{Suburb}" at the cursor.
    ''' </summary>
    Private Sub lbDataFields_DoubleClick(sender As Object, e As EventArgs) Handles lbDataFields.DoubleClick
        Dim listbox As ListBoxControl = CType(sender, ListBoxControl)
        editorLabelText.InsertTextAtCurrentPosition(String.Format("{{{0}}}", listbox.Items.Item(listbox.SelectedIndex)))
    End Sub

    ''' <summary>
    ''' Unlike OK, this keeps the form open, so the user can save and go on editing.
    ''' </summary>
    Private Sub sbSave_Click(sender As Object, e As EventArgs) Handles sbSave.Click
        UpdateValues()
        DoSave = True
    End Sub

End Class
End Namespace
