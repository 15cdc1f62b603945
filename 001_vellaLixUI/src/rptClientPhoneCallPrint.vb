' Binds a report to contact rows for one client or one contact, then titles its header with the
' first row's client name before printing.
Imports DevExpress.Xpo

Namespace vellaLix.UI
Public Class rptClientPhoneCallPrint

    Private vw As DevExpress.Xpo.XPView
    Private msgType As MPPresenter.ApplicationEnums.ContactType

    Public Sub New(ByVal contactID As Guid, All As Boolean)
        InitializeComponent()

        Using a As New Data.vwClientPhonePrint
            ' When All is True, contactID is looked up as a client GUID; otherwise as a single
            ' contact's GUID.
            If All Then
                vw = a.GetByClientGUID(contactID)
            Else
                vw = a.GetByContactGUID(contactID)
            End If

            Me.DataSource = vw
        End Using

    End Sub

    Private Sub rptClientPhoneCallPrint_BeforePrint(sender As Object, e As Drawing.Printing.PrintEventArgs) Handles MyBase.BeforePrint
        ' An empty view leaves the header text unchanged, which avoids reading vw(0).
        If vw.Count = 0 Then Exit Sub
        XrHeader.Text = "Contact Report - " & String.Format("{0} {1}", vw(0)("ClientFirstName"), vw(0)("ClientLastName"))
    End Sub

End Class
End Namespace
