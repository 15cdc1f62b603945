' Builds content in a DevExpress RichEditControl document from the records of an XPO XPView.
' LetterEditorDataGridTableDX creates its table and paragraph styles in its constructor, so they
' already exist when CreateTable runs. CreateTable then inserts a bold title and a header-only
' table, and runs FillTable, ApplyHeaderStyle and ApplyAlternateRowStyle in that order while the
' table is being updated. LetterEditorTableRowFormatDX holds per-row settings and registers a
' named paragraph style, which the apply methods later find by that name.
' LetterEditorDataListCommaDelimited inserts nothing and only returns the view's first column
' joined with commas.
Imports MPData
Imports DevExpress
Imports DevExpress.Xpo
Imports DevExpress.Office.Utils
Imports DevExpress.Office
Imports DevExpress.XtraRichEdit
Imports DevExpress.XtraRichEdit.API.Native
Imports DevExpress.XtraSpellChecker
Imports System.Runtime.CompilerServices
Imports System.Linq

Namespace vellaLix.UI
''' <summary>
''' Turns every record of an XPView into one row of a styled document table: the view's property
''' names form the header row, and data rows alternate between two row formats.
''' </summary>
Public Class LetterEditorDataGridTableDX

#Region "Properties"
    Public Property Title As String
    ''' <summary>
    ''' Stays Nothing until CreateTable runs, so FillTable and both apply methods need CreateTable
    ''' to have created the table first.
    ''' </summary>
    Public Property TableMaster As Table
    Public Property TableStyleNormal As TableStyle
    Public Property GridStyle As TableStyle
    ''' <summary>
    ''' Points at GridStyle's own border set, so each change made through it changes the registered
    ''' grid style.
    ''' </summary>
    Public Property AllBorders As TableBorders
    ''' <summary>
    ''' Refers to the Top border after it is set up; its color, style and thickness are then copied
    ''' to the other five borders.
    ''' </summary>
    Public Property NormalBorder As TableBorder
    Public Property NormalRowStyle As LetterEditorTableRowFormatDX
    Public Property AlternateRowStyle As LetterEditorTableRowFormatDX
    Public Property HeaderRowStyle As LetterEditorTableRowFormatDX
#End Region

    ''' <summary>
    ''' Only stores the arguments and builds the styles; nothing is inserted into the document until
    ''' CreateTable is called.
    ''' </summary>
    Public Sub New(title As String,
                    theEditor As RichEditControl,
                    view As XPView,
                    currentPosition As DocumentPosition)

        Me.Title = title
        Me.Editor = theEditor
        Me.TableData = view
        Me.CurrentPos = currentPosition

        CreateDefaultStyles()
    End Sub

    ''' <summary>
    ''' Each Nothing check leaves a style that is already assigned unchanged, so only missing styles
    ''' are created and added to the editor's document.
    ''' </summary>
    Private Sub CreateDefaultStyles()

        If Me.TableStyleNormal Is Nothing Then
            Me.TableStyleNormal = Me.Editor.Document.TableStyles.CreateNew

            Me.TableStyleNormal.LineSpacingType = ParagraphLineSpacing.Single
            Me.TableStyleNormal.FontName = "Arial"
            Me.TableStyleNormal.FontSize = 11
            Me.TableStyleNormal.TableBackgroundColor = Color.White
            Me.TableStyleNormal.ForeColor = Color.Black
            Me.TableStyleNormal.Bold = False
            Me.TableStyleNormal.Italic = False
            Me.TableStyleNormal.Alignment = ParagraphAlignment.Left
            Me.TableStyleNormal.VerticalAlignment = TableCellVerticalAlignment.Center

            Me.TableStyleNormal.Name = "Table Style"
            Me.Editor.Document.TableStyles.Add(Me.TableStyleNormal)

        End If

        If Me.GridStyle Is Nothing Then
            Me.GridStyle = Me.Editor.Document.TableStyles.CreateNew

            Me.GridStyle.CellBackgroundColor = Color.Transparent
            Me.GridStyle.VerticalAlignment = TableCellVerticalAlignment.Center

            Me.GridStyle.Name = "Grid Style"

            ' Text settings not set here, such as font name and size, are inherited from
            ' TableStyleNormal.
            Me.GridStyle.Parent = Me.TableStyleNormal
            Me.AllBorders = Me.GridStyle.TableBorders
            Me.AllBorders.Top.LineColor = Color.Silver
            Me.AllBorders.Top.LineStyle = TableBorderLineStyle.Single
            Me.AllBorders.Top.LineThickness = 0.05F
            Me.NormalBorder = Me.AllBorders.Top

            Me.AllBorders.Top.LineColor = Me.NormalBorder.LineColor
            Me.AllBorders.Top.LineStyle = Me.NormalBorder.LineStyle
            Me.AllBorders.Top.LineThickness = Me.NormalBorder.LineThickness

            ' The grid draws the same silver single 0.05 line on the outer and inner borders,
            ' taken from the Top border set above.
            Me.AllBorders.Left.LineColor = Me.NormalBorder.LineColor
            Me.AllBorders.Left.LineStyle = Me.NormalBorder.LineStyle
            Me.AllBorders.Left.LineThickness = Me.NormalBorder.LineThickness

            Me.AllBorders.Right.LineColor = Me.NormalBorder.LineColor
            Me.AllBorders.Right.LineStyle = Me.NormalBorder.LineStyle
            Me.AllBorders.Right.LineThickness = Me.NormalBorder.LineThickness

            Me.AllBorders.Bottom.LineColor = Me.NormalBorder.LineColor
            Me.AllBorders.Bottom.LineStyle = Me.NormalBorder.LineStyle
            Me.AllBorders.Bottom.LineThickness = Me.NormalBorder.LineThickness

            Me.AllBorders.InsideVerticalBorder.LineColor = Me.NormalBorder.LineColor
            Me.AllBorders.InsideVerticalBorder.LineStyle = Me.NormalBorder.LineStyle
            Me.AllBorders.InsideVerticalBorder.LineThickness = Me.NormalBorder.LineThickness

            Me.AllBorders.InsideHorizontalBorder.LineColor = Me.NormalBorder.LineColor
            Me.AllBorders.InsideHorizontalBorder.LineStyle = Me.NormalBorder.LineStyle
            Me.AllBorders.InsideHorizontalBorder.LineThickness = Me.NormalBorder.LineThickness

            Me.Editor.Document.TableStyles.Add(Me.GridStyle)

        End If

        ' Header row is 0.35 inch with Auto height type, and has bold 14 pt centred text on a blue
        ' background with a thin black bottom border.
        If Me.HeaderRowStyle Is Nothing Then
            Me.HeaderRowStyle = New LetterEditorTableRowFormatDX(Me.Editor, "Header Row Style")
            Me.HeaderRowStyle.RowHeight = Units.InchesToDocumentsF(0.35F)
            Me.HeaderRowStyle.RowHeightType = HeightType.Auto
            Me.HeaderRowStyle.RowBackColor = Color.DodgerBlue

            Me.HeaderRowStyle.ParagraphRowStyle.Bold = True
            Me.HeaderRowStyle.ParagraphRowStyle.FontSize = 14
            Me.HeaderRowStyle.ParagraphRowStyle.Alignment = ParagraphAlignment.Center
            Me.HeaderRowStyle.VerticalAlignment = TableCellVerticalAlignment.Center
            Me.HeaderRowStyle.BorderLineThickness = Units.InchesToDocumentsF(0.0025F)
            Me.HeaderRowStyle.BorderLineColor = Color.Black
        End If

        ' Data rows use the 0.2 inch default height from the row format constructor, with AtLeast
        ' height type, so taller content can make a row grow.
        If Me.NormalRowStyle Is Nothing Then
            Me.NormalRowStyle = New LetterEditorTableRowFormatDX(Me.Editor, "Normal Row Style")

            Me.NormalRowStyle.RowHeightType = HeightType.AtLeast
            Me.NormalRowStyle.RowBackColor = Color.OldLace

            Me.NormalRowStyle.ParagraphRowStyle.FontSize = 11

            Me.NormalRowStyle.ParagraphRowStyle.Alignment = ParagraphAlignment.Center
            Me.NormalRowStyle.VerticalAlignment = TableCellVerticalAlignment.Center

        End If

        If Me.AlternateRowStyle Is Nothing Then

            Me.AlternateRowStyle = New LetterEditorTableRowFormatDX(Me.Editor, "Alternate Row Style")

            Me.AlternateRowStyle.RowHeightType = HeightType.AtLeast
            Me.AlternateRowStyle.RowBackColor = Color.LightSkyBlue

            Me.AlternateRowStyle.ParagraphRowStyle.ForeColor = Color.SaddleBrown

            Me.AlternateRowStyle.ParagraphRowStyle.Alignment = ParagraphAlignment.Center
            Me.AlternateRowStyle.VerticalAlignment = TableCellVerticalAlignment.Center

        End If
    End Sub


    ''' <summary>
    ''' Layout is suspended for the whole build, and the table is filled and then styled before the
    ''' single EndUpdate.
    ''' </summary>
    Public Sub CreateTable()

        Me.Editor.SuspendLayout()

        With Me.Editor.Document
            ' Inserts the title at CurrentPos, and r covers the title text so that only the title
            ' becomes bold.
            Dim r As DocumentRange = .InsertSingleLineText(Me.CurrentPos, Me.Title)
            Dim cp As CharacterProperties = .BeginUpdateCharacters(r)
            cp.FontName = Me.TableStyleNormal.FontName
            cp.FontSize = Me.TableStyleNormal.FontSize
            cp.Bold = True

            .EndUpdateCharacters(cp)

            ' Creates the table at the end of the title with one header row and one column per
            ' view property, so a view with 3 properties gives a 1 by 3 table.
            Me.TableMaster = .Tables.Create(r.End, 1, Me.TableData.Properties.Count, AutoFitBehaviorType.AutoFitToWindow)

            Try
                Me.TableMaster.BeginUpdate()
                Dim cp1 As CharacterProperties = .BeginUpdateCharacters(Me.TableMaster.Range)

                cp1.FontSize = Me.TableStyleNormal.FontSize
                cp1.FontName = Me.TableStyleNormal.FontName
                .EndUpdateCharacters(cp1)

                For i As Integer = 0 To Me.TableData.Properties.Count - 1
                    ' Header cells are filled with the view's property names, in the order the
                    ' view lists them.
                    .InsertText(Me.TableMaster.Rows(0).Cells(i).Range.Start, Me.TableData.Properties(i).Name)
                Next

                ' The style is found by name, so GridStyle must already have been added to the
                ' document's TableStyles in CreateDefaultStyles.
                Me.TableMaster.Style = .TableStyles(Me.GridStyle.Name)
                Me.TableMaster.TopPadding = Units.InchesToDocumentsF(0.05F)
                Me.TableMaster.BottomPadding = Units.InchesToDocumentsF(0.05F)
                Me.TableMaster.RightPadding = Units.InchesToDocumentsF(0.05F)
                Me.TableMaster.LeftPadding = Units.InchesToDocumentsF(0.05F)
                ' Rows must be appended before the styling calls, because ApplyAlternateRowStyle
                ' formats only the rows that exist when it runs.
                FillTable()
                ApplyHeaderStyle()
                ApplyAlternateRowStyle()

            Finally
                ' Runs even if filling or styling throws, so the table update is closed and the
                ' editor's layout is resumed.
                Me.TableMaster.EndUpdate()
                Me.Editor.ResumeLayout()
            End Try

        End With

    End Sub

    ''' <summary>
    ''' Record i goes into table row i + 1 because row 0 is the header, so 2 records with 3
    ''' properties append rows 1 and 2 and fill 6 cells.
    ''' </summary>
    Public Sub FillTable()
        Dim sFieldText As String = String.Empty
        Dim pos As DevExpress.XtraRichEdit.API.Native.DocumentPosition

        For i As Integer = 0 To Me.TableData.Count - 1
            Me.TableMaster.Rows.Append()
            For j As Integer = 0 To Me.TableData.Properties.Count - 1
                pos = Me.TableMaster(i + 1, j).Range.Start
                ' A Nothing value is written as an empty cell.
                sFieldText = If(Me.TableData(i)(j) Is Nothing, "", Me.TableData(i)(j).ToString)
                ' A column whose name contains "date", in any letter case, is written as
                ' day/month/year instead of its plain ToString text.
                If Me.TableData.Properties(j).Name.ToLower.Contains("date") Then
                    Me.Editor.Document.InsertSingleLineText(pos, String.Format("{0:dd/MM/yyyy}", Me.TableData(i)(j)))
                Else
                    Me.Editor.Document.InsertSingleLineText(pos, sFieldText)
                End If

            Next
        Next

    End Sub
    ''' <summary>
    ''' The header row gets cell-level settings (height, alignment, background, bottom border), and
    ''' then the paragraph style registered under HeaderRowStyle's name.
    ''' </summary>
    Public Sub ApplyHeaderStyle()

        With Me.Editor.Document
            With Me.TableMaster
                .Rows.First.Height = HeaderRowStyle.RowHeight
                .Rows.First.HeightType = HeaderRowStyle.RowHeightType

                ' process header row format in TableRow Level
                For Each c As DevExpress.XtraRichEdit.API.Native.TableCell In .Rows.First.Cells

                    c.VerticalAlignment = HeaderRowStyle.VerticalAlignment
                    c.BackgroundColor = HeaderRowStyle.RowBackColor
                    c.Borders.Bottom.LineThickness = HeaderRowStyle.BorderLineThickness
                    c.Borders.Bottom.LineColor = HeaderRowStyle.BorderLineColor
                    c.Borders.Bottom.LineStyle = HeaderRowStyle.BorderLineStyle

                Next

                ' process header row format in TableRow + Paragraph Level
                Dim par As ParagraphProperties = Me.Editor.Document.BeginUpdateParagraphs(.Rows.First.Range)
                ' The lookup depends on the name given to the LetterEditorTableRowFormatDX
                ' constructor, which added the paragraph style to the same document.
                par.Style = Me.Editor.Document.ParagraphStyles.Item(HeaderRowStyle.ParagraphRowStyle.Name)
                Me.Editor.Document.EndUpdateParagraphs(par)

            End With

        End With
    End Sub
    ''' <summary>
    ''' Starts at row 1 to skip the header; odd rows use NormalRowStyle and even rows use
    ''' AlternateRowStyle, so row 1 is normal, row 2 is alternate, row 3 is normal.
    ''' </summary>
    Public Sub ApplyAlternateRowStyle()

        With Me.Editor.Document
            With Me.TableMaster
                ' process Normal/AlternateRow Style in 'table row' level
                For i As Integer = 1 To .Rows.Count - 1
                    .Rows(i).Height = If(i Mod 2 = 0, AlternateRowStyle.RowHeight, NormalRowStyle.RowHeight)
                    .Rows(i).HeightType = If(i Mod 2 = 0, Me.AlternateRowStyle.RowHeightType, Me.NormalRowStyle.RowHeightType)

                    For j As Integer = 0 To .Rows(i).Cells.Count - 1

                        .Rows(i).Cells(j).VerticalAlignment = If(i Mod 2 = 0, Me.AlternateRowStyle.VerticalAlignment, Me.NormalRowStyle.VerticalAlignment)
                        .Rows(i).Cells(j).BackgroundColor = If(i Mod 2 = 0, Me.AlternateRowStyle.RowBackColor, Me.NormalRowStyle.RowBackColor)

                        ' The last row keeps the grid style's bottom border, so the table's outer
                        ' edge is not replaced by a row format's border.
                        If i <> .Rows.Count - 1 Then
                            .Rows(i).Cells(j).Borders.Bottom.LineThickness = If(i Mod 2 = 0, Me.AlternateRowStyle.BorderLineThickness, Me.NormalRowStyle.BorderLineThickness)
                            .Rows(i).Cells(j).Borders.Bottom.LineColor = If(i Mod 2 = 0, Me.AlternateRowStyle.BorderLineColor, Me.NormalRowStyle.BorderLineColor)
                            .Rows(i).Cells(j).Borders.Bottom.LineStyle = If(i Mod 2 = 0, Me.AlternateRowStyle.BorderLineStyle, Me.NormalRowStyle.BorderLineStyle)
                        End If

                    Next

                    ' process Normal/AlternateRow Style in 'table row+paragraph' level
                    Dim par As ParagraphProperties = Me.Editor.Document.BeginUpdateParagraphs(.Rows(i).Range)
                    par.Style = If(i Mod 2 = 0, Me.Editor.Document.ParagraphStyles.Item(Me.AlternateRowStyle.ParagraphRowStyle.Name), Me.Editor.Document.ParagraphStyles.Item(Me.NormalRowStyle.ParagraphRowStyle.Name))
                    Me.Editor.Document.EndUpdateParagraphs(par)

                Next
            End With
        End With

    End Sub

#Region "Properties"
    Public Property Editor As RichEditControl
    ''' <summary>
    ''' Position where CreateTable inserts the title; the table follows directly after it.
    ''' </summary>
    Public Property CurrentPos As DocumentPosition
    Public Property TableData As XPView
#End Region

End Class

''' <summary>
''' Per-row formatting for the data table; the constructor registers a paragraph style under the
''' given name so that rows can later take it by name.
''' </summary>
Public Class LetterEditorTableRowFormatDX
    Private _borderLineColor As New Color
    Public Property ParagraphRowStyle As ParagraphStyle
    Public Property RowHeight As Single
    Public Property RowHeightType As HeightType
    Public Property VerticalAlignment As TableCellVerticalAlignment

    Public Property BorderLineStyle As TableBorderLineStyle
    Public Property BorderLineThickness As Single
    Public Property BorderLineColor As Color
        Get
            Return _borderLineColor
        End Get
        Set(value As Color)
            _borderLineColor = value
        End Set
    End Property
    Public Property RowBackColor As Color

    ''' <summary>
    ''' Defaults are an Arial, black, left-aligned paragraph style with no spacing before or after,
    ''' an exact 0.2 inch row height, and a single transparent border 0.0015 inch thick.
    ''' </summary>
    Public Sub New(theEditor As RichEditControl, name As String)

        Me.ParagraphRowStyle = theEditor.Document.ParagraphStyles.CreateNew
        Me.ParagraphRowStyle.Name = name
        Me.ParagraphRowStyle.Bold = False
        Me.ParagraphRowStyle.Italic = False
        Me.ParagraphRowStyle.FontName = "Arial"
        Me.ParagraphRowStyle.ForeColor = Color.Black
        Me.ParagraphRowStyle.Alignment = ParagraphAlignment.Left
        Me.ParagraphRowStyle.LineSpacingType = ParagraphLineSpacing.Single
        Me.ParagraphRowStyle.SpacingAfter = 0
        Me.ParagraphRowStyle.SpacingBefore = 0
        theEditor.Document.ParagraphStyles.Add(Me.ParagraphRowStyle)

        ' InchesToDocumentsF converts inches to the document's units, so every height and
        ' thickness here is given in inches.
        Me.RowHeight = Units.InchesToDocumentsF(0.2F)
        Me.RowHeightType = HeightType.Exact

        Me.BorderLineStyle = New TableBorderLineStyle
        Me.BorderLineStyle = TableBorderLineStyle.Single
        Me.BorderLineColor = Color.Transparent
        Me.BorderLineThickness = Units.InchesToDocumentsF(0.0015F)

    End Sub
End Class

''' <summary>
''' Builds a comma-separated string from the first column of each view record, for use as letter
''' text.
''' </summary>
Public Class LetterEditorDataListCommaDelimited

#Region "Properties"
    Public Property Title As String
    Public Property Editor As RichEditControl
    Public Property CurrentPos As DocumentPosition
    Public Property TableData As XPView
    Public Property CurrentRange As DevExpress.XtraRichEdit.API.Native.DocumentRange
#End Region

    Public Sub New(title As String,
                   theEditor As RichEditControl,
                   view As XPView,
                   rangeCurrent As DocumentRange)

        Me.Title = title
        Editor = theEditor
        TableData = view
        CurrentRange = rangeCurrent


    End Sub

    ''' <summary>
    ''' Returns the built string and leaves the document unchanged; the caller decides where to put
    ''' the text.
    ''' </summary>
    Public Function CreateTable() As String
        Dim strList As String = String.Empty
        With Me.Editor.Document
            Dim currentpos As DocumentPosition = Me.CurrentRange.Start
            strList = FillTable(currentpos)
        End With
        Return strList
    End Function

    Public Function FillTable(pos As DocumentPosition) As String
        Dim sLetterText As String = String.Empty

        sLetterText = String.Empty

        ' Values "A", "B", "C" give "A, B, C", and a Nothing value adds nothing, so "A", Nothing,
        ' "C" gives "A, C". If the first value is Nothing and the next is "B", the result is ",
        ' B".
        For i As Integer = 0 To Me.TableData.Count - 1
            If i = 0 Then
                sLetterText += If(Me.TableData(i)(0) Is Nothing, "", Me.TableData(i)(0).ToString)
            Else
                sLetterText += If(Me.TableData(i)(0) Is Nothing, "", String.Format(", {0}", Me.TableData(i)(0)))
            End If
        Next

        Return sLetterText
    End Function

End Class
End Namespace
