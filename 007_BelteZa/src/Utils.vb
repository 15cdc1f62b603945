' Looks up one appointment's date by its GUID, using a short-lived XPO session on the default data
' layer. It returns the date from the first matching view row. When nothing matches it returns
' Nothing, which for a DateTime is DateTime.MinValue.
Imports DevExpress.Xpo
Imports vellaLix.Data

Friend Module Utils
    Public Function GetAppointmentDate(AppointmentGUID As Guid) As DateTime
        Using uow = New Session(XpoDefault.DataLayer)
            Dim xpvAppt As New XPView(uow, GetType(Appointments))

            xpvAppt.CriteriaString = String.Format("AppointmentGUID = '{0}'", AppointmentGUID)
            xpvAppt.Properties.AddRange({New ViewProperty("AppointmentGUID", SortDirection.None, "[AppointmentGUID]", False, True),
                                       New ViewProperty("AppointmentDate", SortDirection.None, "[AppointmentDate]", False, True)})
            If xpvAppt.Count > 0 Then
                Return CDate(xpvAppt(0)("AppointmentDate"))
            End If
            Return Nothing
        End Using
    End Function
End Module
