' Sends an appointment-change e-mail without blocking the UI, then reports the outcome in an alert
' popup. The constructor captures every appointment detail up front, and Run starts a new
' BackgroundWorker. Its DoWork handler calls the presenter and stores a pipe-delimited status
' string in _sendResult, which the completion handler later splits. The first field of that string
' picks the icon and decides whether anything is shown at all.
Imports System.ComponentModel
Imports DevExpress.XtraBars.Alerter
Imports vellaLix.MPPresenter
Imports vellaLix.Data
Imports System.Drawing

Namespace vellaLix.UI
Public Class NotificationBackgroundWorker
	Private _owner As Form
	Private _presenter As AppointmentBookPresenter
	Private WithEvents _sendEmailAlertControl As AlertControl
	Private _appointmentChangeType As AppointmentBookPresenter.AppointmentChangeType
	Private _practitioner As Users
	Private _appointmentStart As DateTime
	Private _appointmentEnd As DateTime
	Private _clientName As String
	Private _location As String
	Private _sentViaUserName As String
	Private _previousPractitioner As Users
	Private WithEvents _backgroundWorker As BackgroundWorker
	Private _sendResult As String

	Public Sub New(ByVal owner As Form, ByVal presenter As AppointmentBookPresenter, ByVal sendEmailAlertControl As AlertControl, ByVal appointmentChangeType As AppointmentBookPresenter.AppointmentChangeType, ByVal practitioner As Users, ByVal appointmentStart As DateTime, ByVal appointmentEnd As DateTime, ByVal clientName As String, ByVal location As String, ByVal sentViaUserName As String, ByVal previousPractitioner As Users)
		_owner = owner
		_presenter = presenter
		_sendEmailAlertControl = sendEmailAlertControl
		_appointmentChangeType = appointmentChangeType
		_practitioner = practitioner
		_appointmentStart = appointmentStart
		_appointmentEnd = appointmentEnd
		_clientName = clientName
		_location = location
		_sentViaUserName = sentViaUserName
		_previousPractitioner = previousPractitioner
	End Sub

	Public Sub Run()
		_backgroundWorker = New BackgroundWorker()
		_backgroundWorker.RunWorkerAsync()
	End Sub

	Private Sub _backgroundWorker_DoWork(ByVal sender As Object, ByVal e As DoWorkEventArgs) Handles _backgroundWorker.DoWork
		' Preset to a failure status so that if the send throws something other than
		' Win32Exception, completion still reports "FAILED".
		_sendResult = "failed|Email notification failed"
		Try
			_sendResult = _presenter.Send_Email_On_AppointmentChange(My.MyApplication.MPS, _appointmentChangeType, _practitioner, $"{_appointmentStart.ToShortDateString()} {_appointmentStart.ToShortTimeString()}", $"{_appointmentEnd.ToShortDateString()} {_appointmentEnd.ToShortTimeString()}", _clientName, _location, _sentViaUserName, My.MyApplication.CurrentUser.UserID, _previousPractitioner)
		Catch w As Win32Exception
			' Produces "error|Error:   <code>|<message>", so the alert text shows the code while
			' the message only travels in the tag array.
			_sendResult = $"error|Error:   {w.ErrorCode}|{w.Message}"
		End Try
	End Sub

	''' <summary>
	''' Reads _sendResult written by DoWork. BackgroundWorker raises this after DoWork ends, which
	''' orders the read after the write.
	''' </summary>
	Private Sub _backgroundWorker_RunWorkerCompleted(ByVal sender As Object, ByVal e As RunWorkerCompletedEventArgs) Handles _backgroundWorker.RunWorkerCompleted
		If Not String.IsNullOrEmpty(_sendResult) Then
			Dim result() As String = _sendResult.Split("|"c)
			Dim image As Bitmap = My.Resources.bpa32
			' The comparison is case-insensitive. "failed" and "error" switch to the data_error
			' icon, and any other status keeps bpa32.
			Select Case result(0).ToUpper
				Case "NOT SENT"
					'do nothing
				Case "FAILED", "ERROR"
					image = My.Resources.data_error
				Case Else
				'do nothing
			End Select
			If Not result(0).ToUpper() = "NOT SENT" Then
				' result(1) serves as both caption and text, and the whole split array is passed
				' as the alert's tag.
				_sendEmailAlertControl.Show(_owner, $"E-mail Notifier ({result(0).ToUpper()})", result(1), result(1), image, result)
			End If
		End If
	End Sub
End Class
End Namespace
