Namespace vellaLix.UI
''' <summary>
''' Asks how often (every so many days) and how many times an appointment is copied forward.
''' </summary>
Public Class AppointmentCopy

    ''' <summary>
    ''' Days between one copy and the next.
    ''' </summary>
    Public ReadOnly Property Duration As Integer
        Get
            Return CInt(seDuration.Value)
        End Get
    End Property

    ''' <summary>
    ''' Number of copies to make.
    ''' </summary>
    Public ReadOnly Property Occurences As Integer
        Get
            Return CInt(seOccurences.Value)
        End Get
    End Property

    Public Sub New(AppointmentStart As Date, Referral As Data.Referral)

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Me.Icon = My.Resources.bpa
        seDuration.Properties.IsFloatValue = False
        seDuration.Properties.MinValue = 0
        seDuration.Properties.MaxValue = 365
        seDuration.Value = 7
        seOccurences.Properties.IsFloatValue = False
        seOccurences.Properties.MinValue = 0
        seOccurences.Properties.MaxValue = 52
        seOccurences.Value = 1
        lblAppointment.Text = String.Format("Copy the appointment of {0:dddd d MMMM yyyy h:mm tt}", AppointmentStart)
        ' The copies keep the appointment's referral.
        If Referral Is Nothing Then
            lblReferral.Text = "No referral"
        Else
            lblReferral.Text = String.Format("Referral of {0:d}", Referral.ReferralDate)
        End If
    End Sub

End Class
End Namespace
