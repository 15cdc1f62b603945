''' <summary>
''' What the appointment and the practitioner schedule edit forms have in common: the user, the
''' default status, the working hours and the form refresh calls.
''' </summary>
Public Interface IGenericApptEdit

    ReadOnly Property UserID As Integer
    ReadOnly Property StatusIDDefault As Integer
    ReadOnly Property WorkHoursStartTime As TimeSpan
    ReadOnly Property WorkHoursEndTime As TimeSpan

    Sub UpdateForm()
    Sub UpdateIntervalControls()

End Interface
