' Simulates HI service replies for conformance test patients, sorts how a returned health
' identifier differs from the one already held, and acts on that result.
' FudgeForSpecialCaseTesting rewrites the returned identifier only when the given name is the test
' marker, picking statuses from digit and letter codes in the family name. CheckForNOCSpecialCases
' compares the original and returned identifiers and yields one NOCSpecialCase value.
' ActionSpecialCase takes that value and either runs a caller-supplied re-verification callback or
' shows a warning box. No state is kept in the class; only the enum value passes from the check to
' the action.
Imports vellaLix.Data

Namespace vellaLix.UI

    ''' <summary>
    ''' Manages Business Rules Special Cases for HI Status and Verifications.
    ''' </summary>
    Public Class HIServiceSpecialCaseManager

        ''' <summary>
        ''' Intercept Handles NoC's special case criteria for HI values returned
        ''' </summary>
        Public Shared Sub FudgeForSpecialCaseTesting(ByVal givenName As String,
                                                     ByVal familyName As String,
                                                     ByVal ihiOriginal As IndividualHealthIdentifier,
                                                     ByRef ihiReturned As IndividualHealthIdentifier)

            ' Local enums start at zero, so any path below that never assigns a status passes the
            ' enum's zero value to the constructor.
            Dim numberStatus As nehta.mcaR3.ConsumerSearchIHI.IHIStatusType
            Dim recordStatus As nehta.mcaR3.ConsumerSearchIHI.IHIRecordStatusType
            ' Starts empty so that identifier stays empty only if no branch sets it, which at the
            ' end turns into a Nothing result.
            Dim identifier As String = ""

            ' When the given name is anything else, ihiReturned is never assigned and the caller's
            ' reference passes through unchanged.
            If givenName = "NOCSpecialCaseTesting" Then

                ' Generic Verified identifier 
                identifier = "8003608000016311"

                ' This branch needs an existing identifier whose 16-character body string is
                ' empty; every other case, including a Nothing original, falls to the family-name
                ' codes.
                If ihiOriginal IsNot Nothing AndAlso _
                            String.IsNullOrEmpty(ihiOriginal.ToString) Then

                    recordStatus = nehta.mcaR3.ConsumerSearchIHI.IHIRecordStatusType.Verified
                    If familyName = "17421" Then
                        numberStatus = nehta.mcaR3.ConsumerSearchIHI.IHIStatusType.Deceased
                    Else
                        numberStatus = nehta.mcaR3.ConsumerSearchIHI.IHIStatusType.Active
                    End If

                Else

                    ' The code checks below are separate If blocks rather than ElseIf, so a family
                    ' name holding several codes gets the assignments of the last matching block.
                    If familyName.Contains("16813") Then
                        ' If they pass no IHI, we return a Verified IHI
                        If ihiOriginal IsNot Nothing Then
                            ' An Active original yields Verified in both branches; only the number
                            ' status tells the two outcomes apart.
                            If ihiOriginal.NumberStatus = nehta.mcaR3.ConsumerSearchIHI.IHIStatusType.Active Then
                                recordStatus = nehta.mcaR3.ConsumerSearchIHI.IHIRecordStatusType.Verified
                                ' if they pass us this one, we return this one unaltered.
                                If ihiOriginal.ToString = "8003608666682794" Then
                                    numberStatus = nehta.mcaR3.ConsumerSearchIHI.IHIStatusType.Active
                                    identifier = "8003608666682794"
                                Else
                                    ' Otherwise, we return a Resolved IHI; provide a new identifier
                                    numberStatus = nehta.mcaR3.ConsumerSearchIHI.IHIStatusType.Resolved
                                    ' This is the specific one for NoC Testing purposes
                                    identifier = "8003608666682794"
                                End If

                                ' If they give us one with status "Resolved", we return
                                ' either no identifier or a Verified one

                            ElseIf ihiOriginal.NumberStatus = nehta.mcaR3.ConsumerSearchIHI.IHIStatusType.Resolved Then
                                ' A Resolved original combined with an "a" in the family name is
                                ' the only path that clears the identifier, so the method returns
                                ' Nothing for it.
                                If familyName.Contains("a") Then
                                    recordStatus = nehta.mcaR3.ConsumerSearchIHI.IHIRecordStatusType.Unverified
                                    numberStatus = nehta.mcaR3.ConsumerSearchIHI.IHIStatusType.Active
                                    identifier = ""
                                Else
                                    recordStatus = nehta.mcaR3.ConsumerSearchIHI.IHIRecordStatusType.Verified
                                    numberStatus = nehta.mcaR3.ConsumerSearchIHI.IHIStatusType.Active
                                    identifier = "8003608666682794"
                                End If
                            End If
                        Else
                            recordStatus = nehta.mcaR3.ConsumerSearchIHI.IHIRecordStatusType.Verified
                            numberStatus = nehta.mcaR3.ConsumerSearchIHI.IHIStatusType.Active
                        End If
                    End If

                    ' This block does not set identifier, so the result keeps the generic
                    ' identifier assigned above, or the one an earlier block set.
                    If familyName.Contains("16814") Then
                        ' If they pass an IHI, we return an unverified IHI
                        If ihiOriginal IsNot Nothing Then
                            recordStatus = nehta.mcaR3.ConsumerSearchIHI.IHIRecordStatusType.Unverified
                            numberStatus = nehta.mcaR3.ConsumerSearchIHI.IHIStatusType.Active
                        Else
                            ' If they pass us unspecified resolve to a verified IHI
                            recordStatus = nehta.mcaR3.ConsumerSearchIHI.IHIRecordStatusType.Verified
                            numberStatus = nehta.mcaR3.ConsumerSearchIHI.IHIStatusType.Active
                        End If
                    End If

                    ' The record status is always Verified here; only the number status varies
                    ' with the letters.
                    If familyName.Contains("16815") Then
                        ' If they pass no IHI, we return a Verified IHI
                        If ihiOriginal Is Nothing Then
                            recordStatus = nehta.mcaR3.ConsumerSearchIHI.IHIRecordStatusType.Verified
                            numberStatus = nehta.mcaR3.ConsumerSearchIHI.IHIStatusType.Active

                            ' If they pass us an Active IHI, then we return a changed
                            ' number status but still a verified record status.
                        Else
                            recordStatus = nehta.mcaR3.ConsumerSearchIHI.IHIRecordStatusType.Verified

                            If ihiOriginal.NumberStatus = nehta.mcaR3.ConsumerSearchIHI.IHIStatusType.Active Then
                                ' The letters are tested in order and each one overwrites the
                                ' last, so "16815ac" ends as Removed and "16815ab" as
                                ' NotSpecified.
                                If familyName.Contains("a") Then
                                    numberStatus = nehta.mcaR3.ConsumerSearchIHI.IHIStatusType.Deceased
                                End If
                                If familyName.Contains("b") Then
                                    numberStatus = nehta.mcaR3.ConsumerSearchIHI.IHIStatusType.NotSpecified
                                End If
                                If familyName.Contains("c") Then
                                    numberStatus = nehta.mcaR3.ConsumerSearchIHI.IHIStatusType.Removed
                                End If
                            End If

                        End If
                    End If

                    ' This mirrors the 16815 block but starts from a Deceased original, so
                    ' "17421a" with a Deceased original comes back Active.
                    If familyName.Contains("17421") Then
                        ' If they pass no IHI, we return a Verified Deceased IHI
                        If ihiOriginal Is Nothing Then
                            recordStatus = nehta.mcaR3.ConsumerSearchIHI.IHIRecordStatusType.Verified
                            numberStatus = nehta.mcaR3.ConsumerSearchIHI.IHIStatusType.Deceased

                            ' If they pass us a Deceased IHI, then return it as Verified
                            ' with a range of different status codes.
                        Else
                            recordStatus = nehta.mcaR3.ConsumerSearchIHI.IHIRecordStatusType.Verified

                            If ihiOriginal.NumberStatus = nehta.mcaR3.ConsumerSearchIHI.IHIStatusType.Deceased Then
                                If familyName.Contains("a") Then
                                    numberStatus = nehta.mcaR3.ConsumerSearchIHI.IHIStatusType.Active
                                End If
                                If familyName.Contains("b") Then
                                    numberStatus = nehta.mcaR3.ConsumerSearchIHI.IHIStatusType.NotSpecified
                                End If
                                If familyName.Contains("c") Then
                                    numberStatus = nehta.mcaR3.ConsumerSearchIHI.IHIStatusType.Removed
                                End If
                            End If

                        End If
                    End If
                End If

                ' An identifier shorter than 16 characters would make the constructor's Substring
                ' throw; every value assigned above is 16 digits, so its qualifier part ends up
                ' empty.
                If String.IsNullOrEmpty(identifier) Then
                    ihiReturned = Nothing
                Else
                    ihiReturned = New IndividualHealthIdentifier(identifier, numberStatus, recordStatus)
                End If

            End If
        End Sub

        ''' <summary>
        ''' Check if NOC Handling of Special Cases is relevant in the calling logic
        ''' </summary>
        Public Shared Function CheckForNOCSpecialCases(ByVal ihiOriginal As IndividualHealthIdentifier,
                                                       ByVal ihiReturned As IndividualHealthIdentifier) As NOCSpecialCase

            ' Every check below is a separate If that overwrites specialCase, so the last matching
            ' rule wins: a deceased status change outranks a number status change, then
            ' unverified, then failed re-verification, then a resolved re-verify.
            Dim specialCase As NOCSpecialCase = NOCSpecialCase.None

            ' A Nothing original always yields None, whatever was returned.
            If ihiOriginal IsNot Nothing Then

                ' Matches a reply that carries a different identifier with Verified record and
                ' Resolved number status. For example, an original Active identifier passed to the
                ' 16813 test path returns the fixed identifier as Resolved, so the result is
                ' ReVerifyResolvedIHI.
                If ihiReturned IsNot Nothing AndAlso ihiReturned.ToString <> ihiOriginal.ToString AndAlso _
                       ihiReturned.RecordStatus = nehta.mcaR3.ConsumerSearchIHI.IHIRecordStatusType.Verified AndAlso _
                             ihiReturned.NumberStatus = nehta.mcaR3.ConsumerSearchIHI.IHIStatusType.Resolved Then
                    specialCase = NOCSpecialCase.ReVerifyResolvedIHI
                End If

                ' Fires when the held identifier is already Verified and Resolved and the reply is
                ' missing or not Verified.
                If ihiOriginal.RecordStatus = nehta.mcaR3.ConsumerSearchIHI.IHIRecordStatusType.Verified AndAlso _
                            ihiOriginal.NumberStatus = nehta.mcaR3.ConsumerSearchIHI.IHIStatusType.Resolved Then
                    If ihiReturned Is Nothing OrElse ihiReturned.RecordStatus <> nehta.mcaR3.ConsumerSearchIHI.IHIRecordStatusType.Verified Then
                        specialCase = NOCSpecialCase.AlertReVerificationOfResolvedIHIFailed
                    End If
                End If

                ' Requires the same identifier body, so a change of identifier never counts as
                ' AlertUnverified.
                If ihiReturned IsNot Nothing AndAlso _
                        ihiOriginal.RecordStatus = nehta.mcaR3.ConsumerSearchIHI.IHIRecordStatusType.Verified AndAlso _
                              ihiReturned.RecordStatus = nehta.mcaR3.ConsumerSearchIHI.IHIRecordStatusType.Unverified AndAlso _
                                            ihiReturned.ToString = ihiOriginal.ToString Then
                    specialCase = NOCSpecialCase.AlertUnverified
                End If

                ' Example: original Verified/Active and returned Verified/Deceased with the same
                ' identifier gives AlertNumberStatusChanged; the next rule does not match, because
                ' it needs a Deceased original.
                If ihiReturned IsNot Nothing AndAlso _
                        ihiOriginal.RecordStatus = nehta.mcaR3.ConsumerSearchIHI.IHIRecordStatusType.Verified AndAlso _
                              ihiReturned.RecordStatus = nehta.mcaR3.ConsumerSearchIHI.IHIRecordStatusType.Verified AndAlso _
                                          ihiOriginal.NumberStatus = nehta.mcaR3.ConsumerSearchIHI.IHIStatusType.Active AndAlso _
                                          ihiOriginal.NumberStatus <> ihiReturned.NumberStatus AndAlso _
                                          ihiReturned.ToString = ihiOriginal.ToString Then
                    specialCase = NOCSpecialCase.AlertNumberStatusChanged
                End If

                ' Same shape as the rule above but starting from Deceased, so with a Deceased
                ' original and any changed status this one sets the result last.
                If ihiReturned IsNot Nothing AndAlso _
                        ihiOriginal.NumberStatus = nehta.mcaR3.ConsumerSearchIHI.IHIStatusType.Deceased AndAlso _
                        ihiOriginal.RecordStatus = nehta.mcaR3.ConsumerSearchIHI.IHIRecordStatusType.Verified AndAlso _
                                    ihiReturned.RecordStatus = nehta.mcaR3.ConsumerSearchIHI.IHIRecordStatusType.Verified AndAlso _
                                      ihiOriginal.NumberStatus <> ihiReturned.NumberStatus AndAlso _
                                      ihiReturned.ToString = ihiOriginal.ToString Then
                    specialCase = NOCSpecialCase.AlertDeceasedStatusChanged
                End If

            End If

            ' Record status matters only in the comparisons above; the qualifier never takes part,
            ' because ToString returns the 16-character body.
            Return specialCase

        End Function

        ''' <summary>
        ''' Enumeration of Special Cases for the HI Service information, 
        ''' and to action back on the flagged special case.
        ''' </summary>
        Public Enum NOCSpecialCase
            None = 0
            ReVerifyResolvedIHI = 1
            AlertReVerificationOfResolvedIHIFailed = 2
            AlertUnverified = 3
            AlertNumberStatusChanged = 4
            AlertDeceasedStatusChanged = 5
        End Enum

        ''' <summary>
        ''' Actions specific information back to the client.
        ''' </summary>
        ''' <param name="ihi">Identifier of the special case concerned.</param>
        ''' <param name="specialCase">Specific enumerated case concerned.</param>
        Public Shared Sub ActionSpecialCase(
            ByVal ihi As IndividualHealthIdentifier,
            ByVal specialCase As NOCSpecialCase,
            ByVal ReVerifyResolvedIHIAction As System.Action)

            Dim message As String = Nothing
            ' Any failure inside, including a Nothing callback or a Nothing ihi on the failed
            ' re-verification case, is rethrown wrapped with the case value in its message.
            Try
                Select Case specialCase

                    Case NOCSpecialCase.ReVerifyResolvedIHI
                        ' Only this case runs code supplied by the caller, and it shows no
                        ' message.
                        ReVerifyResolvedIHIAction.Invoke()

                    Case NOCSpecialCase.AlertReVerificationOfResolvedIHIFailed
                        message = "A new health identifier '" + ihi.ToString + "' was returned from the HI service with resolved status. However verification " & vbNewLine & _
                            "of this health identifier has subsequently failed. " & vbNewLine & vbNewLine & _
                            "The previous health identifier will be moved to the historical record with status 'Resolved'."

                    Case NOCSpecialCase.AlertUnverified
                        message = "The health identifier status has changed to 'Unverified' and will not be saved."

                    Case NOCSpecialCase.AlertNumberStatusChanged
                        ' For a number status change, a message appears only when the new status
                        ' is Deceased, NotSpecified or Removed; a change to any other status stays
                        ' silent.
                        If ihi IsNot Nothing AndAlso (ihi.NumberStatus = nehta.mcaR3.ConsumerSearchIHI.IHIStatusType.Deceased Or ihi.NumberStatus = nehta.mcaR3.ConsumerSearchIHI.IHIStatusType.NotSpecified Or ihi.NumberStatus = nehta.mcaR3.ConsumerSearchIHI.IHIStatusType.Removed) Then
                            message = "The health identifier status has changed to '" + CType(ihi.NumberStatus, nehta.mcaR3.ConsumerSearchIHI.IHIStatusType).ToString + "'."
                        End If

                    Case NOCSpecialCase.AlertDeceasedStatusChanged
                        If ihi IsNot Nothing AndAlso (ihi.NumberStatus = nehta.mcaR3.ConsumerSearchIHI.IHIStatusType.Active Or ihi.NumberStatus = nehta.mcaR3.ConsumerSearchIHI.IHIStatusType.NotSpecified Or ihi.NumberStatus = nehta.mcaR3.ConsumerSearchIHI.IHIStatusType.Removed) Then
                            message = "The health identifier status has changed to '" + CType(ihi.NumberStatus, nehta.mcaR3.ConsumerSearchIHI.IHIStatusType).ToString + "'."
                        End If


                End Select

                ' None, the callback case, and status changes outside the listed values leave
                ' message empty, so no box appears.
                If Not String.IsNullOrEmpty(message) Then
                    DevExpress.XtraEditors.XtraMessageBox.Show(message, "HI Service Alert", Windows.Forms.MessageBoxButtons.OK, Windows.Forms.MessageBoxIcon.Exclamation)
                End If

            Catch ex As Exception
                Throw New Exception("Could not execute special case " & specialCase, ex)
            End Try


        End Sub

    End Class

End Namespace
