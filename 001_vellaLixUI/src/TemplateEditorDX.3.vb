' Merges data into a rich-text letter template by finding bracketed placeholders such as
' "(Surname)" in the editor document and replacing them with formatted values. The presenter sets
' the data through interface properties. ClientItems and SnippetItems also bind their data to
' on-form lists, while the other properties only store it. Field-layout tables give, for each
' field, the placeholder text in column 1 and the source field name in column 2. Values come from
' the first DataRow of a table (ProcessDataTableNEW) or from the first object of an XPO collection
' (ProcessDataCollection, then ProcessXPCollection, which share _collectionFieldList). Computed
' fields such as dates and the user name go through ProcessCommonFields_Sub, and toolbar handlers
' add placeholder insertion and spell checking.
Imports System.ComponentModel
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid
Imports DevExpress.XtraRichEdit
Imports DevExpress.XtraRichEdit.API.Native
Imports DevExpress.Xpo
Imports DevExpress.XtraSpellChecker
Imports System.Globalization
Imports vellaLix.Data


Namespace vellaLix.UI
Partial Public Class TemplateEditorDX
    Inherits DevExpress.XtraEditors.XtraForm
    Implements MPPresenter.ITemplateEditorTX

    Friend WithEvents RichEditControl As DevExpress.XtraRichEdit.RichEditControl
    Friend WithEvents SpellChecker1 As DevExpress.XtraSpellChecker.SpellChecker
    Friend WithEvents lstSnippets As DevExpress.XtraGrid.GridControl

    ''' <summary>
    ''' Holds the property names of the collection last passed to ProcessDataCollection.
    ''' ProcessXPCollection reads it to skip layout fields the object does not expose, so it must be
    ''' filled before that call.
    ''' </summary>
    Private _collectionFieldList As String()

#Region "Properties"

    Private presenter As MPPresenter.TemplateEditorDXPresenter


    ''' <summary>
    ''' Backing store for SnippetItems, kept so the getter returns the same collection that was
    ''' bound to lstSnippets.
    ''' </summary>
    Private _snippetItems As XPCollection(Of SnippetCategory)


    Public Property SnippetItems As XPCollection(Of SnippetCategory) Implements MPPresenter.ITemplateEditorTX.SnippetItems
        Set(value As XPCollection(Of SnippetCategory))
            ' The DataSource is reset to Nothing before the load because LoadSnippetList only
            ' binds when the grid has no DataSource; without the reset, a second collection would
            ' never replace the first.
            _snippetItems = value

            ' Clear out list first
            lstSnippets.DataSource = Nothing
            LoadSnippetList(lstSnippets, _snippetItems)
        End Set
        Get
            Return _snippetItems
        End Get
    End Property

    Private _clientItems As DataTable

    ''' <summary>
    ''' Does a linear scan comparing column 2 of each row as text, so the match is exact and
    ''' case-sensitive. It returns False for a table with no rows.
    ''' </summary>
    Private Function HasDuplicateValue(sourceTable As DataTable, sValue As String) As Boolean
        For Each row As DataRow In sourceTable.Rows
            If row(2).ToString = sValue Then
                Return True
            End If
        Next
        Return False
    End Function



    ''' <summary>
    ''' On the first call the table is bound directly, with column 0 as the value and column 1 as
    ''' the display text. Later calls keep the bound table and append only those incoming rows whose
    ''' column 2 text is not already present. For example, merging rows keyed "A","B" into a list
    ''' holding "B" adds only "A".
    ''' </summary>
    Private Sub LoadList(ByVal listbx As ListBoxControl, ByVal value As DataTable)

        If listbx.DataSource Is Nothing Then
            listbx.DataSource = value
            listbx.ValueMember = value.Columns(0).ColumnName
            listbx.DisplayMember = value.Columns(1).ColumnName 'Description

        Else
            Dim dt As DataTable = CType(listbx.DataSource, DataTable)

            ' Set primary key for duplicate comparison
            dt.PrimaryKey = New DataColumn() {dt.Columns(2)}
            value.PrimaryKey = New DataColumn() {value.Columns(2)}

            For Each row As DataRow In value.Rows
                ' Skipping rows already present keeps ImportRow from adding a second row with the
                ' same column 2 value, which is now the primary key.
                If Not HasDuplicateValue(dt, CType(row(2), String)) Then
                    dt.ImportRow(row)
                End If
            Next
        End If

    End Sub

    Private Sub LoadSnippetList(ByVal grd As GridControl, ByVal value As XPCollection(Of SnippetCategory))

        ' Binds only when the grid is empty, so callers that want to swap collections must clear
        ' DataSource first, as the SnippetItems setter does.
        If grd.DataSource Is Nothing Then
            grd.DataSource = value

        End If


    End Sub

    Public Property ClientItems As DataTable Implements MPPresenter.ITemplateEditorTX.ClientItems
        Set(ByVal value As DataTable)
            _clientItems = value
            ' Setting the property merges into lstClient rather than replacing it, so repeated
            ' sets accumulate distinct rows while _clientItems holds only the latest table.
            LoadList(lstClient, value)
        End Set
        Get
            Return _clientItems
        End Get
    End Property

    Private _appointmentData As DataTable
    Private _clientData As XPCollection(Of Client)

    Private _clientHistoryData As XPCollection(Of ClientHistory)


    Public Property AppointmentData As DataTable Implements MPPresenter.ITemplateEditorTX.AppointmentData
        Get
            Return _appointmentData
        End Get
        Set(value As DataTable)
            _appointmentData = value

        End Set
    End Property


    Public Property ClientData As XPCollection(Of Client) Implements MPPresenter.ITemplateEditorTX.ClientData
        Get
            Return _clientData
        End Get
        Set(value As XPCollection(Of Client))
            _clientData = value
        End Set
    End Property


    Public Property ClientHistory As XPCollection(Of ClientHistory) Implements MPPresenter.ITemplateEditorTX.ClientHistory
        Get
            Return _clientHistoryData
        End Get
        Set(value As XPCollection(Of ClientHistory))
            _clientHistoryData = value

        End Set
    End Property



    Public Property ConsultationData As DataTable Implements MPPresenter.ITemplateEditorTX.ConsultationData
        Get
            Return _consultationData
        End Get
        Set(value As DataTable)
            _consultationData = value

        End Set
    End Property

    Public Property ReferrerData As DataTable Implements MPPresenter.ITemplateEditorTX.ReferrerData
        Get
            Return _referrerData
        End Get
        Set(value As DataTable)
            _referrerData = value
        End Set
    End Property


    Private _consultationData As DataTable
    Private _referrerData As DataTable
    ''' <summary>
    ''' Updated on every paint of the form with the DPI of the graphics surface being drawn.
    ''' </summary>
    Private dpiX As Single
    Private dpiY As Single

#End Region


#Region "Paint Event"

    Private Sub baritmDayOfWeek_ListItemClick(sender As Object, e As ListItemClickEventArgs) Handles baritmDayOfWeek.ListItemClick
        ' The caption is lower-cased only for the match below, so "Today" and "TODAY" both select
        ' the same branch.
        Dim sCaption As String = baritmDayOfWeek.ItemLinks(e.Index).Caption.ToLower


        Select Case sCaption
            Case "today"
                ' Inserts the placeholder form "(Today)" at the caret, which ProcessCommonFields
                ' later replaces with the day name.
                Document.InsertText(Document.CaretPosition, "(Today)")

            Case "tomorrow"
                Document.InsertText(Document.CaretPosition, "(Tomorrow)")

        End Select

        ' This runs for every clicked item, including captions matched by neither case, and
        ' registers a document variable named after the original-case caption whose value is the
        ' bracketed caption.
        Document.Variables.Add(baritmDayOfWeek.ItemLinks(e.Index).Caption, String.Format("({0})", baritmDayOfWeek.ItemLinks(e.Index).Caption))
    End Sub

    Public ReadOnly Property LayoutFilePath As String Implements MPPresenter.ITemplateEditorTX.LayoutFilePath
        Get
            ' Not cached: each read asks ClientLayoutHelper again.
            Return ClientLayoutHelper.GetLayoutFile()
        End Get
    End Property

#End Region


#Region "Spell Checking"
    Private Sub barbtnitmSpellCheck_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles barbtnitmSpellCheck.ItemClick
        CheckSpelling()
    End Sub

    Private Sub CheckSpelling()
        ' With a selection, only the selected text is checked and the corrected string replaces
        ' the whole selection. Without one, the checker works on the entire control.
        If (Me.Document.Selection.Length > 0) Then
            Me.Document.Replace(Me.Document.Selection, SpellChecker1.Check(Me.Document.GetText(Me.Document.Selection)))
        Else
            SpellChecker1.Check(RichEditControl)
        End If
    End Sub

    Private Sub TemplateEditorDX_Paint(sender As Object, e As PaintEventArgs) Handles Me.Paint
        Dim graphics As Graphics = e.Graphics
        dpiX = graphics.DpiX
        dpiY = graphics.DpiY
    End Sub

    Private Sub LoadDictionaries()
        ' The checker language is fixed to the en-AU culture regardless of the user's regional
        ' settings.
        SpellChecker1.Culture = New CultureInfo("en-AU")
        SpellChecker1.SpellingFormType = CType(1, SpellingFormType)

        SpellChecker1.UseSharedDictionaries = True
    End Sub

    Private Sub SpellChecker1_AfterCheckWord(ByVal sender As Object, ByVal e As DevExpress.XtraSpellChecker.AfterCheckWordEventArgs) Handles SpellChecker1.AfterCheckWord
        ' Depending on which operation value the event reports, the corrected word replaces
        ' whole-word matches of the original either only inside the current selection (value 2) or
        ' across the whole document (value 4). Any other operation value leaves the document
        ' unchanged here.
        If e.Operation = CType(2, SpellCheckOperation) Then
            Document.ReplaceAll(e.OriginalWord, e.ChangedWord, SearchOptions.WholeWord, Document.Selection)
        End If

        If e.Operation = CType(4, SpellCheckOperation) Then
            Document.ReplaceAll(e.OriginalWord, e.ChangedWord, SearchOptions.WholeWord)
        End If


    End Sub

#End Region


#Region "Document Processing"

    ''' <summary>
    ''' Shortcut used by every merge and spell-check routine, so they all act on the document
    ''' currently loaded in RichEditControl.
    ''' </summary>
    Private ReadOnly Property Document As DevExpress.XtraRichEdit.API.Native.Document

        Get
            Return RichEditControl.Document
        End Get

    End Property


    ''' <summary>
    ''' Fills placeholders from the first row of table, using the layout rows in tblItems. With a
    ''' null or empty table there is no row, so every listed placeholder is replaced with an empty
    ''' string, clearing the fields of a blank letter.
    ''' </summary>
    Private Sub ProcessDataTableNEW(ByVal table As DataTable, ByVal tblItems As DataTable)

        Dim sFind As String

        ' First check if we have a data-row (in the case of new letters then we won't have a row)
        Dim row As DataRow = Nothing
        If Not table Is Nothing Then
            If table.Rows.Count > 0 Then
                row = table.Rows(0)
            End If
        End If

        ' Now  look through layout and replace fields with data
        For Each drow As DataRow In tblItems.Rows
            ' Column 1 of a layout row is the visible placeholder text; for example, "Surname"
            ' becomes the search text "(Surname)".
            Dim sCol As String = drow.Item(1).ToString 'Description
            ' Use range search, to find one field called TomorrowsDate, then process another field that contains TomorrowsDate
            sFind = String.Format("({0})", sCol)


            ' Standard check - field names must all be less than 100 characters
            If Len(sFind) > 99 Then 'Length must be 99 or less to work
                ' The two brackets count toward the limit, so a description of up to 97 characters
                ' passes. A longer one shows this error and returns, which leaves later layout
                ' rows unmerged while earlier replacements stay in the document.
                XtraMessageBox.Show("The Client Details Layout Field Name called" & vbNewLine &
                            sCol & """ is too long" & vbNewLine &
                            "All Client Details Layout Field Names must be less than 95 characters" & vbNewLine & vbNewLine &
                            "To correct this, close the letter editor, open Client Details and adjust the field name so it is less than 95 characters long",
                            "Unable to process - field name too long", MessageBoxButtons.OK, MessageBoxIcon.Error)
                ' Do NOT process this template                    
                Return
            End If

            ' Only want to process fields that exist in the table or collection
            Dim sDBfieldName As String = CStr(drow.Item(2)) 'DBFieldName
            Dim bProcess As Boolean = False
            ' Without a data row, field existence cannot be checked, so every field is processed
            ' and blanked.
            If row Is Nothing Then
                bProcess = True
            Else
                ' Matches the field name against the column names exactly; a layout field with no
                ' matching column is skipped, leaving its placeholder text in the letter.
                For i As Integer = 0 To row.ItemArray.Length - 1
                    If row.Table.Columns(i).ColumnName = sDBfieldName Then
                        bProcess = True
                        Exit For
                    End If
                Next
            End If
            If Not bProcess Then Continue For ' This is not a valid database field so ignore it

            ' Every occurrence of the placeholder is replaced, and the branches below are tested
            ' in order, so the first matching rule wins.
            For Each findRange As DevExpress.XtraRichEdit.API.Native.DocumentRange In Document.FindAll(sFind, options)


                If row Is Nothing Then
                    Document.Replace(findRange, "")
                ElseIf IsDBNull(row(sDBfieldName)) Then
                    Document.Replace(findRange, "")

                ElseIf CStr(row(sDBfieldName)) = "True" Then
                    ' Boolean values are recognised by their text "True" or "False" and written as
                    ' single characters switched to the Wingdings font. The font change is applied
                    ' to the range returned by FindAll for that occurrence.
                    Document.Replace(findRange, "þ")

                    Dim chpFormat As CharacterProperties = Document.BeginUpdateCharacters(findRange)
                    chpFormat.FontName = "Wingdings"

                    Document.EndUpdateCharacters(chpFormat)

                ElseIf CStr(row(sDBfieldName)) = "False" Then
                    Document.Replace(findRange, "p")
                    Dim chpFormat As CharacterProperties = Document.BeginUpdateCharacters(findRange)
                    chpFormat.FontName = "Wingdings"
                    Document.EndUpdateCharacters(chpFormat)

                ElseIf sDBfieldName.Contains("Time") Then
                    ' Any field name containing "Time" is formatted with the short time pattern
                    ' "t". Because this test comes before the "Date" test, a field named
                    ' "AppointmentDateTime" prints only its time.
                    Document.Replace(findRange, CDate(row(sDBfieldName)).ToString("t"))


                Else

                    ' CNumeric1 to CNumeric9 get one decimal place, but only for practice types 1,
                    ' 2 and 3, or type 5 with PsychDietCalculations set. In every other case they
                    ' fall through to the two-decimal rule below.
                    If sDBfieldName.Equals("CNumeric1") OrElse
                       sDBfieldName.Equals("CNumeric2") OrElse
                       sDBfieldName.Equals("CNumeric3") OrElse
                       sDBfieldName.Equals("CNumeric4") OrElse
                       sDBfieldName.Equals("CNumeric5") OrElse
                       sDBfieldName.Equals("CNumeric6") OrElse
                       sDBfieldName.Equals("CNumeric7") OrElse
                       sDBfieldName.Equals("CNumeric8") OrElse
                       sDBfieldName.Equals("CNumeric9") Then

                        If My.MyApplication.MPS.PracticeType = 1 OrElse
                            My.MyApplication.MPS.PracticeType = 2 OrElse
                            My.MyApplication.MPS.PracticeType = 3 OrElse
                            (My.MyApplication.MPS.PracticeType = 5 AndAlso
                            My.MyApplication.MPS.PsychDietCalculations) Then

                            Dim sValue As String
                            ' An empty string is written as "0.0". Otherwise the text is parsed as
                            ' Decimal and formatted with F1 in the current culture, so 7 becomes
                            ' "7.0" and 12.34 becomes "12.3".
                            If IsDBNull(row(sDBfieldName)) OrElse Len(row(sDBfieldName)) = 0 Then
                                sValue = "0.0"
                            Else
                                sValue = CType(row(sDBfieldName), String)
                                sValue = String.Format("{0:F1}", CType(sValue, Decimal))
                            End If

                            Document.Replace(findRange, sValue)
                            ' Continue For moves to the next found range, so the generic numeric
                            ' rule below does not overwrite this value.
                            Continue For
                        End If

                    End If

                    ' Other "Numeric" fields use F2, so 7 becomes "7.00".
                    If sDBfieldName.Contains("Numeric") Then
                        Dim sValue As String
                        If IsDBNull(row(sDBfieldName)) Then
                            sValue = "0"
                        Else
                            sValue = CType(row(sDBfieldName), String)
                            sValue = String.Format("{0:F2}", CType(sValue, Decimal))
                        End If
                        Document.Replace(findRange, sValue)
                    ElseIf sDBfieldName.Contains("Date") Then
                        Dim sValue As String
                        If IsDBNull(row(sDBfieldName)) Then
                            sValue = ""
                        Else
                            ' Dates use the application's configured default date format, placed
                            ' inside a composite format item built at run time.
                            sValue = String.Format("{0:" & My.MyApplication.MPS.DefaultDateFormat & "}", CDate(row(sDBfieldName)))
                        End If
                        Document.Replace(findRange, sValue)
                    Else
                        Document.Replace(findRange, CStr(row(sDBfieldName)))
                    End If
                End If
            Next


        Next

    End Sub

    ''' <summary>
    ''' Uses only the first Client in the collection. A Nothing collection leaves the document
    ''' untouched.
    ''' </summary>
    Private Sub ProcessDataCollection(ByVal coll As XPCollection(Of vellaLix.Data.Client), ByVal tblItems As DataTable)

        If Not coll Is Nothing Then

            ' DisplayableProperties is a semicolon-separated list of property names. It is split
            ' here so ProcessXPCollection can test layout field names against it.
            _collectionFieldList = coll.DisplayableProperties.Split(CChar(";"))

            ProcessXPCollection(coll(0), tblItems)

        End If

    End Sub


    ''' <summary>
    ''' Same flow as the Client overload, for ClientHistory. It overwrites the shared
    ''' _collectionFieldList, so these calls must not interleave with ProcessXPCollection for
    ''' another collection.
    ''' </summary>
    Private Sub ProcessDataCollection(ByVal coll As XPCollection(Of vellaLix.Data.ClientHistory), ByVal tblItems As DataTable)

        If Not coll Is Nothing Then

            _collectionFieldList = coll.DisplayableProperties.Split(CChar(";"))

            ProcessXPCollection(coll(0), tblItems)

        End If

    End Sub


    ''' <summary>
    ''' Mirrors ProcessDataTableNEW but reads values through GetMemberValue on a persistent object.
    ''' A Nothing member clears the placeholder, and values are checked in the same order: Boolean
    ''' text, "Time", CNumeric, "Numeric", "Date", then plain text.
    ''' </summary>
    Private Sub ProcessXPCollection(ByVal itm As vellaLix.Data.MPBaseObject, ByVal tblItems As DataTable)

        Dim sFind As String

        ' Now  look through layout and replace fields with data
        For Each drow As DataRow In tblItems.Rows
            Dim sCol As String = drow.Item(1).ToString 'Description

            ' Use range search, to find one field called TomorrowsDate, then process another field that contains TomorrowsDate
            sFind = String.Format("({0})", sCol)


            ' Standard check - field names must all be less than 100 characters
            If Len(sFind) > 99 Then 'Length must be 99 or less to work
                XtraMessageBox.Show("The Client Details Layout Field Name called" & vbNewLine &
                            sCol & """ is too long" & vbNewLine &
                            "All Client Details Layout Field Names must be less than 95 characters" & vbNewLine & vbNewLine &
                            "To correct this, close the letter editor, open Client Details and adjust the field name so it is less than 95 characters long",
                            "Unable to process - field name too long", MessageBoxButtons.OK, MessageBoxIcon.Error)
                ' Do NOT process this template
                Return
            End If


            ' Only want to process fields that exist in the table or collection
            Dim sDBfieldName As String = CStr(drow.Item(2)) 'DBFieldName
            Dim bProcess As Boolean = False
            ' A layout field whose name is not in the collection's displayable properties is
            ' skipped, leaving its placeholder text unchanged.
            For i As Integer = 0 To _collectionFieldList.Length - 1
                If _collectionFieldList.GetValue(i) = sDBfieldName Then
                    bProcess = True
                    Exit For
                End If
            Next
            If Not bProcess Then Continue For ' This is not a valid database field so ignore it

            For Each findRange As DevExpress.XtraRichEdit.API.Native.DocumentRange In Document.FindAll(sFind, options)

                If IsNothing(itm.GetMemberValue(sDBfieldName)) Then
                    Document.Replace(findRange, "")
                ElseIf itm.GetMemberValue(sDBfieldName).ToString = "True" Then
                    Document.Replace(findRange, "þ")

                    Dim chpFormat As CharacterProperties = Document.BeginUpdateCharacters(findRange)
                    chpFormat.FontName = "Wingdings"

                    Document.EndUpdateCharacters(chpFormat)

                ElseIf itm.GetMemberValue(sDBfieldName).ToString = "False" Then
                    Document.Replace(findRange, "p")
                    Dim chpFormat As CharacterProperties = Document.BeginUpdateCharacters(findRange)
                    chpFormat.FontName = "Wingdings"
                    Document.EndUpdateCharacters(chpFormat)

                ElseIf sDBfieldName.Contains("Time") Then
                    Document.Replace(findRange, CDate(itm.GetMemberValue(sDBfieldName)).ToString("t"))

                Else

                    If sDBfieldName.Equals("CNumeric1") OrElse
                       sDBfieldName.Equals("CNumeric2") OrElse
                       sDBfieldName.Equals("CNumeric3") OrElse
                       sDBfieldName.Equals("CNumeric4") OrElse
                       sDBfieldName.Equals("CNumeric5") OrElse
                       sDBfieldName.Equals("CNumeric6") OrElse
                       sDBfieldName.Equals("CNumeric7") OrElse
                       sDBfieldName.Equals("CNumeric8") OrElse
                       sDBfieldName.Equals("CNumeric9") Then

                        If My.MyApplication.MPS.PracticeType = 1 OrElse
                            My.MyApplication.MPS.PracticeType = 2 OrElse
                            My.MyApplication.MPS.PracticeType = 3 OrElse
                            (My.MyApplication.MPS.PracticeType = 5 AndAlso
                            My.MyApplication.MPS.PsychDietCalculations) Then

                            Dim sValue As String
                            ' Both a Nothing value and one whose text is empty produce "0.0" here.
                            If IsNothing(itm.GetMemberValue(sDBfieldName)) OrElse Len(itm.GetMemberValue(sDBfieldName).ToString) = 0 Then
                                sValue = "0.0"
                            Else
                                sValue = CType(itm.GetMemberValue(sDBfieldName), String)
                                sValue = String.Format("{0:F1}", CType(sValue, Decimal))
                            End If

                            Document.Replace(findRange, sValue)
                            Continue For
                        End If

                    End If

                    If sDBfieldName.Contains("Numeric") Then
                        Dim sValue As String
                        If IsNothing(itm.GetMemberValue(sDBfieldName)) Then
                            sValue = "0"
                        Else
                            sValue = CType(itm.GetMemberValue(sDBfieldName), String)
                            sValue = String.Format("{0:F2}", CType(sValue, Decimal))
                        End If
                        Document.Replace(findRange, sValue)
                    ElseIf sDBfieldName.Contains("Date") Then
                        Dim sValue As String
                        If IsNothing(itm.GetMemberValue(sDBfieldName)) Then
                            sValue = ""
                        Else
                            sValue = String.Format("{0:" & My.MyApplication.MPS.DefaultDateFormat & "}", CDate(itm.GetMemberValue(sDBfieldName)))
                        End If
                        Document.Replace(findRange, sValue)
                    Else
                        ' Any remaining type is written with its own ToString, so numbers or GUIDs
                        ' in fields without "Numeric" in their name keep their default text form.
                        Document.Replace(findRange, itm.GetMemberValue(sDBfieldName).ToString)
                    End If


                End If
            Next


        Next


    End Sub

#End Region


#Region "Common Document Fields"

    ''' <summary>
    ''' Fills the fields whose values are computed inside ProcessCommonFields_Sub.
    ''' AppointmentDayDate, ClientID and "Gender Expanded" need caller-supplied values and are
    ''' handled by their own helpers.
    ''' </summary>
    Private Sub ProcessCommonFields()

        ProcessCommonFields_Sub("CurrentUserName", "")

        ProcessCommonFields_Sub("TodaysDate", "")

        ProcessCommonFields_Sub("TodaysShortDate", "")

        ProcessCommonFields_Sub("Today", "")
        ProcessCommonFields_Sub("Tomorrow", "")

        ProcessCommonFields_Sub("FirstAppointmentDate", "")
        ProcessCommonFields_Sub("NextAppointmentDate", "")

    End Sub

    Private Sub ProcessGenderExpanded(ByVal Gender As String)
        ' Matching ignores case, so "M" and "m" both give "male". Any other code clears the
        ' placeholder.
        Select Case Gender.ToLower
            Case "m"
                ProcessCommonFields_Sub("Gender Expanded", "male")
            Case "f"
                ProcessCommonFields_Sub("Gender Expanded", "female")
            Case Else
                ProcessCommonFields_Sub("Gender Expanded", "")
        End Select
    End Sub

    Private Sub ProcessAppointmentDateDay(ByVal AppointmentDate As Date)
        Dim sDateField As String = ""
        ' Nothing here means the default Date value, so an unset appointment date yields an empty
        ' string and removes the placeholder. A set date gives the English day name, a space, then
        ' the date in the default format, e.g. "Tuesday " followed by the date.
        If AppointmentDate <> Nothing Then
            sDateField = String.Format("{0} {1}", AppointmentDate.DayOfWeek, String.Format("{0:" & My.MyApplication.MPS.DefaultDateFormat & "}", AppointmentDate))
        End If
        ProcessCommonFields_Sub("AppointmentDayDate", sDateField)
    End Sub
    Private Sub ProcessFriendlyClientID(ByVal ClientGUID As System.Guid)
        ' The presenter turns the client GUID into the text shown for the "(ClientID)"
        ' placeholder.
        ProcessCommonFields_Sub("ClientID", presenter.GetFriendlyClientID(ClientGUID))
    End Sub

    ''' <summary>
    ''' Replaces every "(FieldName)" in the document with a value it computes itself or takes from
    ''' FieldValue, depending on the name. Names not listed return without any change.
    ''' </summary>
    Private Sub ProcessCommonFields_Sub(ByVal FieldName As String, Optional FieldValue As String = "")


        Dim sFind As String = String.Format("({0})", FieldName)
        Try

            Dim sFieldvalue As String
            Select Case FieldName
                Case "CurrentUserName"
                    sFieldvalue = My.MyApplication.CurrentUser.UserFirstLastName
                Case "TodaysDate"
                    sFieldvalue = Date.Today.ToLongDateString
                Case "TodaysShortDate"
                    sFieldvalue = Date.Today.ToShortDateString
                Case "Today"
                    ' DayOfWeek.ToString gives the enum name, so the result is an English day name
                    ' such as "Monday" whatever the culture.
                    sFieldvalue = Date.Today.DayOfWeek.ToString
                Case "Tomorrow"
                    ' Adds one day before taking the day name, so on a Sunday this gives "Monday".
                    sFieldvalue = DateAdd(DateInterval.Day, 1, Date.Today).DayOfWeek.ToString

                Case "AppointmentDayDate"
                    sFieldvalue = FieldValue

                Case "FirstAppointmentDate"
                    Dim dateValue As Date = presenter.GetFirstAppointmentDate()
                    ' The presenter signals no appointment with the default Date, which is shown
                    ' as "N/A" instead of a date.
                    If dateValue = Nothing Then
                        sFieldvalue = "N/A"
                    Else
                        sFieldvalue = String.Format("{0:" & My.MyApplication.MPS.DefaultDateFormat & "}", dateValue)
                    End If
                Case "NextAppointmentDate"
                    Dim dateValue As Date = presenter.GetNextAppointmentDate()
                    If dateValue = Nothing Then
                        sFieldvalue = "N/A"
                    Else
                        sFieldvalue = String.Format("{0:" & My.MyApplication.MPS.DefaultDateFormat & "}", dateValue)
                    End If

                Case "ClientID", "Referred By Client", "Gender Expanded"
                    sFieldvalue = FieldValue
                Case Else
                    Return
            End Select

            ' An empty value removes the placeholder, while any other value replaces every
            ' occurrence with an exact, non-whole-word match.
            If String.IsNullOrEmpty(sFieldvalue) Then
                Document.ReplaceAll(sFind, "", DevExpress.XtraRichEdit.API.Native.SearchOptions.None)
            Else
                Document.ReplaceAll(sFind, sFieldvalue, DevExpress.XtraRichEdit.API.Native.SearchOptions.None)
            End If

        Catch ex As Exception

        End Try


    End Sub

#End Region

    Private Sub barbtnitmReloadTemplateSmall_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles barbtnitmReloadTemplateSmall.ItemClick
        ' Reopens the letter through MainForm, passing the template file name without folder or
        ' extension and the current client GUID.
        MainForm.GetLetter(System.IO.Path.GetFileNameWithoutExtension(selectedTemplatePath), ClientGUID, True)
    End Sub

    Private _clientAddressData As DataTable

    ''' <summary>
    ''' Stored only; nothing in this class reads it.
    ''' </summary>
    Public Property ClientAddressData As DataTable Implements MPPresenter.ITemplateEditorTX.ClientAddressData
        Get
            Return _clientAddressData
        End Get
        Set(value As DataTable)
            _clientAddressData = value
        End Set
    End Property

    Private _clientEmailData As DataTable

    ''' <summary>
    ''' Stored only for later use by the presenter or other code; setting it does not change the
    ''' document.
    ''' </summary>
    Public Property ClientEmailData As DataTable Implements MPPresenter.ITemplateEditorTX.ClientEmailData
        Get
            Return _clientEmailData
        End Get
        Set(value As DataTable)
            _clientEmailData = value
        End Set
    End Property

End Class
End Namespace
