''' <summary>
''' Checks whether the appointment update time held in ClientState matches the copy stored in the
''' registry, and copies the in-memory time into the registry when online.
''' </summary>
Public Class AppointmentRefreshRequiredNotifier

    Public Function IsUpToDate() As Boolean
        Dim lastUpdateTimeInReg As String = CalteBex.Config.GetRegistryValue("LastAppointmentUpdateTime")
        Dim lastAppTimeInMemory As Date = ClientState.getLastAppointmentUpdateTime
        Dim lastAppTme As String = CType(lastAppTimeInMemory, String)
        ' An unset time (Date.MinValue) becomes "NA", so it can only match a registry value of
        ' "NA".
        If lastAppTimeInMemory = Date.MinValue Then
            lastAppTme = "NA"
        End If
        Return lastAppTme.Equals(lastUpdateTimeInReg)
    End Function

    Public Sub UpdateRegistryWithLastAppointmentUpdateTime(ByVal Online As Boolean)
        ' Offline calls leave the registry unchanged.
        If Online Then
            Dim lastAppTimeInMemory As DateTime = ClientState.getLastAppointmentUpdateTime
            CalteBex.Config.SetRegistryValue("LastAppointmentUpdateTime", lastAppTimeInMemory.ToString)
        End If
    End Sub

End Class
