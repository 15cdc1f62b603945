' Manages the list of Medicare authorisation groups shown by the view and pushes edits to a remote
' service through Main before saving them locally. The constructor hands the view an XPCollection
' bound to a UnitOfWork, and both are created on first access and reused afterwards. Update sends
' each group to Main, adding groups that have no id and updating the rest, and commits the unit of
' work only if no remote call failed.
Imports DevExpress.Xpo
Imports PelvaRio

Public Class MedicareAuthGroupPresenter

    Private _medicareAuthGroupList As XPCollection(Of Data.MedicareAuthGroup)

    Private _uOW As UnitOfWork
    Private _view As IMedicareAuthGroup
    Public Sub New(ByVal view As IMedicareAuthGroup)
        _view = view
        _view.MedicareAuthGroupList = MedicareAuthGroupList
    End Sub

    Public ReadOnly Property MedicareAuthGroupList As XPCollection(Of Data.MedicareAuthGroup)
        Get
            If IsNothing(_medicareAuthGroupList) Then
                _medicareAuthGroupList = New XPCollection(Of Data.MedicareAuthGroup)(uOW)
            End If
            Return _medicareAuthGroupList
        End Get
    End Property

    Public ReadOnly Property uOW As UnitOfWork
        Get
            If IsNothing(_uOW) Then
                _uOW = New UnitOfWork
            End If
            Return _uOW
        End Get
    End Property

    Public Function Update() As String
        '== Save Med Code Group to claiming.com
        If uOW.TrackingChanges Then
            For Each medicareAuthGroup In MedicareAuthGroupList
                ' A group without an AuthGroupId is added remotely, and an AuthGroupId of -1 on
                ' the returned group marks a failed creation, which stops the loop with a message
                ' naming that group.
                If medicareAuthGroup.AuthGroupId = Nothing Then
                    medicareAuthGroup = Main.AuthGroupAdd(medicareAuthGroup)
                    If medicareAuthGroup.AuthGroupId = -1 Then
                        'failed
                        Return String.Format("Creation of record {0} failed at Claiming.com", medicareAuthGroup.AuthGroupName)
                    End If
                Else
                    Dim result = Main.AuthGroupUpdate(medicareAuthGroup)
                    ' Any reply other than SUCCESS is included in the returned message, and the
                    ' method returns before the commit, so local edits stay pending in the unit of
                    ' work.
                    If result <> "SUCCESS" Then
                        'failed
                        Return String.Format("Update of record {0} failed at Claiming.com" + vbNewLine + "Error: " + result, medicareAuthGroup.AuthGroupName)
                    End If
                End If

            Next
        End If
        'updated claiming.com apps, so ok to save  
        uOW.CommitChanges()
        ' OK is returned only after CommitChanges has finished.
        Return "OK"
    End Function


End Class
