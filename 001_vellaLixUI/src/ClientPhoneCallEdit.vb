Imports vellaLix.MPPresenter
Imports DevExpress.XtraEditors

Namespace vellaLix.UI
''' <summary>
''' Edits a phone call or other message already kept in the client's contacts. A phone call
''' (IsMessage False) can time more call minutes; a message has notes only. Returns OK once saved.
''' </summary>
Public Class ClientPhoneCallEdit
    Implements IClientPhoneCall

    Private presenter As ClientPhoneCallPresenter
    Private _phoneCall As PhoneCall
    Private StartTime As Date

    Public Sub New(ByVal PhoneCall As PhoneCall, ByVal IsMessage As Boolean)

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        presenter = New ClientPhoneCallPresenter(Me)
        _phoneCall = PhoneCall
        ' Only the notes of the call are edited, so the time already kept is not counted again.
        _phoneCall.TimeElapsed = 0
        Me.ddClientList.EditValue = _phoneCall.ClientGUID
        Me.ddClientList.Properties.ReadOnly = True
        Me.txtCallNotes.Text = _phoneCall.CallNotes
        Me.lblElapsed.Visible = Not IsMessage
        Me.btnStartStop.Visible = Not IsMessage
        Me.Text = If(IsMessage, "Other Message - ", "Phone Call - ") & _phoneCall.ClientName
        Me.Icon = My.Resources.bpa
    End Sub

    Private Sub btnStartStop_Click(sender As Object, e As EventArgs) Handles btnStartStop.Click
        If tmrCall.Enabled Then
            tmrCall.Stop()
            _phoneCall.TimeElapsed = DateDiff(DateInterval.Second, StartTime, Now)
            btnStartStop.Text = "Start Call"
        Else
            StartTime = Now.AddSeconds(-_phoneCall.TimeElapsed)
            tmrCall.Start()
            btnStartStop.Text = "Finish Call"
        End If
    End Sub

    Private Sub tmrCall_Tick(sender As Object, e As EventArgs) Handles tmrCall.Tick
        _phoneCall.TimeElapsed = DateDiff(DateInterval.Second, StartTime, Now)
        Dim ts As TimeSpan = TimeSpan.FromSeconds(_phoneCall.TimeElapsed)
        lblElapsed.Text = String.Format("{0:00}m:{1:00}s", Math.Floor(ts.TotalMinutes), ts.Seconds)
    End Sub

    Private Sub btnSave_Click(sender As Object, e As EventArgs) Handles btnSave.Click
        If tmrCall.Enabled Then
            tmrCall.Stop()
            _phoneCall.TimeElapsed = DateDiff(DateInterval.Second, StartTime, Now)
        End If
        _phoneCall.CallNotes = txtCallNotes.Text
        presenter.SaveCall()
        Me.DialogResult = DialogResult.OK
    End Sub

    Private Sub btnCancel_Click(sender As Object, e As EventArgs) Handles btnCancel.Click
        tmrCall.Stop()
    End Sub

    Public WriteOnly Property ClientList As ICollection(Of Data.UserVisibleClientList) Implements IClientPhoneCall.ClientList
        Set(value As ICollection(Of Data.UserVisibleClientList))
            With ddClientList.Properties
                .DataSource = value
                .ValueMember = "ClientGUID"
                .DisplayMember = If(My.MyApplication.MPS.ClientNameLastFirst, "ClientLastFirstName", "ClientFirstLastName")
            End With
        End Set
    End Property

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
