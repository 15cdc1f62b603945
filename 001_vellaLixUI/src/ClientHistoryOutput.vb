' Builds a report of one client's history. The constructor loads a saved layout from the template
' folder if one exists, stores the field list and history row, then fills the detail table and
' header labels. Each field with a non-empty value adds a label row and a wrapping content row.
Imports DevExpress.XtraReports.UI
Imports DevExpress.XtraPrinting
Namespace vellaLix.UI
Public Class ClientHistoryOutput

    Private _clientHistory As Data.ClientHistory
    Private _fieldList As DataTable

    Public Sub New(ClientName As String, FieldList As DataTable, ClientHistoryRow As Data.ClientHistory)

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Dim _reportLayoutName As String = System.IO.Path.Combine(My.MyApplication.MPS.TemplateLocation, "ClientHistoryOutput.repx")

        ' If the layout file is missing, the designer layout is kept.
        If My.Computer.FileSystem.FileExists(_reportLayoutName) Then
            LoadLayout(_reportLayoutName)
        End If

        _fieldList = FieldList
        _clientHistory = ClientHistoryRow

        ' CreateHistory reads both fields, so it must run after they are assigned.
        CreateHistory()
        PracticeAndClientName(ClientName)

    End Sub

    Private Sub PracticeAndClientName(ClientName As String)
        Me.lblPracticeName.Text = My.MyApplication.MPS.PracticeName
        Me.lblClientName.Text = ClientName
    End Sub

    Private Sub CreateHistory()

        ' Clearing first removes rows from the designer or loaded layout, so the counter i matches
        ' row indices.
        tblDetails.Rows.Clear()
        tblDetails.CanGrow = True
        tblDetails.CanShrink = True
        tblDetails.BeginInit()

        Dim i As Integer = 0

        For Each fieldrow As DataRow In _fieldList.Rows

            ' Column 2 holds the member name looked up on the history row, and column 1 holds the
            ' label shown.
            Dim fieldName As String = fieldrow(2).ToString

            ' A field whose value is Nothing or an empty string gets no rows.
            If Not IsNothing(_clientHistory.GetMemberValue(fieldName)) AndAlso _clientHistory.GetMemberValue(fieldName).ToString <> "" Then
                Dim tblRowFieldName As New XRTableRow()
                Dim tblCellFieldName As New XRTableCell()
                tblRowFieldName.Cells.Add(tblCellFieldName)
                tblRowFieldName.Styles.Style = styleFieldName
                tblDetails.Rows.Add(tblRowFieldName)
                tblDetails.Rows(i).Cells(0).Text = fieldrow(1).ToString

                ' New Row

                Dim tblRowFieldContent As New XRTableRow()
                Dim tblCellFieldContent As New XRTableCell()
                tblCellFieldContent.WordWrap = True
                tblCellFieldContent.CanGrow = True
                tblRowFieldContent.Styles.Style = styleContent
                tblRowFieldContent.Cells.Add(tblCellFieldContent)
                tblRowFieldContent.CanGrow = True
                tblDetails.Rows.Add(tblRowFieldContent)
                tblDetails.Rows(i + 1).Cells(0).Text = _clientHistory.GetMemberValue(fieldName).ToString

                ' Each shown field takes two rows, so after three shown fields i is 6, and the
                ' next label goes to row 6 with its content in row 7.
                i += 2
            End If
        Next
        tblDetails.EndInit()
    End Sub

End Class
End Namespace
