' Wraps one entry of an IHI batch search response for the UI. The constructor checks only the
' first service message: if it is Error or Fatal, the result is marked as failed and that
' message's reason is kept. Otherwise an IndividualHealthIdentifier is built when an IHI number
' came back. In both cases the request identifier is parsed into a Guid, so any result can be
' matched to its request.
Imports nehta.mcaR3.ConsumerSearchIHIBatchSync
Imports System.Security.Cryptography.X509Certificates
Imports nehta.mcaR3
Imports System.ServiceModel
Imports System.ServiceModel.Channels
Imports DevExpress.Xpo

Namespace vellaLix.UI
Friend Class HIServiceBatchResult
    Private _HasErrorState As Boolean
    Private _ResultIdentifier As Guid
    Private _HealthIdentifier As IndividualHealthIdentifier
    Private _ErrorMessage As String

    Public Sub New(result As SearchIHIResultType)
        With result.searchIHIResult
            If .serviceMessages IsNot Nothing Then
                If .serviceMessages.serviceMessage.Length > 0 Then
                    ' Warning or informational severities leave the result in a non-error state,
                    ' even when a message is present.
                    If .serviceMessages.serviceMessage(0).severity = SeverityType.Error Or .serviceMessages.serviceMessage(0).severity = SeverityType.Fatal Then
                        _HasErrorState = True
                        _ErrorMessage = .serviceMessages.serviceMessage(0).reason
                    End If
                End If
            End If

            ' This reads the field set just above, so a failed result never carries an identifier;
            ' a success without an IHI number also leaves HealthIdentifier as Nothing.
            If Not HasErrorState Then
                If .ihiNumber IsNot Nothing Then
                    _HealthIdentifier = New IndividualHealthIdentifier(.ihiNumber, .ihiStatus, .ihiRecordStatus)
                End If
            End If

            ' requestIdentifier must be text the Guid constructor accepts, otherwise this throws.
            _ResultIdentifier = New Guid(result.requestIdentifier)

        End With
    End Sub

    Public ReadOnly Property ResultIdentifier As Guid
        Get
            Return _ResultIdentifier
        End Get
    End Property

    Public ReadOnly Property HealthIdentifier As IndividualHealthIdentifier
        Get
            Return _HealthIdentifier
        End Get
    End Property

    Public ReadOnly Property HasErrorState As Boolean
        Get
            Return _HasErrorState
        End Get
    End Property

    Public ReadOnly Property ErrorMessage As String
        Get
            Return _ErrorMessage
        End Get
    End Property

End Class
End Namespace
