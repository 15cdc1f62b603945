' Sets up the client view when it loads. Outside design mode it makes sure a presenter exists,
' builds practice-specific controls for certain practice types and loads the saved page layout.
' For each grid it then keeps the designed layout in a memory stream before applying the user's
' layout from the registry. After that it adds calculation handlers, numeric formatting and extra
' layout controls, enables the genogram button based on a file next to the executable, binds the
' user and practitioner lookups, and prepares the charts tab and consultation items. When
' _debugStartup is set, message boxes with the current time trace startup progress.
Imports System.IO
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.Layout
Imports DevExpress.XtraLayout
Imports BelteZa
Imports vellaLix.MPPresenter

Namespace vellaLix.UI
Partial Public Class ClientView
    Inherits DevExpress.XtraEditors.XtraUserControl
    Implements IClient, IClientAccess


    ''' <summary>
    ''' Handles the control's Load event; only the part inside the DesignMode check is skipped by
    ''' the designer, everything from the calculation handlers onward runs in both modes.
    ''' </summary>
    Friend Sub ClientView_Load() Handles MyBase.Load
        If Not DesignMode Then
            If _debugStartup Then
                MsgBox("7d: " & Date.Now.ToLongTimeString)
            End If

            If _debugStartup Then MsgBox("7d1: " & Date.Now.ToLongTimeString)
            ddPractitioner.Properties.Buttons(0).Visible = True

            ' A presenter that was assigned earlier is kept; one is created only when none exists,
            ' because the ControlBase calls below need its ClientDetailsUOW.
            If IsNothing(presenter) Then
                presenter = New MPPresenter.ClientPresenter(Me)
            End If

            ' Practice types 5, 12, 6, 9, 11 and 15 each get a ControlBase built over ClientLayout
            ' with the presenter's unit of work; types 1 to 4 and any other value leave
            ' PracticeSpecificControls untouched.
            Select Case My.MyApplication.MPS.PracticeType
                Case 5, 12      'WSAustralia, Custom WSAustralia
                    If _debugStartup Then MsgBox("7d2: " & Date.Now.ToLongTimeString)
                    Me.PracticeSpecificControls = New ControlBase(My.MyApplication.MPS.PracticeType, ClientLayout, presenter.ClientDetailsUOW)
                    If _debugStartup Then MsgBox("7d3: " & Date.Now.ToLongTimeString)
                    ' The checkbox is found by name, so its CheckedChanged handler is attached
                    ' only when ClientLayout actually holds a control called
                    ' ClientCustomCheck1CheckEdit.
                    If Not IsNothing(ClientLayout.Controls("ClientCustomCheck1CheckEdit")) Then
                        AddHandler CType(ClientLayout.Controls("ClientCustomCheck1CheckEdit"), CheckEdit).CheckedChanged, AddressOf ClientCustomCheckEdit1_CheckedChanged
                    End If

                Case 6    'Mens Health
                    Me.PracticeSpecificControls = New ControlBase(My.MyApplication.MPS.PracticeType, ClientLayout, presenter.ClientDetailsUOW)

                Case 9    'Psychology
                    Me.PracticeSpecificControls = New ControlBase(My.MyApplication.MPS.PracticeType, ClientLayout, presenter.ClientDetailsUOW)

                Case 11    'Radiology
                    Me.PracticeSpecificControls = New ControlBase(My.MyApplication.MPS.PracticeType, ClientLayout, presenter.ClientDetailsUOW)

                Case 15    'Dentists
                    Me.PracticeSpecificControls = New ControlBase(My.MyApplication.MPS.PracticeType, ClientLayout, presenter.ClientDetailsUOW)

                Case 2    'GeneralPlus
                Case 3    'Counselling
                Case 1    'GeneralPractice
                Case 4
            End Select


            If _debugStartup Then MsgBox("7e: " & Date.Now.ToLongTimeString)
            ' load page layout
            If clientDetailsLayout <> String.Empty Then
                If _debugStartup Then MsgBox(clientDetailsLayout)
                LoadLayout()
            Else
                MsgBox("Client Details Layout not found - Contact Support")
            End If
            If _debugStartup Then MsgBox("7f: " & Date.Now.ToLongTimeString)

            ClientLayout.EndUpdate()
            ' For practice type 12 the referrals grid layout is neither captured nor restored.
            If My.MyApplication.MPS.PracticeType <> 12 Then
                'Save the default layout
                _defaultReferralsLayout = New MemoryStream
                ' The default is saved before the registry restore so the stream holds the
                ' designed layout; reversing the order would capture the user's layout instead.
                ' Documents, contacts, medical conditions and medications follow the same order.
                gvReferral2.SaveLayoutToStream(_defaultReferralsLayout)

                'then layout from registry
                gvReferral2.RestoreLayoutFromRegistry(regKeyReferrals2)
            End If

            'Save the default layout
            _defaultDocumentsLayout = New MemoryStream
            _defaultContactsLayout = New MemoryStream
            gvDocuments.SaveLayoutToStream(_defaultDocumentsLayout)
            gvContacts.SaveLayoutToStream(_defaultContactsLayout)

            'then layout from registry
            gvDocuments.RestoreLayoutFromRegistry(regKeyDocumentGridLayout)
            gvContacts.RestoreLayoutFromRegistry(regKeyContactGridLayout)

            'Save the default layout
            _defaultClientMedicalConditionsLayout = New MemoryStream
            gvClientMedicalConditions.SaveLayoutToStream(_defaultClientMedicalConditionsLayout)

            'then layout from registry
            gvClientMedicalConditions.RestoreLayoutFromRegistry(regKeyMedicalConditionGridLayout)

            'Save the default layout
            _defaultClientMedicationsLayout = New MemoryStream
            gvMedication.SaveLayoutToStream(_defaultClientMedicationsLayout)

            'then layout from registry
            gvMedication.RestoreLayoutFromRegistry(regKeyMedicationGridLayout)

        End If

        If _debugStartup Then MsgBox("7g: " & Date.Now.ToLongTimeString)
        AddPracticeSpecificCalculationHandlers()


        If _debugStartup Then MsgBox("7h: " & Date.Now.ToLongTimeString)
        ' attend to special requirement for decimal places in some of the numeric text fields
        Me.SetNumericFieldsDecimalPlaces()
        Me.AddNewControlsToClientLayout()


        ' The genogram button is enabled only when FamilyShow.exe is in the application startup
        ' folder; the cast expects the parent form to be a ClientForm.
        If Not File.Exists(String.Format("{0}\FamilyShow.exe", System.Windows.Forms.Application.StartupPath)) Then
            CType(ParentForm, ClientForm).GenogramButton.Enabled = False
        Else
            CType(ParentForm, ClientForm).GenogramButton.Enabled = True
        End If

        ' The combo lists active users by their UserFirstLastName text but stores the UserID as
        ' its value.
        With ddUserCA
            .DataSource = My.MyApplication.ActiveUserList
            .DisplayMember = "UserFirstLastName"
            .ValueMember = "UserID"
        End With

        repLookupEditPractitioner.DataSource = My.MyApplication.PractitionerList


        ' May 2018 - add graphics to chart tab
        If Not IsNothing(tbcClient.TabPages.FindByName("tbpCharts")) Then
            CType(tbcClient.TabPages.FindByName("tbpCharts"), LayoutGroup).CaptionImage = My.Resources.statistic_16
            PopulateChartList()
        End If


        ' Jan 2020
        AddHandler Me.ddPractitioner.CustomDisplayText, AddressOf ddPractitioner_CustomDisplayText
        GetConsultationItems()

        If _debugStartup Then MsgBox("7i: " & Date.Now.ToLongTimeString)
    End Sub

End Class
End Namespace
