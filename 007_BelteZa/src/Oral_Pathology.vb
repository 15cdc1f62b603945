' A user control that the host places in its layout. It binds oral pathology editors to columns of
' a Consultation row and keeps its own arrangement in an XML file. The host calls LoadControl
' first. That call hides some numbered items from the host's customization list, adds this control
' to the host as a hidden layout item and restores any saved layout. LoadConsultation rebinds
' every editor to the row it is given. Opening customization writes a timestamped backup and
' closing it overwrites the main layout file, both in the folder that only LoadControl puts in
' _userDir.
Imports vellaLix.Data
Public Class Oral_Pathology
    Implements IPracticeControl

    Public Property ConsultationField As String Implements IPracticeControl.ConsultationField
        Get
            Return _consultationField
        End Get
        Set(value As String)
            _consultationField = value
        End Set
    End Property

    Public Property LayoutItemName As String Implements IPracticeControl.LayoutItemName
        Get
            Return _layoutItemName
        End Get
        Set(value As String)
            _layoutItemName = value
        End Set
    End Property

    ''' <summary>
    ''' The shared application data folder, set in LoadControl and used by SaveLayout for both the
    ''' main layout file and its backups, so SaveLayout depends on LoadControl having run.
    ''' </summary>
    Private _userDir As String
    Private hostLayout As DevExpress.XtraLayout.LayoutControl
    ''' <summary>
    ''' The row every editor is bound to; LoadConsultation replaces it each time it is called.
    ''' </summary>
    Private _consultationRow As Consultation
    Private _clientName As String
    ''' <summary>
    ''' Keeps its earlier value when LoadConsultation gets a Nothing row, because the lookup is
    ''' skipped in that case.
    ''' </summary>
    Private _appointmentDate As Date
    Private _consultationField As String
    Private _layoutItemName As String


    Public Sub LoadControl(ClientLayoutControl As DevExpress.XtraLayout.LayoutControl, ByRef uOW As UOWBPA) Implements IPracticeControl.LoadControl
        Dim clayoutItem As DevExpress.XtraLayout.LayoutControlItem, hiddenControlText As String, i As Integer
        hostLayout = ClientLayoutControl
        'Hide some from one list incase already in another control
        With hostLayout.Items
            ' The loop bounds are inclusive, so this hides two items: i = 37 gives "CNumeric37",
            ' then "CNumeric38".
            For i = 37 To 38
                hiddenControlText = "CNumeric" & i
                .FindByName(hiddenControlText).ShowInCustomizationForm = False
            Next
        End With

        With hostLayout.Items
            ' Hides thirteen items, CText49 through CText61.
            For i = 49 To 61
                hiddenControlText = "CText" & i
                .FindByName(hiddenControlText).ShowInCustomizationForm = False
            Next
        End With

        With hostLayout.Items
            ' Hides seven items, CBool127 through CBool133.
            For i = 127 To 133
                hiddenControlText = "CBool" & i
                .FindByName(hiddenControlText).ShowInCustomizationForm = False
            Next
        End With

        ' The item wraps this control and goes into HiddenItems, so it shows in the layout only
        ' after a user drags it out of the customization form.
        clayoutItem = New DevExpress.XtraLayout.LayoutControlItem
        clayoutItem.Name = "OralPathologyLayoutItem"
        Me.hostLayout.HiddenItems.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {clayoutItem})

        clayoutItem.Control = Me
        clayoutItem.Text = "OralPathologyLayoutItem"
        ' No caption is drawn beside the control; the Text and CustomizationFormText values are
        ' the name shown in the customization list.
        clayoutItem.TextVisible = False
        clayoutItem.CustomizationFormText = "OralPathologyLayoutItem"
        'Dont forget to ensure all items are set to visible in the customisation form.


        'Load the saved layoutcontrol
        _userDir = My.Computer.FileSystem.SpecialDirectories.AllUsersApplicationData
        ' The file is restored only if it exists, so until a layout has been saved the control
        ' keeps its designed arrangement.
        Dim lcFileName As String = System.IO.Path.Combine(_userDir, "OralPathologyLayout.xml")
        If System.IO.File.Exists(lcFileName) Then Me.Oral_PathologyLayout.RestoreLayoutFromXml(lcFileName)
    End Sub

    Public Sub LoadClient(ByRef ClientHistoryRow As ClientHistory) Implements IPracticeControl.LoadClient
        'Nothing to do here
    End Sub

    Public Sub LoadConsultation(ByRef ConsultationRow As Consultation, ByRef ClientName As String) Implements IPracticeControl.LoadConsultation
        _clientName = ClientName
        ' The appointment lookup runs only for a real row, but _consultationRow is still replaced
        ' below even when the row is Nothing.
        If Not IsNothing(ConsultationRow) Then
            _appointmentDate = Utils.GetAppointmentDate(ConsultationRow.AppointmentGUID)
        End If
        _consultationRow = ConsultationRow

        ' The editors' "EditValue" is rebound on every call. Removing the entry at index 0 first
        ' stops a second binding from being added to the same property, which WinForms rejects.
        ' This works only while each editor has no more than the single binding this method adds.
        If Me.pMainComplaintMemoEdit.DataBindings.Count > 0 Then Me.pMainComplaintMemoEdit.DataBindings.RemoveAt(0)
        If Me.pPathologySpecificHistoryMemoEdit.DataBindings.Count > 0 Then Me.pPathologySpecificHistoryMemoEdit.DataBindings.RemoveAt(0)
        If Me.pComplicationsDiscussedMemoEdit.DataBindings.Count > 0 Then Me.pComplicationsDiscussedMemoEdit.DataBindings.RemoveAt(0)
        If Me.pDentalFindingsMemoEdit.DataBindings.Count > 0 Then Me.pDentalFindingsMemoEdit.DataBindings.RemoveAt(0)
        If Me.pExaminationNeckMemoEdit.DataBindings.Count > 0 Then Me.pExaminationNeckMemoEdit.DataBindings.RemoveAt(0)
        If Me.SPLocation.DataBindings.Count > 0 Then Me.SPLocation.DataBindings.RemoveAt(0)
        If Me.SPCharacteristics.DataBindings.Count > 0 Then Me.SPCharacteristics.DataBindings.RemoveAt(0)
        If Me.SPSize.DataBindings.Count > 0 Then Me.SPSize.DataBindings.RemoveAt(0)
        If Me.SPTypeLesion.DataBindings.Count > 0 Then Me.SPTypeLesion.DataBindings.RemoveAt(0)
        If Me.BPCharacteristics.DataBindings.Count > 0 Then Me.BPCharacteristics.DataBindings.RemoveAt(0)
        If Me.BPLocation.DataBindings.Count > 0 Then Me.BPLocation.DataBindings.RemoveAt(0)
        If Me.BPSize.DataBindings.Count > 0 Then Me.BPSize.DataBindings.RemoveAt(0)
        If Me.BPTypeLesion.DataBindings.Count > 0 Then Me.BPTypeLesion.DataBindings.RemoveAt(0)
        If Me.pOral_OcclusionClass1.DataBindings.Count > 0 Then Me.pOral_OcclusionClass1.DataBindings.RemoveAt(0)
        If Me.pOral_Perio1.DataBindings.Count > 0 Then Me.pOral_Perio1.DataBindings.RemoveAt(0)
        If Me.pchkLNP.DataBindings.Count > 0 Then Me.pchkLNP.DataBindings.RemoveAt(0)
        If Me.pchkBleeding.DataBindings.Count > 0 Then Me.pchkBleeding.DataBindings.RemoveAt(0)
        If Me.pchkBruising.DataBindings.Count > 0 Then Me.pchkBruising.DataBindings.RemoveAt(0)
        If Me.pchkIANP.DataBindings.Count > 0 Then Me.pchkIANP.DataBindings.RemoveAt(0)
        If Me.pchkInfection.DataBindings.Count > 0 Then Me.pchkInfection.DataBindings.RemoveAt(0)
        If Me.pchkPain.DataBindings.Count > 0 Then Me.pchkPain.DataBindings.RemoveAt(0)
        If Me.pchkSwelling.DataBindings.Count > 0 Then Me.pchkSwelling.DataBindings.RemoveAt(0)

        ' Formatting is off, so values pass between the row and the editors unformatted. The memo
        ' edits map to CText49–52 and CText62, the SP editors to CText53–56, the BP editors to
        ' CText57–60, the two numeric editors to CNumeric69 and CNumeric70, and the check boxes to
        ' CBool134–140.
        Me.pMainComplaintMemoEdit.DataBindings.Add(New Binding("EditValue", _consultationRow, "CText49", False))
        Me.pPathologySpecificHistoryMemoEdit.DataBindings.Add(New Binding("EditValue", _consultationRow, "CText50", False))
        Me.pComplicationsDiscussedMemoEdit.DataBindings.Add(New Binding("EditValue", _consultationRow, "CText51", False))
        Me.pDentalFindingsMemoEdit.DataBindings.Add(New Binding("EditValue", _consultationRow, "CText52", False))
        Me.pExaminationNeckMemoEdit.DataBindings.Add(New Binding("EditValue", _consultationRow, "CText62", False))
        Me.SPLocation.DataBindings.Add(New Binding("EditValue", _consultationRow, "CText53", False))
        Me.SPCharacteristics.DataBindings.Add(New Binding("EditValue", _consultationRow, "CText54", False))
        Me.SPSize.DataBindings.Add(New Binding("EditValue", _consultationRow, "CText55", False))
        Me.SPTypeLesion.DataBindings.Add(New Binding("EditValue", _consultationRow, "CText56", False))
        Me.BPCharacteristics.DataBindings.Add(New Binding("EditValue", _consultationRow, "CText57", False))
        Me.BPLocation.DataBindings.Add(New Binding("EditValue", _consultationRow, "CText58", False))
        Me.BPSize.DataBindings.Add(New Binding("EditValue", _consultationRow, "CText59", False))
        Me.BPTypeLesion.DataBindings.Add(New Binding("EditValue", _consultationRow, "CText60", False))
        Me.pOral_OcclusionClass1.DataBindings.Add(New Binding("EditValue", _consultationRow, "CNumeric69", False))
        Me.pOral_Perio1.DataBindings.Add(New Binding("EditValue", _consultationRow, "CNumeric70", False))
        Me.pchkLNP.DataBindings.Add(New Binding("EditValue", _consultationRow, "CBool134", False))
        Me.pchkBleeding.DataBindings.Add(New Binding("EditValue", _consultationRow, "CBool135", False))
        Me.pchkBruising.DataBindings.Add(New Binding("EditValue", _consultationRow, "CBool136", False))
        Me.pchkIANP.DataBindings.Add(New Binding("EditValue", _consultationRow, "CBool137", False))
        Me.pchkInfection.DataBindings.Add(New Binding("EditValue", _consultationRow, "CBool138", False))
        Me.pchkPain.DataBindings.Add(New Binding("EditValue", _consultationRow, "CBool139", False))
        Me.pchkSwelling.DataBindings.Add(New Binding("EditValue", _consultationRow, "CBool140", False))

    End Sub

    Public Property Title As String Implements IPracticeControl.Title
    Get
        Return _title
    End Get
    Set(value As String)
        _title = value
    End Set
    End Property
    Private _title As String

    ''' <summary>
    ''' Closing the customization form saves over the main layout file, which LoadControl restores
    ''' next time.
    ''' </summary>
    Private Sub LayoutControl2_HideCustomization(sender As Object, e As EventArgs) Handles Oral_PathologyLayout.HideCustomization
        SaveLayout(False)
    End Sub
    ''' <summary>
    ''' The folder check runs outside the Try, so a failure to create the directory reaches the
    ''' caller. Any exception while naming or saving the file is caught and dropped, and the caller
    ''' gets no sign of it.
    ''' </summary>
    Friend Sub SaveLayout(BackupCopyOnly As Boolean)
        'check directory exists
        Dim exists As Boolean = My.Computer.FileSystem.DirectoryExists(_userDir)
        If Not (exists) Then
            My.Computer.FileSystem.CreateDirectory(_userDir)
        End If
        'Specify filename
        Try

            Dim LayoutName As String
            If BackupCopyOnly Then
                ' The "yyyyMMddHHmmss" stamp is fourteen digits, so backup names sort by time and
                ' differ from second to second. Two backups in the same second get the same name.
                LayoutName = System.IO.Path.Combine(_userDir, String.Format("OralPathologyLayout_Backup_{0}.xml", Format(Now(), "yyyyMMddHHmmss")))
            Else
                LayoutName = System.IO.Path.Combine(_userDir, "OralPathologyLayout.xml")
            End If

            'Save this layout
            Me.Oral_PathologyLayout.SaveLayoutToXml(LayoutName)

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' The current layout is backed up before the user starts changing it, so the earlier
    ''' arrangement survives after closing overwrites the main file.
    ''' </summary>
    Private Sub LayoutControl2_ShowCustomization(sender As Object, e As EventArgs) Handles Oral_PathologyLayout.ShowCustomization
        SaveLayout(True)
    End Sub

    ''' <summary>
    ''' Edits reach _consultationRow through the bindings set in LoadConsultation, so this method
    ''' has nothing of its own to write.
    ''' </summary>
    Public Sub Save() Implements IPracticeControl.Save
        'Nothing to do 
    End Sub

    ''' <summary>
    ''' This overload ignores both arguments, as does the single-argument LoadClient above.
    ''' </summary>
    Public Sub LoadClient(ByRef ClientHistoryRow As ClientHistory, ByRef Client As Client) Implements IPracticeControl.LoadClient

    End Sub
End Class
