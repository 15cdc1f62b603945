' Builds a document record for a client, from either a file picked on disk or a page scanned
' through TWAIN, and hands it to ClientDocumentAddPresenter for saving. The presenter fills the
' client lookup through ClientList. The form shares the record with the presenter through the
' Document property. On the scan path, ScanFileProcess rebuilds the device manager and picks the
' device, and ScanDocument starts acquisition. Results then arrive only through device events:
' ImageAcquired writes a temp PDF and ScanCompleted records its path. Saving needs an owner, a
' description and a non-empty location, so a file must be chosen or a scan completed before saving
' does anything.
Imports System.IO
Imports Vintasoft.Twain
Imports vellaLix.MPPresenter
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.DXErrorProvider
Imports DevExpress.XtraEditors.Controls
Imports CalteBex

Namespace vellaLix.UI
Public Class ClientDocumentAdd
    Implements IClientDocumentAdd

    ''' <summary>
    ''' File name is "scanlog_" plus the construction time formatted as yyyyMMdd, so each day's
    ''' forms share one log inside MPS.SyncLog; SelectScanner enables TWAIN debugging to this path.
    ''' </summary>
    Public Property ScanLogPath As String
    Public Property DocumentLogPath As String
    ''' <summary>
    ''' Set by FormClosing when a close had to wait for a running transfer; the UI-closed and cancel
    ''' handlers check it and call Close again.
    ''' </summary>
    Private isFormClosing As Boolean
    ''' <summary>
    ''' Recreated by ScanFileProcess on every scan and cleared by SelectScanner, CloseDevice and
    ''' FormClosing, so code must check it for Nothing.
    ''' </summary>
    Private scanDeviceManager As DeviceManager
    Private scanDevice As Device
    Private presenter As ClientDocumentAddPresenter
    ''' <summary>
    ''' Record being built; ClientGUID, ClientName, DocumentLocation, DocumentDescription and
    ''' OwnerID are filled by different handlers before btnCloseSave asks the presenter to save.
    ''' </summary>
    Private _document As Document
    ''' <summary>
    ''' These three values are passed to TwainEnvironment.Register in both constructors before any
    ''' DeviceManager is created.
    ''' </summary>
    Private ReadOnly _user As String = Config.getK(8)
    Private ReadOnly _email As String = Config.getK(6)
    Private ReadOnly _regCode As String = Config.getK(1)
    ''' <summary>
    ''' Temp PDF path chosen by ScanDocument; it is kept in a field because ImageAcquired writes to
    ''' it and ScanCompleted copies it into the document later, from events.
    ''' </summary>
    Dim filename As String

    ''' <summary>
    ''' Used when no client is known yet; the title stays at "No Client Selected" until a lookup
    ''' selection changes it.
    ''' </summary>
    Public Sub New()
        Me.InitializeComponent()
        Me.ScanLogPath =
            IO.Path.Combine(My.MyApplication.MPS.SyncLog,
                            (String.Format("scanlog_{0}.txt", Format(Now(), "yyyyMMdd"))))
        Me.DocumentLogPath =
            IO.Path.Combine(My.MyApplication.MPS.SyncLog,
                            (String.Format("documentlog_{0}.txt", Format(Now(), "yyyyMMdd"))))
        Me.presenter = New ClientDocumentAddPresenter(Me, My.MyApplication.CurrentUser.UserID)
        Me._document = New vellaLix.MPPresenter.Document()

        Me.ddOwner.Properties.DataSource = My.MyApplication.ActiveUserList
        Me.ddOwner.Properties.ValueMember = "UserID"
        Me.ddOwner.Properties.DisplayMember = "UserFirstLastName"
        ' Owner defaults to the signed-in user; ValueMember UserID is what btnCloseSave later
        ' converts with CInt.
        Me.ddOwner.EditValue = My.MyApplication.CurrentUser.UserID

        Me.Text = "Document - No Client Selected"
        Me.Icon = My.Resources.lanvitor
        TwainEnvironment.Register(Me._user, Me._email, Me._regCode)
    End Sub

    ''' <summary>
    ''' Same setup as the parameterless constructor, but the client is stored on the document first
    ''' and then pushed into the lookup as its selected value.
    ''' </summary>
    Public Sub New(ClientGUID As Guid)
        Me.InitializeComponent()
        Me.ScanLogPath =
            IO.Path.Combine(My.MyApplication.MPS.SyncLog,
                            (String.Format("scanlog_{0}.txt", Format(Now(), "yyyyMMdd"))))
        Me.DocumentLogPath =
            IO.Path.Combine(My.MyApplication.MPS.SyncLog,
                            (String.Format("documentlog_{0}.txt", Format(Now(), "yyyyMMdd"))))
        Me.presenter = New ClientDocumentAddPresenter(Me, My.MyApplication.CurrentUser.UserID)
        Me._document = New vellaLix.MPPresenter.Document()

        Me._document.ClientGUID = ClientGUID
        Me.ddClientList.EditValue = Me._document.ClientGUID

        Me.ddOwner.Properties.DataSource = My.MyApplication.ActiveUserList
        Me.ddOwner.Properties.ValueMember = "UserID"
        Me.ddOwner.Properties.DisplayMember = "UserFirstLastName"
        Me.ddOwner.EditValue = My.MyApplication.CurrentUser.UserID
        Me.Icon = My.Resources.lanvitor
        TwainEnvironment.Register(Me._user, Me._email, Me._regCode)
    End Sub

    Private Sub btnCancel_Click(sender As Object, e As EventArgs) Handles btnCancel.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
        Me.Dispose()
    End Sub

    ''' <summary>
    ''' Checks run in order: owner, then description, then location; the first failure shows a
    ''' message and leaves the form open with nothing saved.
    ''' </summary>
    Private Sub btnCloseSave_Click(sender As Object, e As EventArgs) Handles btnCloseSave.Click
        If IsNothing(Me.ddOwner.EditValue) Then
            XtraMessageBox.Show("Please select an owner", "Add Document", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If
        Me._document.DocumentDescription = Me.txtDocumentDescription.Text
        Me._document.OwnerID = CInt(Me.ddOwner.EditValue)
        If Me._document.DocumentDescription = "" Then
            XtraMessageBox.Show("No File Description entered", "Add Document", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If

        ' With no file chosen and no scan completed, the form closes as Cancel without calling the
        ' presenter.
        If Not Me._document.DocumentLocation = "" Then
            Me.presenter.SaveDocument()
            Me.DialogResult = Windows.Forms.DialogResult.OK
        Else
            Me.DialogResult = Windows.Forms.DialogResult.Cancel
        End If

        Me.Close()
        Me.Dispose()
        ' After closing, an open ClientForm is told to refresh so it can pick up the change.
        If Not IsNothing(My.Application.OpenForms("ClientForm")) Then
            CType(My.Application.OpenForms("ClientForm"), ClientForm).cControl.RefreshContacts()
        End If
    End Sub

    ''' <summary>
    ''' Columns named ClientFirstLastName and ClientLastFirstName must already exist on the lookup;
    ''' MPS.ClientNameLastFirst picks which one is displayed, and the other is hidden.
    ''' </summary>
    Public WriteOnly Property ClientList As ICollection(Of Data.UserVisibleClientList) Implements IClientDocumentAdd.ClientList
        Set
            With Me.ddClientList.Properties
                .ValueMember = "ClientGUID"
                .ShowHeader = False
                If My.MyApplication.MPS.ClientNameLastFirst Then
                    .DisplayMember = "ClientLastFirstName"
                    .Columns("ClientFirstLastName").Visible = False
                    .Columns("ClientLastFirstName").Visible = True
                Else
                    .DisplayMember = "ClientFirstLastName"
                    .Columns("ClientLastFirstName").Visible = False
                    .Columns("ClientFirstLastName").Visible = True
                End If
                .DataSource = Value
                ' Sorting uses column 0, whichever name order is visible.
                .SortColumnIndex = 0
            End With
        End Set
    End Property

    Private Sub ddClientList_EditValueChanged(sender As Object, e As EventArgs) Handles ddClientList.EditValueChanged
        ' The GUID comes from ValueMember ClientGUID, and the visible text becomes the client name
        ' used in the title.
        Me._document.ClientGUID = CType(Me.ddClientList.EditValue, System.Guid)
        Me._document.ClientName = Me.ddClientList.Text
        Me.Text = "Document - " & Me._document.ClientName
    End Sub

    Public Property Document As Document Implements IClientDocumentAdd.Document
        Get
            Return Me._document
        End Get
        Set(value As Document)
            Me._document = value
        End Set
    End Property

    ''' <summary>
    ''' Creates and opens a manager when none exists and shows the TWAIN source dialog. On a choice,
    ''' it keeps the device and saves its ProductName to MPS.ScannerName so later scans can find it
    ''' by name. Returns False when the user cancels or listing fails; failures show a message.
    ''' </summary>
    Private Function SelectScanner() As Boolean
        If IsNothing(scanDeviceManager) Then
            scanDeviceManager = New DeviceManager(Me)
            If My.MyApplication.MPS.EnableScannerLogging Then
                Try
                    TwainEnvironment.EnableDebugging(Me.ScanLogPath)
                    TwainEnvironment.DebugLevel = Vintasoft.Twain.DebugLevel.Verbose
                Catch ex As IO.IOException
                    'Default debugging is already enabled
                End Try
            End If
        End If
        scanDeviceManager.Open()

        Dim userDidSelectScanner As Boolean = False
        Try
            userDidSelectScanner = scanDeviceManager.Devices.Select()
        Catch ex As Exception
            XtraMessageBox.Show("Error getting scanner" & vbNewLine & ex.Message, "Scanner error", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try

        If userDidSelectScanner Then
            Me.scanDevice = Me.scanDeviceManager.Devices.Current
            My.MyApplication.MPS.ScannerName = Me.scanDevice.Info.ProductName
        End If
        Me.scanDeviceManager = Nothing
        Return userDidSelectScanner
    End Function

    Private Sub btnSelectFile_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles btnSelectFile.ButtonClick
        ' Button index 0 picks a file from disk; index 1 scans.
        Select Case e.Button.Index
            Case 0
                Me.SelectFileProcess()
            Case 1
                ScanFileProcess()
        End Select
    End Sub

    ''' <summary>
    ''' Tears down any earlier session in a fixed order: disable the device if it is enabled or
    ''' transferring, then close it if it is only opened, then close the manager. After that it
    ''' builds a fresh manager and picks a device before acquiring.
    ''' </summary>
    Private Sub ScanFileProcess()
        Me.btnSelectFile.Text = "Scanning"
        Me.btnSelectFile.Properties.ReadOnly = True
        Dim scannerName As String = My.MyApplication.MPS.ScannerName
        Try
            If Not IsNothing(Me.scanDevice) Then
                If Me.scanDevice.State = DeviceState.Enabled _
                            OrElse Me.scanDevice.State = DeviceState.TransferReady _
                            OrElse Me.scanDevice.State = DeviceState.Transferring Then
                    Me.scanDevice.Disable()
                End If

                If Me.scanDevice.State = DeviceState.Opened Then
                    Me.scanDevice.Close()
                End If
            End If

            If Not IsNothing(Me.scanDeviceManager) _
                        AndAlso Not Me.scanDeviceManager.State = DeviceManagerState.Closed Then
                Me.scanDeviceManager.Close()
            End If
            Me.scanDeviceManager = Nothing
            Me.scanDeviceManager = New DeviceManager(Me)
            Me.scanDevice = Nothing

            If My.MyApplication.MPS.EnableScannerLogging Then
                Try
                    'enable Twain's built-in logging   
                    TwainEnvironment.EnableDebugging(Path.Combine(My.MyApplication.MPS.LocalDocumentFolder, "scanlog.txt"))
                    TwainEnvironment.DebugLevel = Vintasoft.Twain.DebugLevel.Verbose
                Catch ex As IOException
                    'Default debugging is already enabled
                End Try
            End If

            ' When TWAIN reports unavailable while TWAIN 2 compatibility is on, that flag is
            ' turned off before Open so the manager opens without it.
            If Not Me.scanDeviceManager.IsTwainAvailable AndAlso Me.scanDeviceManager.IsTwain2Compatible Then
                Me.scanDeviceManager.IsTwain2Compatible = False
            End If
            Me.scanDeviceManager.Open()

            ' An empty saved name always prompts; otherwise the first device whose ProductName
            ' equals it is used, e.g. saved "B" with devices A, B selects index 1, and no match
            ' falls back to the prompt.
            If scannerName = "" Then
                If Not Me.SelectScanner() Then
                    Exit Sub
                End If
            Else
                Dim scannerFound As Boolean = False
                For i As Integer = 0 To Me.scanDeviceManager.Devices.Count - 1
                    If Me.scanDeviceManager.Devices(i).Info.ProductName = scannerName Then
                        Me.scanDeviceManager.Devices.CurrentIndex = i
                        Me.scanDevice = Me.scanDeviceManager.Devices.Current
                        scannerFound = True
                        Exit For
                    End If
                Next
                If Not scannerFound Then
                    If Not Me.SelectScanner() Then
                        Exit Sub
                    End If
                End If
            End If

            ' ScanDocument returns once Acquire starts; the file path is set later by the
            ' ScanCompleted event.
            Me.ScanDocument()
            Me.txtDocumentDescription.Select()
        Catch exTIS As TwainInvalidStateException
            MsgBox("Invalid State: " & exTIS.Message & vbNewLine & exTIS.StackTrace, , "btnSelectFile_ButtonClick")
        Catch ex As System.Exception
            MsgBox(ex.Message & vbNewLine & ex.StackTrace, , "btnSelectFile_ButtonClick")
        End Try
    End Sub

    ''' <summary>
    ''' Editing of the button text is turned back on and the text cleared, undoing what
    ''' ScanFileProcess set.
    ''' </summary>
    Private Sub SelectFileProcess()
        With Me.OpenFileDialog1
            Me.btnSelectFile.Properties.ReadOnly = False
            Me.btnSelectFile.Text = ""
            .InitialDirectory = Me.LastUsedFolder
            .Multiselect = False
            .FileName = ""
            .Filter = "All files (*.*)|*.*"
            .Title = "Please select a file..."
            .SupportMultiDottedExtensions = False
            .ShowReadOnly = False
            .ShowHelp = False
            ' Both conditions are checked: the dialog must return OK and a file name must be set.
            If .ShowDialog = Windows.Forms.DialogResult.OK And Not .FileName = "" Then
                ' The chosen folder is saved to the registry so LastUsedFolder opens there next
                ' time.
                CalteBex.Config.SetRegistryValue("LastUsedFolder", My.Computer.FileSystem.GetFileInfo(.FileName).DirectoryName)
                Me.btnSelectFile.Text = .FileName
                Me.Document.DocumentLocation = .FileName
                ' The description defaults to the bare file name with its extension, e.g. a path
                ' ending in \docs\deed.pdf gives "deed.pdf".
                Me.txtDocumentDescription.Text = My.Computer.FileSystem.GetName(.FileName)
            End If
        End With
    End Sub

    ''' <summary>
    ''' The temp path is a random non-negative integer plus ".pdf" in the user's temp folder, e.g.
    ''' 12345 gives Temp\12345.pdf.
    ''' </summary>
    Private Sub ScanDocument()
        Dim rng As New Random
        Dim randint As Integer = rng.Next
        filename = Path.Combine(
            My.Computer.FileSystem.SpecialDirectories.Temp, randint.ToString & ".pdf")
        With Me.scanDevice
            Try
                .AcquiredImages.Capacity = 1
                .AcquiredImages.AutoClean = True
                .AcquiredImages.PdfMultiPage = True
                .AcquiredImages.PdfImageCompression = Vintasoft.Twain.PdfImageCompression.LosslessFlate
                ' The device is opened before handlers are attached and before Acquire, with
                ' ShowUI so the driver's own dialog drives the scan.
                .Open()
                SubscribeToDeviceEvents()
                .ShowUI = True
                .Acquire()
            Catch ex As Exception
                ' Rethrown so ScanFileProcess's handlers report the error.
                Throw ex
            End Try
        End With
    End Sub

    ''' <summary>
    ''' Stamps PDF metadata (author is the current user, title names the device) and then saves the
    ''' held image at index 0 to the shared temp path.
    ''' </summary>
    Private Sub scanDevice_ImageAcquired(sender As Object, e As Vintasoft.Twain.ImageAcquiredEventArgs)
        Me.scanDevice.AcquiredImages.PdfDocumentInfo.Author = My.MyApplication.CurrentUser.UserFirstLastName
        Me.scanDevice.AcquiredImages.PdfDocumentInfo.Title = "Document acquired from " + Me.scanDevice.Info.ProductName
        Me.scanDevice.AcquiredImages.PdfDocumentInfo.Creator = "Contoso Apps"
        Me.scanDevice.AcquiredImages.PdfDocumentInfo.CreationDate = DateTime.Now
        Me.scanDevice.AcquiredImages.PdfDocumentInfo.ModificationDate = DateTime.Now
        Me.scanDevice.AcquiredImages(0).Save(filename)
    End Sub

    Private Sub scanDevice_ScanCompleted(sender As Object, e As EventArgs)
        Me.ScanCompleted()
    End Sub

    ''' <summary>
    ''' Points the document at the scanned PDF and moves focus to the description, which the user
    ''' still has to fill in, since the scan path sets no default description.
    ''' </summary>
    Private Sub ScanCompleted()
        Me.Document.DocumentLocation = filename
        Me.txtDocumentDescription.Select()
        Me.btnSelectFile.Text = "Scanning complete.. Document acquired"
        Me.CloseDevice()
        Me.UnsubscribeFromDeviceEvents()
    End Sub

    ''' <summary>
    ''' Each handler added here is removed by UnsubscribeFromDeviceEvents; both do nothing when
    ''' there is no device.
    ''' </summary>
    Private Sub SubscribeToDeviceEvents()
        If Not Me.scanDevice Is Nothing Then
            AddHandler Me.scanDevice.ImageAcquired, AddressOf scanDevice_ImageAcquired
            AddHandler Me.scanDevice.ScanCompleted, AddressOf scanDevice_ScanCompleted
            AddHandler Me.scanDevice.UserInterfaceClosed, AddressOf scanDevice_UserInterfaceClosed
            AddHandler Me.scanDevice.ScanCanceled, AddressOf scanDevice_ScanCancelled
            AddHandler Me.scanDevice.ScanFailed, AddressOf scanDevice_ScanFailed
        End If
    End Sub

    ''' <summary>
    ''' Unsubscribes first so no late event reaches the form. The device and manager are closed and
    ''' released only when they are in the Opened state; in any other state the reference is kept.
    ''' </summary>
    Private Sub CloseDevice()
        Me.UnsubscribeFromDeviceEvents()
        If Not IsNothing(Me.scanDevice) _
                    AndAlso Me.scanDevice.State = DeviceState.Opened Then
            Me.scanDevice.Close()
            Me.scanDevice = Nothing
        End If

        If Not IsNothing(Me.scanDeviceManager) _
                    AndAlso Me.scanDeviceManager.State = DeviceManagerState.Opened Then
            Me.scanDeviceManager.Close()
            Me.scanDeviceManager = Nothing
        End If
    End Sub

    Private Sub UnsubscribeFromDeviceEvents()
        If Not Me.scanDevice Is Nothing Then
            RemoveHandler Me.scanDevice.ImageAcquired, AddressOf scanDevice_ImageAcquired
            RemoveHandler Me.scanDevice.ScanCompleted, AddressOf scanDevice_ScanCompleted
            RemoveHandler Me.scanDevice.UserInterfaceClosed, AddressOf scanDevice_UserInterfaceClosed
            RemoveHandler Me.scanDevice.ScanCanceled, AddressOf scanDevice_ScanCancelled
            RemoveHandler Me.scanDevice.ScanFailed, AddressOf scanDevice_ScanFailed
        End If
    End Sub

    ''' <summary>
    ''' Re-enables file choice after the driver dialog closes; if a close was deferred during
    ''' transfer, it is retried now.
    ''' </summary>
    Private Sub scanDevice_UserInterfaceClosed(sender As Object, e As EventArgs)
        CloseDevice()
        Me.btnSelectFile.Text = ""
        Me.btnSelectFile.Properties.ReadOnly = False
        If Me.isFormClosing Then
            Me.Close()
        End If
    End Sub

    ''' <summary>
    ''' Same recovery as a closed driver dialog: release the device, reset the button, and finish a
    ''' pending close.
    ''' </summary>
    Private Sub scanDevice_ScanCancelled(sender As Object, e As EventArgs)
        CloseDevice()
        Me.btnSelectFile.Text = ""
        Me.btnSelectFile.Properties.ReadOnly = False
        If Me.isFormClosing Then
            Me.Close()
        End If
    End Sub

    ''' <summary>
    ''' Shows the driver's error text and resets the button; this handler does not retry a pending
    ''' close.
    ''' </summary>
    Private Sub scanDevice_ScanFailed(sender As Object, e As ScanFailedEventArgs)
        CloseDevice()
        XtraMessageBox.Show(e.ErrorString, "Error scanning document", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Me.btnSelectFile.Text = ""
        Me.btnSelectFile.Properties.ReadOnly = False

    End Sub

    Private Sub btnSelectScanner_Click(sender As Object, e As EventArgs) Handles btnSelectScanner.Click
        ' The button shows the saved scanner name only when a device was actually chosen.
        If Me.SelectScanner() Then
            Me.btnSelectScanner.Text = My.MyApplication.MPS.ScannerName
        End If
    End Sub

    ''' <summary>
    ''' A transfer in progress is cancelled and the close refused, with isFormClosing set so the
    ''' cancel or UI-closed handler closes the form again. Otherwise handlers are detached and held
    ''' images cleared before the device is dropped.
    ''' </summary>
    Private Sub ClientDocumentAdd_FormClosing(sender As Object, e As FormClosingEventArgs) Handles MyBase.FormClosing
        If Not IsNothing(Me.scanDevice) Then
            If Me.scanDevice.State = DeviceState.Transferring OrElse Me.scanDevice.State = DeviceState.TransferReady Then
                Me.scanDevice.CancelTransfer()
                e.Cancel = True
                Me.isFormClosing = True
            Else
                Me.UnsubscribeFromDeviceEvents()
                Me.scanDevice.AcquiredImages.Clear()
                Me.scanDevice = Nothing
            End If
        End If

        If Not IsNothing(Me.scanDeviceManager) Then
            Me.scanDeviceManager = Nothing
        End If
        ' These releases run on every pass through this handler, including one where the close was
        ' refused above.
        Me.Icon = Nothing
        Me.Document = Nothing
        Me.presenter = Nothing
        GC.Collect()
    End Sub

    Private Sub ClientDocumentAdd_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Takes the title from whatever the lookup shows at load time, including a client preset
        ' by the GUID constructor.
        Me._document.ClientName = Me.ddClientList.Text
        Me.Text = "Document - " & Me._document.ClientName
        ' The scanner button keeps its designer text unless a non-empty scanner name was saved.
        If Not IsNothing(My.MyApplication.MPS.ScannerName) AndAlso My.MyApplication.MPS.ScannerName.Length > 0 Then
            Me.btnSelectScanner.Text = My.MyApplication.MPS.ScannerName
        End If

    End Sub

    ''' <summary>
    ''' Reads the folder saved by SelectFileProcess; a null or empty value falls back to My
    ''' Documents.
    ''' </summary>
    Private ReadOnly Property LastUsedFolder As String
        Get
            Dim folder As String = CalteBex.Config.GetRegistryValue("LastUsedFolder")
            If String.IsNullOrEmpty(folder) Then
                Return My.Computer.FileSystem.SpecialDirectories.MyDocuments
            Else
                Return folder
            End If
        End Get
    End Property

    ''' <summary>
    ''' Starts the same scan flow as button index 1 of btnSelectFile.
    ''' </summary>
    Private Sub btnScanDocument_Click(sender As Object, e As EventArgs) Handles btnScanDocument.Click
        ScanFileProcess()
    End Sub

    ''' <summary>
    ''' Opens the same file dialog flow as button index 0 of btnSelectFile.
    ''' </summary>
    Private Sub btnSelectFile1_Click(sender As Object, e As EventArgs) Handles btnSelectFile1.Click
        SelectFileProcess()
    End Sub

    Private Sub ddOwner_Properties_ButtonClick(ByVal sender As Object, ByVal e As ButtonPressedEventArgs) Handles ddOwner.Properties.ButtonClick

        ' The right-kind button clears the owner and closes the popup; saving then stops at the
        ' "Please select an owner" check.
        If e.Button.Kind = DevExpress.XtraEditors.Controls.ButtonPredefines.Right Then
            With DirectCast(sender, DevExpress.XtraEditors.LookUpEdit)
                .CancelPopup()
                .EditValue = Nothing
            End With
        End If

    End Sub
End Class
End Namespace
