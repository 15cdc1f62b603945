' Provides a dialog that times a phone call or other message with a client and records it through
' a ClientPhoneCallPresenter. The form edits one PhoneCall object. A toggle button starts and
' stops a one-second timer, and each tick recomputes the elapsed seconds and shows them. The
' client dropdown writes the selected client into the call. Saving requires a client, stops any
' running timing, copies the notes, hands off to the presenter, closes the form and refreshes an
' open ClientForm's contacts.
Imports vellaLix.MPPresenter
Imports System.ComponentModel
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository

Namespace vellaLix.UI
Public Class ClientPhoneCall
    Implements IClientPhoneCall

#Region "Variables"
    Private presenter As ClientPhoneCallPresenter
    ''' <summary>
    ''' The call record this form fills in with the client, elapsed seconds and notes; the PhoneCall
    ''' property exposes it.
    ''' </summary>
    Private _phoneCall As PhoneCall

    ''' <summary>
    ''' Set each time timing starts; every elapsed value is measured from it.
    ''' </summary>
    Private StartTime As Date
    Private EndTime As Date
#End Region

#Region "Properties"
    Private WithEvents _timer As New Timer
#End Region

    ''' <summary>
    ''' Opens the form for a given call, preselecting its client in the dropdown and putting the
    ''' client's name in the title.
    ''' </summary>
    Public Sub New(ByRef PhoneCall As PhoneCall)
        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        presenter = New ClientPhoneCallPresenter(Me)
        _phoneCall = PhoneCall
        ' 1000 ms, so the elapsed label updates once a second.
        _timer.Interval = 1000
        Me.ddClientList.EditValue = _phoneCall.ClientGUID
        Me.Text = "Phone Call/Other Message - " & _phoneCall.ClientName
        Me.Icon = My.Resources.bpa          'Do not Change 
    End Sub

    Public Sub New()
        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        presenter = New ClientPhoneCallPresenter(Me)
        _phoneCall = New PhoneCall
        _timer.Interval = 1000
        Me.Text = "Phone Call/Other Message - " & "No Client Selected"
        Me.ddClientList.Properties.NullText = "<Select a Client>"
        ' DBNull makes the dropdown show NullText, and EditValueChanged ignores DBNull, so a new
        ' call has no client until the user picks one.
        Me.ddClientList.EditValue = DBNull.Value
    End Sub

    ''' <summary>
    ''' Checked means timing is running; unchecking stores the final elapsed seconds on the call.
    ''' </summary>
    Private Sub btnStartStop_CheckedChanged(sender As Object, e As EventArgs) Handles btnStartStop.CheckedChanged
        If Not btnStartStop.Checked Then
            _timer.Stop()

            EndTime = Now()

            _phoneCall.TimeElapsed = DateDiff(DateInterval.Second, StartTime, EndTime)

            Me.btnStartStop.Text = "Start Call"
            Me.btnStartStop.Image = My.Resources.play_16

        Else
            Me.btnStartStop.Text = "Finish Call"
            Me.btnStartStop.Image = My.Resources.stop_16
            _timer.Start()

            ' Restarting overwrites StartTime, so elapsed time counts from the latest start and
            ' does not add to earlier runs.
            StartTime = Now
        End If
    End Sub

    ''' <summary>
    ''' Derives the elapsed time from StartTime on each tick instead of counting ticks, stores it on
    ''' the call, and pads minutes and seconds below 10 with a zero. For example, 75 s gives Minutes
    ''' 1 and Seconds 15, so "01m:15s", and 7 s gives "00m:07s".
    ''' </summary>
    Private Sub GetElapsedTime()
        _phoneCall.TimeElapsed = DateDiff(DateInterval.Second, StartTime, Now)
        Dim ts As TimeSpan = TimeSpan.FromSeconds(_phoneCall.TimeElapsed)
        Dim timeString As String
        If ts.Minutes < 10 Then
            If ts.Seconds < 10 Then
                timeString = String.Format("0{0:G}" + "m:0{1:G}" + "s", ts.Minutes, ts.Seconds)
            Else
                timeString = String.Format("0{0:G}" + "m:" + "{1:G}" + "s", ts.Minutes, ts.Seconds)
            End If
        Else
            If ts.Seconds < 10 Then
                timeString = String.Format("{0:G}" + "m:0{1:G}" + "s", ts.Minutes, ts.Seconds)
            Else
                timeString = String.Format("{0:G}" + "m:" + "{1:G}" + "s", ts.Minutes, ts.Seconds)
            End If
        End If

        Me.lblElapsed.Text = timeString
        Me.lblElapsed.Refresh()
    End Sub

    Private Sub _timer_Tick(sender As Object, e As EventArgs) Handles _timer.Tick
        GetElapsedTime()
        System.Windows.Forms.Application.DoEvents()
    End Sub

    Private Sub btnCancel_Click(sender As Object, e As EventArgs) Handles btnCancel.Click
        If XtraMessageBox.Show("Close without saving?", "Cancel message", Windows.Forms.MessageBoxButtons.YesNo, Windows.Forms.MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
            Me.Close()
            Me.Dispose()
        End If
    End Sub

    Private Sub btnCloseSave_Click(sender As Object, e As EventArgs) Handles btnCloseSave.Click
        ' Without a client the save stops here and leaves the form open.
        If _phoneCall.ClientGUID = Nothing Then
            XtraMessageBox.Show("Please select Client before save.", "Save message", Windows.Forms.MessageBoxButtons.OK, Windows.Forms.MessageBoxIcon.Information)
            Exit Sub
        End If

        ' If the call is still being timed, it finishes timing the same way the Finish Call button
        ' does.
        If _timer.Enabled Then
            _timer.Stop()

            EndTime = Now()

            _phoneCall.TimeElapsed = DateDiff(DateInterval.Second, StartTime, EndTime)
        End If

        _phoneCall.CallNotes = Me.MemoEdit1.Text

        presenter.SaveCall()
        Me.Close()

        ' Looks up the ClientForm by name and refreshes its contacts only when it is open and has
        ' a client loaded.
        If Not IsNothing(My.Application.OpenForms.Item("ClientForm")) Then
            If Not DirectCast(My.Application.OpenForms.Item("ClientForm"), ClientForm).cControl.Client Is Nothing Then
                DirectCast(My.Application.OpenForms.Item("ClientForm"), ClientForm).cControl.RefreshContacts()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Binds the dropdown with ClientGUID as the value. MPS.ClientNameLastFirst picks the display
    ''' order and shows only the matching name column.
    ''' </summary>
    Public WriteOnly Property ClientList As System.Collections.Generic.ICollection(Of Data.UserVisibleClientList) Implements IClientPhoneCall.ClientList
        Set(value As System.Collections.Generic.ICollection(Of Data.UserVisibleClientList))
            With ddClientList.Properties
                .DataSource = value
                .ValueMember = "ClientGUID"
                If My.MyApplication.MPS.ClientNameLastFirst Then
                    .DisplayMember = "ClientLastFirstName"
                    .Columns("ClientFirstLastName").Visible = False
                    .Columns("ClientLastFirstName").Visible = True
                Else
                    .DisplayMember = "ClientFirstLastName"
                    .Columns("ClientLastFirstName").Visible = False
                    .Columns("ClientFirstLastName").Visible = True
                End If
                .SortColumnIndex = 0
            End With
        End Set
    End Property

    ''' <summary>
    ''' Copies the selection into the call and the title; clearing to DBNull leaves the previous
    ''' client on the call.
    ''' </summary>
    Private Sub ddClientList_EditValueChanged(sender As Object, e As EventArgs) Handles ddClientList.EditValueChanged
        If Not IsDBNull(Me.ddClientList.EditValue) Then
            _phoneCall.ClientGUID = Me.ddClientList.EditValue
            _phoneCall.ClientName = Me.ddClientList.Text
            Me.Text = "Phone Call/Other Message - " & _phoneCall.ClientName
        End If
    End Sub

    Public Property PhoneCall As PhoneCall Implements IClientPhoneCall.PhoneCall
        Get
            Return _phoneCall
        End Get
        Set(value As PhoneCall)
            _phoneCall = value
        End Set
    End Property
End Class
End Namespace
