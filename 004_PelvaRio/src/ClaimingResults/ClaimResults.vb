' Holds the claim and verification result shapes, and copies a claim result onto its stored
' history record. ClaimResult carries a claim's status, payment run, transaction id, assessment
' notes and items. UpdateStatus writes these onto the MedicareClaimHistory row whose key is in
' _medicareClaimHistoryGUID, so that property must be set before the call. OPVResult extends OPV
' and always starts with a status whose medicare and dva code/message pairs already exist.
Imports PelvaRio
Namespace Global.ClaimingResults
Public Class errors
    Public Property field As String
    Public Property message As String
End Class
Public Class ClaimResult
    Public Property assessmentNotes As assessmentNote()
    Public Property benefit As benefit
    Public Property claimId As Integer
    Public Property flags As flags
    Public Property items As item()
    Public Property medicareClaimId As String
    Public Property patient As patient
    Public Property patientUpdates As patientupdates
    Public Property paymentRun As String
    Public Property provider As provider
    Public Property status As String
    Public Property timeReceived As String
    Public Property timeSubmitted As String
    Public Property type As String
    Public Property errors As List(Of errors)
    Public Property message As String
    Public Property transactionId As String


    ''' <summary>
    ''' Opens its own unit of work on the default data layer and loads the history row by key. If no
    ''' row exists, it returns without saving anything. New Guid throws when the key string is
    ''' Nothing or not in GUID format.
    ''' </summary>
    Public Sub UpdateStatus()
        Using uow = New DevExpress.Xpo.UnitOfWork(DevExpress.Xpo.XpoDefault.DataLayer)
            Dim ch = uow.GetObjectByKey(Of vellaLix.Data.MedicareClaimHistory)(New Guid(Me._medicareClaimHistoryGUID))
            If IsNothing(ch) Then Exit Sub
            ch.ClaimTransactionID = Me.transactionId
            ch.ClaimStatus = Me.status
            ch.paymentRun = Me.paymentRun
            ch.LastStatusCheck = Now()
            ' The three note fields are cleared before appending, so repeated calls rebuild them
            ' rather than accumulate. Claim-level notes come first, then item-level notes. Each
            ' note adds one CRLF-terminated line to all three fields, so line n of each field
            ' belongs to the same note.
            ch.assessmentNoteAssessor = ""
            ch.assessmentNoteCode = ""
            ch.assessmentNoteNote = ""
            If Not IsNothing(Me.assessmentNotes) Then
                For Each an In Me.assessmentNotes
                    ch.assessmentNoteAssessor += "Claim:" + an.assessor + vbCrLf
                    ch.assessmentNoteCode += "Claim:" + an.code + vbCrLf
                    ch.assessmentNoteNote += "Claim:" + an.note + vbCrLf
                Next

            End If
            If Not IsNothing(Me.items) Then
                For Each i In Me.items
                    If Not IsNothing(i) Then
                        If Not IsNothing(i.assessmentNotes) Then
                            ' An item with an empty or missing note array adds no lines.
                            If i.assessmentNotes.Count > 0 Then
                                For Each an In i.assessmentNotes
                                    ch.assessmentNoteAssessor += "Item:" + an.assessor + vbCrLf
                                    ch.assessmentNoteCode += "Item:" + an.code + vbCrLf
                                    ch.assessmentNoteNote += "Item:" + an.note + vbCrLf
                                Next
                            End If
                        End If
                    End If
                Next
            End If
            'For the moment we only take the first benefit record as the value of the claim
            'in the future there may be more benefits reported if there is part medicare, part dva
            If Not IsNothing(Me.items) AndAlso Not IsNothing(Me.items(0).benefit) AndAlso Me.items(0).benefit.Count > 0 Then
                ' Only the first benefit of the first item is copied. When there is no benefit,
                ' benefitAssessor and benefitBenefitPaid keep whatever values they held before.
                ch.benefitAssessor = Me.items(0).benefit(0).assessor
                ch.benefitBenefitPaid = Me.items(0).benefit(0).benefitPaid
            End If
            ' Nothing reaches the database until this commit, which saves all field changes
            ' together.
            uow.CommitChanges()
        End Using
    End Sub
    ''' <summary>
    ''' Must hold the GUID text of an existing MedicareClaimHistory key for UpdateStatus to find the
    ''' row.
    ''' </summary>
    Public Property _medicareClaimHistoryGUID As String


End Class
Public Class dva
    Public Property code As Integer
    Public Property message As String
End Class
Public Class medicare
    Public Property code As Integer
    Public Property message As String
End Class

Public Class OPVResult
    Inherits OPV
    Public Sub New(VerificationType As String)
        MyBase.New(VerificationType)
        ' Creating status here means status.medicare and status.dva are never Nothing on a new
        ' result, because those properties have New initializers.
        Me.status = New status
    End Sub

    Public Property status As status
    Public Property transmissionId As String
End Class
Public Class status
    Public Property medicare As New medicare
    Public Property dva As New dva
End Class
End Namespace
