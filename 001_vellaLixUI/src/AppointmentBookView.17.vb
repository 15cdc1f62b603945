' Opens or archives the secure message file focused in a grid, and sends appointment-change e-mail
' on a background thread, then shows the outcome in an alert. The open handler chooses a viewer
' from the file extension. The archive handler moves the file into an Archive subfolder of the
' incoming folder and renames it rather than overwrite. NotificationBackgroundWorker takes all
' appointment details in its constructor. Run starts the worker, DoWork stores a pipe-delimited
' result in a field, and the completed handler parses that field to build the alert.
Imports System.IO
Imports vellaLix.MPPresenter
Imports vellaLix.Data
Imports PelvaRio
Imports DevExpress.XtraBars
Imports DevExpress.XtraTreeList.Nodes
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraReports.UI
Imports DevExpress.XtraCharts
Imports DevExpress.XtraGrid
Imports DevExpress.XtraScheduler
Imports Newtonsoft.Json
Imports DevExpress.XtraScheduler.Native
Imports DevExpress.XtraBars.Alerter
Imports DevExpress.XtraRichEdit
Imports DevExpress.Xpo
Imports DevExpress.XtraGrid.Views.Grid

Namespace vellaLix.UI
Partial Public Class AppointmentBookView
    Inherits DevExpress.XtraBars.Ribbon.RibbonForm

#Region "Variables/Constants declaration"

    Public Delegate Sub ShowNotifyEventHandler(ByVal Title As String, ByVal Message As String, ByVal BackColor As System.Drawing.Color)
    Public Delegate Sub UpdateSecureMessagingIncomingCount()

#End Region

#Region "Private Methods"

    Private Sub btnOpenSecureMessage_ButtonClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles btnOpenSecureMessage.ButtonClick
        Dim filePath = gvSecureMessages.GetFocusedRowCellValue(colFilePath).ToString

        Dim fileExt As String = My.Computer.FileSystem.GetFileInfo(filePath).Extension
        ' The match is case-sensitive, so an extension such as ".PDF" falls to Case Else and no
        ' viewer opens.
        Select Case fileExt
            Case ".docx", ".doc", ".txt", ".rtf"
                MainForm.LoadLetter(filePath, Guid.Empty)
            Case ".pdf"
                MainForm.LoadPDF(filePath, Guid.Empty)
            Case ".hl7"
                ' The HL7 viewer opens as an MDI child of MainForm, like the letter and PDF views.
                Dim viewer As New MPHL7.HL7Viewer(filePath) With {.MdiParent = MainForm}
                viewer.Show()
            Case Else
                'do nothing
        End Select
    End Sub

    Private Sub repobtnArchive_ButtonClick(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles repobtnArchive.ButtonClick
        ' The Archive folder sits inside the incoming secure-messages folder and is created on
        ' first use, before the user confirms.
        Dim archivedFolderPath = Path.Combine(MPS.SecureMessagesIncomingFolder, "Archive")
        Try
            If Not My.Computer.FileSystem.DirectoryExists(archivedFolderPath) Then My.Computer.FileSystem.CreateDirectory(archivedFolderPath)
            Dim filePath = gvSecureMessages.GetFocusedRowCellValue(colFilePath).ToString
            Dim fileName = My.Computer.FileSystem.GetFileInfo(filePath).Name
            ' The bare name and the extension are kept apart so that a numeric suffix can go
            ' between them when the target name is taken.
            Dim fileNameOnly = Path.GetFileNameWithoutExtension(filePath)
            Dim fileExt = Path.GetExtension(filePath)

            Dim archivedFilePath = Path.Combine(archivedFolderPath, fileName)
            If XtraMessageBox.Show("Move " & fileName & " to the Archive folder?", "Archive File?", MessageBoxButtons.OKCancel, MessageBoxIcon.Question) = Windows.Forms.DialogResult.OK Then
                '----If any file with below name already exists in the Archive folder, increment the file name
                Dim iFile As Integer = 0
                ' The suffix is always built from the original name, so it never stacks. For
                ' example, if report.pdf and report_1.pdf already exist, the file becomes
                ' report_2.pdf.
                Do While My.Computer.FileSystem.FileExists(archivedFilePath)
                    iFile += 1
                    fileName = fileNameOnly & "_" & iFile & fileExt
                    archivedFilePath = Path.Combine(archivedFolderPath, fileName)
                Loop
                ' Nothing moves if the user cancels. The move happens only after a free name is
                ' found.
                My.Computer.FileSystem.MoveFile(filePath, archivedFilePath)
            End If
        Catch ex As Exception
            ' Any failure while creating the folder, reading the path or moving the file is
            ' reported here, and the form carries on.
            XtraMessageBox.Show(ex.Message + vbCrLf + ex.StackTrace, "Error Archiving file", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

#End Region

End Class

#Region "Background Worker Class"
''' <summary>
''' Captures one appointment change and sends its e-mail notification without blocking the form. It
''' is started by Run.
''' </summary>
Public Class NotificationBackgroundWorker

    Private _owner As System.Windows.Forms.Form
    Private _presenter As AppointmentBookPresenter
    Private WithEvents _sendEmailAlertControl As AlertControl
    Private _appointmentChangeType As AppointmentBookPresenter.AppointmentChangeType
    Private _practitioner As Users
    Private _appointmentStart As Date
    Private _appointmentEnd As Date
    Private _clientName As String
    Private _location As String
    Private _sentViaUserName As String
    Private _previousPractitioner As Users
    Private WithEvents _backgroundWorker As ComponentModel.BackgroundWorker
    ''' <summary>
    ''' Holds the outcome as "status|message" (or "error|code|message"). It is written in DoWork and
    ''' read in RunWorkerCompleted, which runs after DoWork ends.
    ''' </summary>
    Private _sendResult As String

    Public Sub New(ByVal owner As Form, ByVal presenter As AppointmentBookPresenter, ByVal sendEmailAlertControl As AlertControl, ByVal appointmentChangeType As AppointmentBookPresenter.AppointmentChangeType, ByVal practitioner As Users, ByVal appointmentStart As DateTime, ByVal appointmentEnd As DateTime, ByVal clientName As String, ByVal location As String, ByVal sentViaUserName As String, ByVal previousPractitioner As Users)
        Me._owner = owner
        Me._presenter = presenter
        Me._sendEmailAlertControl = sendEmailAlertControl
        Me._appointmentChangeType = appointmentChangeType
        Me._practitioner = practitioner
        Me._appointmentStart = appointmentStart
        Me._appointmentEnd = appointmentEnd
        Me._clientName = clientName
        Me._location = location
        Me._sentViaUserName = sentViaUserName
        Me._previousPractitioner = previousPractitioner
    End Sub

    Public Sub Run()
        ' Each Run creates a new worker. Because the field is WithEvents, DoWork and
        ' RunWorkerCompleted attach to that new instance.
        Me._backgroundWorker = New ComponentModel.BackgroundWorker
        Me._backgroundWorker.RunWorkerAsync()
    End Sub


    Private Sub _backgroundWorker_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles _backgroundWorker.DoWork

        'Default return string
        _sendResult = "failed|Email notification failed"

        Try

            ' Start and end are passed as short date plus short time strings. The previous
            ' practitioner is sent as -1 when there is none.
            _sendResult = _presenter.Send_Email_On_AppointmentChange(My.MyApplication.MPS,
                                                                 _appointmentChangeType,
                                                                 _practitioner,
                                                                 String.Format("{0} {1}", _appointmentStart.ToShortDateString(), _appointmentStart.ToShortTimeString()),
                                                                 String.Format("{0} {1}", _appointmentEnd.ToShortDateString(), _appointmentEnd.ToShortTimeString()),
                                                                 _clientName,
                                                                 _location,
                                                                 _sentViaUserName,
                                                                 My.MyApplication.CurrentUser.UserID,
                                                                 If(_previousPractitioner Is Nothing, -1, _previousPractitioner.UserID))
        Catch ex As ComponentModel.Win32Exception
            ' This builds three segments, so itms(1) becomes "Error:   <code>" and the message
            ' moves to itms(2). Exceptions of any other type leave the default "failed" string, so
            ' the alert still reports a failure.
            _sendResult = String.Format("error|Error:   {0}|{1}", ex.ErrorCode, ex.Message)
        End Try

    End Sub

    Private Sub _backgroundWorker_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles _backgroundWorker.RunWorkerCompleted

        'Always see if there is any data to process, even after errors
        If String.IsNullOrEmpty(_sendResult) Then Exit Sub

        ' The completed handler expects at least two segments: the status first and the alert text
        ' second.
        Dim itms() As String = _sendResult.Split("|")

        'Variable Setup
        Dim result As String = itms(0).ToUpper
        ' The status is uppercased, so "failed" and "FAILED" are treated alike. "NOT SENT" shows
        ' no alert, and any other status keeps this default icon.
        Dim _icon As System.Drawing.Bitmap = My.Resources.bpa32

        'Nothing is shown when the notification was not sent
        If result <> "NOT SENT" Then
            'Set icon
            If result = "FAILED" OrElse result = "ERROR" Then
                ' Failures get the error icon. The alert then shows itms(1) as its text and
                ' carries the whole segment array as its tag.
                _icon = My.Resources.data_error
            End If

            'Show the result
            _sendEmailAlertControl.Show(_owner, $"E-mail Notifier ({result})", itms(1), itms(1), _icon, itms)
        End If

    End Sub

End Class
#End Region

End Namespace
