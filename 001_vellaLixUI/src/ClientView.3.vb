' Builds the client detail view and connects it to a presenter through the IClient and
' IClientAccess properties. The constructor stops the three XPO collections from loading and
' creates the presenter. Outside design mode it also wires the health-identifier lookup and spell
' checking, and creates hidden layout items with bound editors for the consultation, history and
' client custom fields. It then loads spelling options and the portal access grid. The presenter
' hands in the client, occupations and segments, and each setter pushes that data into a binding
' source or lookup editor. Reading Client commits pending edits first, so the caller gets what the
' user typed.
Imports System.IO
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.DXErrorProvider
Imports DevExpress.Utils
Imports DevExpress.XtraSpellChecker.Native
Imports vellaLix.MPPresenter

Namespace vellaLix.UI
Partial Public Class ClientView
    Inherits DevExpress.XtraEditors.XtraUserControl
    Implements MPPresenter.IClient, MPPresenter.IClientAccess

#Region "Tab Fields Declarations"


    ''' <summary>
    ''' Set in the constructor from the registry value CheckAsYouType under
    ''' SpellCheckerOptionsRegLocation; stays False when that value is absent, because the default
    ''' string "False" converts to False.
    ''' </summary>
    Friend _checkAsYouType As Boolean
    ''' <summary>
    ''' Per-user folder: the application's user files path joined with the current user's ID,
    ''' evaluated when the field initializes, before the constructor body runs.
    ''' </summary>
    Dim userDir As String = Path.Combine(My.MyApplication.MPS.UserFiles, My.MyApplication.CurrentUser.UserID.ToString())

    Dim consultationLoaded As Boolean = False
    ''' <summary>
    ''' Copied from the application flag in the constructor; when True, message boxes show
    ''' timestamps at fixed checkpoints so slow startup steps can be found.
    ''' </summary>
    Private _debugStartup As Boolean = False
    ''' <summary>
    ''' Shared across instances; the registry key under the per-user base path that holds the spell
    ''' checker settings.
    ''' </summary>
    Shared SpellCheckerOptionsRegLocation As String = CalteBex.Config.RegistryBase_User & "\SpellCheckOptions"
#End Region


#Region "Constructor"
    Sub New()

        ' This call is required by the Windows Form Designer.
        Try
            InitializeComponent()
            ' Binding on the consultation source stays suspended while the dynamic consultation
            ' editors below are bound to it.
            ConsultationBindingSource.SuspendBinding()

            'Turn off default load to set up dynamic controls
            xpcClient.Criteria = DevExpress.Data.Filtering.CriteriaOperator.Parse("1=0")
            xpcConsult.Criteria = DevExpress.Data.Filtering.CriteriaOperator.Parse("1=0")
            xpcHistory.Criteria = DevExpress.Data.Filtering.CriteriaOperator.Parse("1=0")


            ' Created before the layout work so the presenter exists even if a later step throws
            ' into the Catch below.
            presenter = New ClientPresenter(Me)
            _debugStartup = My.Application._debugStartup
            If Not DesignMode Then
                ' First of the timing checkpoints; the others follow at "1" to "4" so the gaps
                ' between steps show.
                If _debugStartup Then MsgBox("start: " & Date.Now.ToLongTimeString)

                clientDetailsLayout = ClientLayoutHelper.GetLayoutFile_ClientLayout(ClientLayout)

                ' Holds back layout recalculation while dozens of items are added to HiddenItems
                ' below.
                ClientLayout.BeginUpdate()

                ' Registers ClientViewMemoEdit with the spell checker's controller and text-box
                ' finder managers before any such edit is created, so the SetCanCheckText calls
                ' below can handle this custom class.
                SpellCheckTextControllersManager.Default.RegisterClass(GetType(ClientViewMemoEdit), GetType(SimpleTextEditTextController))
                SpellCheckTextBoxBaseFinderManager.Default.RegisterClass(GetType(ClientViewMemoEdit), GetType(MemoEditTextBoxFinder))


                ' Connects the health identifier editors and the demographic controls (names,
                ' birth date, gender, Medicare and DVA numbers) to the lookup helper in one place.
                With hiLookup
                    .Initialise(HealthIdentifierTextEdit, HealthIdentifierStatusTextEdit, btnFindHealthIdentifier)
                    .FirstNameControl = FirstNameTextEdit
                    .LastNameControl = LastNameTextEdit
                    .DOBControl = dteDOB
                    .GenderControl = ddGender
                    .MedicareNumberControl = MedicareNoTextEdit
                    .MedicareIRNControl = MedicareReferenceNumberList
                    .DVANumberControl = DVANumberTextEdit
                End With

                SetValidationRule()

                With ClientLayout

                    'create an list of hidden controls for later use
                    Dim ctrlName As String

                    'create a set of memo edits for custom memo fields
                    For i As Integer = 1 To _consultMemoEditQty
                        'create an item to access through CType works
                        ctrlName = String.Format("{0}{1}", STR__CText, i)
                        Dim lc = New DevExpress.XtraLayout.LayoutControlItem
                        lc.Name = ctrlName
                        .HiddenItems.AddRange({lc})

                        'create new memo edit
                        Dim cEdit As Control = New ClientViewMemoEdit
                        cEdit.Name = ctrlName & STR__MemoEdit
                        ' The fourth argument turns on formatting, so null and DBNull field values
                        ' convert to and from the editor instead of failing the binding.
                        cEdit.DataBindings.Add(New Binding(STR__EditValue, ConsultationBindingSource, ctrlName, True))
                        lc.Control = cEdit
                        lc.Text = ctrlName
                        lc.CustomizationFormText = ctrlName

                        'add validation error provider
                        DxErrorProvider1.SetError(cEdit, STR__LastApptNA, ErrorType.Information)

                        'attach event handlers
                        AddHandler lc.TextChanged, AddressOf ClientLayoutItems_TextChanged
                        AddHandler cEdit.DoubleClick, AddressOf TextMemoEdit_DoubleClick
                        ' Memo edits can both be spell checked and show the spell check context
                        ' menu; spin, check and date editors are never registered.
                        SpellChecker1.SetShowSpellCheckMenu(cEdit, True)
                        SpellChecker1.SetCanCheckText(cEdit, True)
                        ' Memo editors share one KeyDown and one Enter handler, so behaviour added
                        ' there applies to every consultation, history and client text field.
                        AddHandler cEdit.KeyDown, AddressOf OnEditorKeyDown
                        AddHandler cEdit.Enter, AddressOf OnMemoEditEnter

                    Next

                    'create a set of memo edits for custom memo fields
                    For i As Integer = 1 To _historyMemoEditQty
                        'create an item to access through CType works
                        ctrlName = String.Format("{0}{1}", STR__HText, i)
                        Dim lc = New DevExpress.XtraLayout.LayoutControlItem
                        lc.Name = ctrlName
                        .HiddenItems.AddRange({lc})

                        'create new memo edit
                        Dim cEdit As Control = New ClientViewMemoEdit
                        cEdit.Name = ctrlName & STR__MemoEdit
                        ' History editors bind to ClientHistoryBindingSource1 rather than the
                        ' consultation source; otherwise the setup matches the consultation memo
                        ' loop.
                        cEdit.DataBindings.Add(New Binding(STR__EditValue, ClientHistoryBindingSource1, ctrlName, True))
                        lc.Control = cEdit
                        lc.Text = ctrlName
                        lc.CustomizationFormText = ctrlName

                        'attach event handlers
                        AddHandler lc.TextChanged, AddressOf ClientLayoutItems_TextChanged
                        AddHandler cEdit.DoubleClick, AddressOf TextMemoEdit_DoubleClick
                        SpellChecker1.SetShowSpellCheckMenu(cEdit, True)
                        SpellChecker1.SetCanCheckText(cEdit, True)
                        AddHandler cEdit.KeyDown, AddressOf OnEditorKeyDown
                        AddHandler cEdit.Enter, AddressOf OnMemoEditEnter

                    Next

                    'create a set of checkboxes for unlimited bools
                    For i As Integer = 1 To _consultCheckEditQty
                        'create an item to access through CType works
                        ctrlName = String.Format("{0}{1}", STR__CBool, i)
                        Dim lc = New DevExpress.XtraLayout.LayoutControlItem
                        lc.Name = ctrlName
                        .HiddenItems.AddRange({lc})

                        'create a CheckEdit for this item
                        Dim cEdit As Control = New CheckEdit
                        cEdit.Name = ctrlName & STR__CheckEdit
                        cEdit.DataBindings.Add(New Binding(STR__EditValue, ConsultationBindingSource, ctrlName, True))
                        ' Clears the check box caption so only the layout item's label names the
                        ' field.
                        cEdit.Text = ""
                        lc.Control = cEdit
                        lc.Text = ctrlName
                        lc.CustomizationFormText = ctrlName

                        'add validation error provider
                        DxErrorProvider1.SetError(cEdit, STR__LastApptNA, ErrorType.Information)

                        'attach event handler
                        AddHandler lc.TextChanged, AddressOf ClientLayoutItems_TextChanged

                    Next

                    ' History check boxes get neither an error-provider entry nor a DoubleClick
                    ' handler, unlike the consultation check boxes above.
                    For i As Integer = 1 To _historyCheckEditQty
                        'create an item to access through CType works
                        ctrlName = String.Format("{0}{1}", STR__HBool, i)
                        Dim lc = New DevExpress.XtraLayout.LayoutControlItem
                        lc.Name = ctrlName
                        .HiddenItems.AddRange({lc})

                        'create a CheckEdit for this item
                        Dim cEdit As Control = New CheckEdit
                        cEdit.Name = ctrlName & STR__CheckEdit
                        cEdit.DataBindings.Add(New Binding(STR__EditValue, ClientHistoryBindingSource1, ctrlName, True))
                        cEdit.Text = ""
                        lc.Control = cEdit
                        lc.Text = ctrlName
                        lc.CustomizationFormText = ctrlName

                        'attach event handler
                        AddHandler lc.TextChanged, AddressOf ClientLayoutItems_TextChanged

                    Next


                    'create a spinedits for unlimited Numeric Custom Fields
                    For i As Integer = 1 To _consultSpinEditQty
                        'create an item to access through CType works
                        ctrlName = String.Format("{0}{1}", STR__CNumeric, i)
                        Dim lc = New DevExpress.XtraLayout.LayoutControlItem
                        lc.Name = ctrlName
                        .HiddenItems.AddRange({lc})

                        'create a spin edit for this item
                        Dim cEdit As Control = New SpinEdit
                        cEdit.Name = ctrlName & STR__SpinEdit
                        cEdit.DataBindings.Add(New Binding(STR__EditValue, ConsultationBindingSource, ctrlName, True))
                        lc.Control = cEdit
                        lc.Text = ctrlName
                        lc.CustomizationFormText = ctrlName

                        'add validation error provider
                        DxErrorProvider1.SetError(cEdit, STR__LastApptNA, ErrorType.Information)

                        'attach event handler
                        AddHandler lc.TextChanged, AddressOf ClientLayoutItems_TextChanged
                        ' Numeric editors share the memo DoubleClick handler but have no spell
                        ' checking or key handlers.
                        AddHandler cEdit.DoubleClick, AddressOf TextMemoEdit_DoubleClick

                    Next

                    'create a spinedits for unlimited Numeric Custom Fields
                    For i As Integer = 1 To _historySpinEditQty
                        'create an item to access through CType works
                        ctrlName = String.Format("{0}{1}", STR__HNumeric, i)
                        Dim lc = New DevExpress.XtraLayout.LayoutControlItem
                        lc.Name = ctrlName
                        .HiddenItems.AddRange({lc})

                        'create a spin edit for this item
                        Dim cEdit As Control = New SpinEdit
                        cEdit.Name = ctrlName & STR__SpinEdit
                        cEdit.DataBindings.Add(New Binding(STR__EditValue, ClientHistoryBindingSource1, ctrlName, True))
                        lc.Control = cEdit
                        lc.Text = ctrlName
                        lc.CustomizationFormText = ctrlName

                        'attach event handler
                        AddHandler lc.TextChanged, AddressOf ClientLayoutItems_TextChanged
                        AddHandler cEdit.DoubleClick, AddressOf TextMemoEdit_DoubleClick

                    Next


                    'create a date for unlimited Date Custom Fields
                    For i As Integer = 1 To _historyDateEditQty
                        'create an item to access through CType works
                        ctrlName = String.Format("{0}{1}", STR__HDate, i)
                        Dim lc = New DevExpress.XtraLayout.LayoutControlItem
                        lc.Name = ctrlName
                        .HiddenItems.AddRange({lc})

                        'create a date edit for this item
                        Dim cEdit As Control = New DateEdit
                        ' Null input is allowed and the null date is DBNull, so clearing the
                        ' editor writes DBNull back to the history field, not a default date.
                        CType(cEdit, DateEdit).Properties.AllowNullInput = DefaultBoolean.True
                        CType(cEdit, DateEdit).Properties.NullDate = System.DBNull.Value
                        cEdit.Name = ctrlName & STR__DateEdit
                        cEdit.DataBindings.Add(New Binding(STR__EditValue, ClientHistoryBindingSource1, ctrlName, True))
                        lc.Control = cEdit
                        lc.Text = ctrlName
                        lc.CustomizationFormText = ctrlName

                        'attach event handler
                        AddHandler lc.TextChanged, AddressOf ClientLayoutItems_TextChanged
                        AddHandler cEdit.DoubleClick, AddressOf TextMemoEdit_DoubleClick

                    Next


                    'create a TextEdit fixed count for unlimited Text Custom Fields
                    For i As Integer = 1 To 2
                        'create an item to access through CType works
                        ctrlName = String.Format("ClientCustomText{0}", i)
                        Dim lc = New DevExpress.XtraLayout.LayoutControlItem
                        lc.Name = ctrlName
                        .HiddenItems.AddRange({lc})

                        'create new memo edit
                        Dim cEdit As Control = New ClientViewMemoEdit
                        ' The suffix here is "TextEdit", although the editor is a
                        ' ClientViewMemoEdit; any lookup by control name must use this suffix.
                        cEdit.Name = ctrlName & "TextEdit"
                        cEdit.DataBindings.Add(New Binding(STR__EditValue, ClientBindingSource, ctrlName, True))
                        lc.Control = cEdit
                        lc.Text = ctrlName
                        lc.CustomizationFormText = ctrlName

                        'attach event handler
                        AddHandler lc.TextChanged, AddressOf ClientLayoutItems_TextChanged
                        AddHandler cEdit.DoubleClick, AddressOf TextMemoEdit_DoubleClick
                        SpellChecker1.SetShowSpellCheckMenu(cEdit, True)
                        SpellChecker1.SetCanCheckText(cEdit, True)
                        AddHandler cEdit.KeyDown, AddressOf OnEditorKeyDown
                        AddHandler cEdit.Enter, AddressOf OnMemoEditEnter
                    Next


                    'create a date for unlimited Date Custom Fields
                    For i As Integer = 1 To 2
                        'create an item to access through CType works
                        ctrlName = String.Format("ClientCustomDate{0}", i)
                        Dim lc = New DevExpress.XtraLayout.LayoutControlItem
                        lc.Name = ctrlName
                        .HiddenItems.AddRange({lc})

                        'create a date edit for this item
                        Dim cEdit As Control = New DateEdit
                        ' Same null handling as the history dates: an empty editor stores DBNull
                        ' in the client field.
                        CType(cEdit, DateEdit).Properties.AllowNullInput = DefaultBoolean.True
                        CType(cEdit, DateEdit).Properties.NullDate = System.DBNull.Value
                        cEdit.Name = ctrlName & STR__DateEdit
                        cEdit.DataBindings.Add(New Binding(STR__EditValue, ClientBindingSource, ctrlName, True))
                        lc.Control = cEdit
                        lc.Text = ctrlName
                        lc.CustomizationFormText = ctrlName

                        'attach event handler
                        AddHandler lc.TextChanged, AddressOf ClientLayoutItems_TextChanged
                        AddHandler cEdit.DoubleClick, AddressOf TextMemoEdit_DoubleClick

                    Next


                    'create a checkboxes for fixed count Bool Custom Fields
                    For i As Integer = 1 To 5
                        'create an item to access through CType works
                        ctrlName = String.Format("ClientCustomCheck{0}", i)
                        Dim lc = New DevExpress.XtraLayout.LayoutControlItem
                        lc.Name = ctrlName
                        .HiddenItems.AddRange({lc})

                        'Create and add new control
                        Dim cEdit As Control = New CheckEdit
                        cEdit.Name = ctrlName & STR__CheckEdit
                        cEdit.DataBindings.Add(New Binding(STR__EditValue, ClientBindingSource, ctrlName, True))
                        cEdit.Text = ""
                        lc.Control = cEdit
                        lc.Text = ctrlName
                        lc.CustomizationFormText = ctrlName

                        'attach event handler
                        AddHandler lc.TextChanged, AddressOf ClientLayoutItems_TextChanged

                    Next

                    ' RedFlag and RedFlagNote are built outside the loops so their layout labels
                    ' can read "Red Flag" and "Red Flag Note" rather than the field names.
                    ctrlName = "RedFlag"
                    Dim RedFlagLayoutItem = New DevExpress.XtraLayout.LayoutControlItem
                    RedFlagLayoutItem.Name = ctrlName
                    .HiddenItems.AddRange({RedFlagLayoutItem})
                    'Create and add new control
                    Dim RedFlagEdit As Control = New CheckEdit
                    RedFlagEdit.Name = ctrlName & STR__CheckEdit
                    RedFlagEdit.DataBindings.Add(New Binding(STR__EditValue, ClientBindingSource, ctrlName, True))
                    RedFlagEdit.Text = ""
                    RedFlagLayoutItem.Control = RedFlagEdit
                    RedFlagLayoutItem.Text = "Red Flag"
                    RedFlagLayoutItem.CustomizationFormText = "Red Flag"

                    ctrlName = "RedFlagNote"
                    Dim RedFlagNoteLayoutItem = New DevExpress.XtraLayout.LayoutControlItem
                    RedFlagNoteLayoutItem.Name = ctrlName
                    .HiddenItems.AddRange({RedFlagNoteLayoutItem})
                    Dim RedFlagNoteEdit As Control = New TextEdit
                    ' This editor takes the bare field name with no type suffix, unlike every
                    ' other dynamic editor.
                    RedFlagNoteEdit.Name = "RedFlagNote"
                    RedFlagNoteEdit.DataBindings.Add(New Binding(STR__EditValue, ClientBindingSource, ctrlName, True))
                    RedFlagNoteLayoutItem.Control = RedFlagNoteEdit
                    RedFlagNoteLayoutItem.Text = "Red Flag Note"
                    RedFlagNoteLayoutItem.CustomizationFormText = "Red Flag Note"

                End With

                If _debugStartup Then MsgBox("1: " & Date.Now.ToLongTimeString)

                If _debugStartup Then MsgBox("2: " & Date.Now.ToLongTimeString)

                ' Users whose role is left out of the practitioner list never see the appointments
                ' or history tabs, and cannot restore them from the customization form.
                If My.MyApplication.CurrentUserRole.IncludeInPractitionerList = False Then
                    tbpAppointments.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                    tbpHistory.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                    tbpAppointments.ShowInCustomizationForm = False
                    tbpHistory.ShowInCustomizationForm = False
                End If

                If _debugStartup Then MsgBox("3: " & Date.Now.ToLongTimeString)

                tbpAppointments.CaptionImage = My.Resources.calendar_month_16
                tbpContactDetails.CaptionImage = My.Resources.user_info_16
                tbpHistory.CaptionImage = My.Resources.history_16
                tbpDocuments.CaptionImage = My.Resources.documents_16
                grpMedicalHistory.CaptionImage = My.Resources.Doctor16
                ' Hot tracking is off for the whole layout, so items do not highlight under the
                ' mouse.
                ClientLayout.OptionsView.AllowHotTrack = False

                'Set Default tab to Contact Details
                tbcClient.SelectedTabPage = tbpContactDetails
            End If

            'enable drag and drop
            grdDocuments.AllowDrop = True
            gvDocuments.OptionsSelection.MultiSelect = True
            grdContacts.AllowDrop = True

            'Spell Check Options
            _checkAsYouType = My.Computer.Registry.GetValue(SpellCheckerOptionsRegLocation, "CheckAsYouType", "False")
            ' Options are loaded before dictionaries, both after every spell-checkable editor
            ' exists.
            LoadSpellingOptions()
            LoadDictionaries()

            If _debugStartup Then MsgBox("4: " & Date.Now.ToLongTimeString)

            'Set up Portal access Grid Controls
            ClientAccess = New ClientAccessGrid(Me)
            ClientAccessPopup.Controls.Add(ClientAccess)
            ClientAccess.LoadData()

            ClientAccess.gvPermitted.OptionsBehavior.Editable = False

            'Drag & Drop on Appointment Diary Event Binding
            AppointmentsBindingSource.DataMember = "Appointments"

        Catch ex As Exception
            ' Any failure shows only the message, and every step after the throwing line is
            ' skipped, so the view can be left partly built.
            MsgBox(ex.Message)
        End Try

    End Sub

#End Region


#Region "MPPresenter.IClientAccess, IClient Properties"


    ''' <summary>
    ''' Plain pass-through to _appointmentID; nothing is validated or rebound here.
    ''' </summary>
    Public Property AppointmentGUID() As System.Guid Implements MPPresenter.IClient.AppointmentGUID
        Get
            Return _appointmentID
        End Get
        Set(ByVal Value As System.Guid)
            _appointmentID = Value
        End Set
    End Property

    ''' <summary>
    ''' One backing field serves both interfaces, so the client portal grid and the client view
    ''' always see the same GUID.
    ''' </summary>
    Public Property ClientGUID() As System.Guid Implements MPPresenter.IClient.ClientGUID, MPPresenter.IClientAccess.ClientGUID
        Get
            Return _clientGUID
        End Get
        Set(ByVal value As System.Guid)
            _clientGUID = value
        End Set
    End Property


    Public Property Client() As vellaLix.Data.Client Implements MPPresenter.IClient.Client


        Get

            ' Returns Nothing when no client is bound, without calling EndEdit.
            If ClientBindingSource.Current Is Nothing Then
                Return Nothing
            Else
                ' Commits any edit still open in a bound editor to the client object, so a caller
                ' saving right after typing gets the new values.
                ClientBindingSource.EndEdit() 'NOTE important
                Return _clientrow
            End If
        End Get

        Set(value As vellaLix.Data.Client)

            ' A Nothing value leaves the current binding alone; only _clientrow is cleared, so
            ' Client then returns Nothing only if the binding source has no current item.
            If Not IsNothing(value) Then
                ClientBindingSource.SuspendBinding()
                ' Mono reads the appointments of the current client before the new one is current,
                ' so they are bound again once it is.
                AppointmentsBindingSource.DataMember = String.Empty
                ' Binding is suspended around the swap so editors do not write into the old client
                ' while the data source changes.
                ClientBindingSource.DataSource = value
                ClientBindingSource.ResumeBinding()
                ' Mono's binding manager does not push the new object to the editors on resume.
                ClientBindingSource.ResetBindings(False)
                AppointmentsBindingSource.DataMember = "Appointments"
            End If
            ' Kept apart from the binding source; the getter returns this field, not
            ' ClientBindingSource.Current.
            _clientrow = value

        End Set
    End Property
    '

    Public Property OccupationsList() As DevExpress.Xpo.XPCollection(Of Data.Occupations) Implements MPPresenter.IClient.OccupationsList
        Get
            Return _occupationsList
        End Get
        Set(ByVal Value As DevExpress.Xpo.XPCollection(Of Data.Occupations))
            ' The list is stored and also becomes the lookup's data source; the display is the
            ' occupation name and the value is the occupation GUID, so the bound field holds a
            ' GUID.
            _occupationsList = Value
            With OccupationGUIDLookUpEdit.Properties
                .DataSource = _occupationsList
                .DisplayMember = vellaLix.Data.Occupations.Fields.Occupation.PropertyName
                .ValueMember = vellaLix.Data.Occupations.Fields.OccupationGUID.PropertyName
                .ShowHeader = False
            End With

        End Set
    End Property

    Public WriteOnly Property SegmentList() As DevExpress.Xpo.XPCollection(Of Data.Segment) Implements MPPresenter.IClient.SegmentList
        Set(ByVal value As DevExpress.Xpo.XPCollection(Of Data.Segment))
            With repoSegmentLUE
                .DataSource = value
                ' In XPO, "This" is the object itself, so the lookup's edit value is the Segment
                ' object, not its GUID.
                .ValueMember = "This"
                .DisplayMember = "SegmentName"
                ' Columns are cleared first so that setting the list again does not duplicate
                ' them.
                .Columns.Clear()
                .NullText = "(Select a Segment)"

                Dim colSegmentID = New DevExpress.XtraEditors.Controls.LookUpColumnInfo("SegmentGUID", "Segment ID")
                ' The ID column exists but is hidden, so the dropdown shows only segment names.
                colSegmentID.Visible = False
                Dim colSegmentName = New DevExpress.XtraEditors.Controls.LookUpColumnInfo("SegmentName", "Segment")
                .Columns.Add(colSegmentID)
                .Columns.Add(colSegmentName)
            End With
        End Set
    End Property


#End Region

End Class
End Namespace
