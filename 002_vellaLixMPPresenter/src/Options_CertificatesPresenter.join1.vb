Imports DevExpress.Xpo
Imports vellaLix.Data
Imports PelvaRio.ClaimingComAu

Partial Public Class Options_CertificatesPresenter

    ''' <summary>
    ''' Brings the local MedicareAuthGroup rows in line with the auth groups an imported licence
    ''' covers: a group the licence names is added when missing, otherwise its minor id, name and
    ''' active flag are taken from the licence. Groups the licence does not name are left as they are.
    ''' </summary>
    Public Sub UpdateAuthGroupData(ByVal license As MedicareLicense)
        If license Is Nothing OrElse license.authGroupLicenses Is Nothing Then Return
        Using uow As New UnitOfWork(XpoDefault.DataLayer)
            For Each authGroupLicense As AuthGroupLicense In license.authGroupLicenses
                Dim authGroup As MedicareAuthGroup = uow.GetObjectByKey(Of MedicareAuthGroup)(authGroupLicense.id)
                If authGroup Is Nothing Then
                    authGroup = New MedicareAuthGroup(uow)
                    authGroup.AuthGroupId = authGroupLicense.id
                End If
                authGroup.MinorId = authGroupLicense.minorID
                authGroup.AuthGroupName = authGroupLicense.name
                authGroup.AuthGroupActive = authGroupLicense.active
                authGroup.Save()
            Next
            uow.CommitChanges()
        End Using
    End Sub

End Class
