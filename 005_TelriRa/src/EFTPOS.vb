Imports Tyro.Integ.Domain
Imports Tyro.Integ

''' <summary>
''' Purchase and Refund store the type, GUIDs and payment details on the instance, and
''' TransactionCompleted reads them back later. Starting a second request before the first
''' completes overwrites what gets saved.
''' </summary>
Public Class EFTPOS

    ' -----------------------------------------------------------------------------
    ' If you are creating a web interface with multiple users this will mean 
    ' you should have many instances of EFTPOS.vb, which will mean you should not 
    ' have any code in module scope.
    '
    Private ReadOnly _posInfo As POSInformation

    ' If you have a UI to draw in regards to the integration you can implement the ITyro interface here to update the UI
    Private ReadOnly _tyroUILink As ITyro

    ' After an event completes the adapter should be set to nothing. This way in a web environment when each
    ' instance of this class is retired because of a post-back the UnitOfWork will still exist and will be garbage
    ' collected. Alternatively, an instance will still be around causing Tyro UAT note: "ILink instance already 
    ' exists.. try again later."
    ' -----------------------------------------------------------------------------
    Dim _adapter As TerminalAdapter

    ''' <summary>
    ''' Hidden so every instance has a UI link, which the handlers call without checks.
    ''' </summary>
    Private Sub New()
    End Sub

    Public Sub New(TyroUILink As ITyro)
        _posInfo = New POSInformation("symeLin", "MelreLio", "5.0", TyroUILink.SiteReference)
        _tyroUILink = TyroUILink
    End Sub

    ''' <summary>
    ''' Reading this after it was set to Nothing builds a new adapter and subscribes the three
    ''' handlers to it.
    ''' </summary>
    Private Property adapter As TerminalAdapter
        Get
            If _adapter Is Nothing Then
                _adapter = New TerminalAdapter(_posInfo)

                ' Subscribe to events
                AddHandler _adapter.ReceiptReturned, Sub(receipt As Receipt) ReceiptReturned(receipt)
                AddHandler _adapter.ErrorOccured, Sub(err As Domain.Error) ErrorOccured(err)
                AddHandler _adapter.TransactionCompleted, Sub(transaction As Domain.Transaction) TransactionCompleted(transaction)
            End If

            Return _adapter
        End Get
        Set(value As TerminalAdapter)
            _adapter = value
        End Set
    End Property

    ' Receipt returns as a domain object, extract receipttext, then do with it what you will
    ' (print, save to database, draw on a UI..)
    Private Sub ReceiptReturned(receipt As Receipt)
        _tyroUILink.TyroReceipt(receipt.Text)
    End Sub

    ' Error returns as a domain object, exract the error message and the state of the terminal
    Private Sub ErrorOccured(err As Domain.Error)
        _tyroUILink.TyroError(String.Format("ERROR: {0} {2}Transaction Started: {1}",
                                            err.ErrorMessage, err.TransactionStarted, System.Environment.NewLine))
    End Sub

    Public Sub VersionNumber()
        _tyroUILink.Version(String.Format("Version Number: {0}.{1}.{2}",
                                                adapter.VersionNumberMajor, adapter.VersionNumberMinor, adapter.VersionNumberPatch))
    End Sub

    ' Transaction is a completed transaction returned from the backend (after the Tyro has processed the request)
    Private Sub TransactionCompleted(transaction As Domain.Transaction)
        ' Extract the properties used for the end user
        _tyroUILink.TyroTransactionCompleted(transaction.Result, String.Format("Status: {0} {2}Result: {1} {2}Authorisation Code: {3} {2}Transaction Reference: {4} {2}Card Type: {5} {2}Generated TransactionID: {6}",
                                                        transaction.Status, transaction.Result, System.Environment.NewLine, transaction.AuthorisationCode, transaction.ReferenceNumber, transaction.CardType, transaction.ID))

        ' ########################################
        ' Ending with extracting values from transaction and store the values to the database

        Dim _UnitOfWork = New DevExpress.Xpo.UnitOfWork(DevExpress.Xpo.XpoDefault.DataLayer) 'added for Xpo data

        Dim _EFTPOS = New vellaLix.Data.EFTPOSData(_UnitOfWork) 'New created class to update eftpos table

        _EFTPOS.ID = transaction.ID
        _EFTPOS.Status = transaction.Status
        _EFTPOS.Result = transaction.Result
        _EFTPOS.AuthorisationCode = transaction.AuthorisationCode
        _EFTPOS.ReferenceNumber = transaction.ReferenceNumber
        _EFTPOS.CardType = transaction.CardType
        ' TType, fGLGUID, fClientGUID and PaymentDetails come from the latest Purchase or
        ' Refund on this instance.
        _EFTPOS.TransactionType = TType
        ' Local machine time when the completion is handled, not a terminal time.
        _EFTPOS.TransactionDateTime = Now
        ' Only these two exact results assign the GL link; any other result is saved with the
        ' client but no GLGUID assigned.
        If _EFTPOS.Result = "SUCCESS" OrElse _EFTPOS.Result = "APPROVED" Then
            _EFTPOS.GLGUID = fGLGUID
        End If
        _EFTPOS.ClientGUID = fClientGUID
        _EFTPOS.TerminalID = PaymentDetails.TID
        _EFTPOS.MerchantID = PaymentDetails.MID
        ' Saves Amount as given, not the cents sent to the terminal; cash out is not saved.
        _EFTPOS.Amount = PaymentDetails.Amount
        ' Clears only the local variable; the record was created in _UnitOfWork, which
        ' CommitChanges writes.
        _EFTPOS = Nothing

        _UnitOfWork.CommitChanges()

        ' Reached only if the commit succeeds.
        adapter = Nothing
    End Sub


    ''' <summary>
    ''' Returns the answer to starting the purchase; the outcome arrives later through
    ''' TransactionCompleted. GLRecord and its Client must be set or this throws.
    ''' </summary>
    Public Function Purchase(PayDetails As vellaLix.Data.PaymentDetails) As Boolean

        TType = "p"
        PaymentDetails = PayDetails
        fGLGUID = PaymentDetails.GLRecord.GLGUID
        fClientGUID = PaymentDetails.GLRecord.Client.ClientGUID
        ' The Tyro Integration expects whole numbers
        ' Convert the decimal amount to a whole number by 
        ' multiplying it by 100 and convert the result to an integer (type of System.Int32)
        Dim amount = Convert.ToInt32(Double.Parse(PaymentDetails.Amount) * 100)
        ' Both strings parse with the current culture, and an empty CashOut throws, so pass
        ' "0" for none. Example: "12.34" gives 1234; Convert.ToInt32 rounds to the nearest
        ' integer and throws above Int32.MaxValue.
        Dim cashOut = Convert.ToInt32(Double.Parse(PaymentDetails.CashOut) * 100)

        ' Drops any earlier adapter so the call below gets a new one with fresh handlers.
        adapter = Nothing
        Return adapter.PurchaseMidTid(PayDetails.MID, PayDetails.TID, amount, cashOut)

    End Function

    Public Function Refund(PayDetails As vellaLix.Data.PaymentDetails) As Boolean

        TType = "r"
        PaymentDetails = PayDetails
        fGLGUID = PaymentDetails.GLRecord.GLGUID
        fClientGUID = PaymentDetails.GLRecord.Client.ClientGUID
        ' The Tyro Integration expects whole numbers
        ' Convert the decimal amount to a whole number by 
        ' multiplying it by 100 and convert the result to an integer (type of System.Int32)
        Dim amount = Convert.ToInt32(Double.Parse(PayDetails.Amount) * 100)

        adapter = Nothing
        Return adapter.RefundMidTid(PayDetails.MID, PayDetails.TID, amount)

    End Function


    Public Property fGLGUID As Guid

    Public Property fClientGUID As Guid

    Public Property TType As String

    Private Property fAmount As Double

    Private Property PaymentDetails As vellaLix.Data.PaymentDetails

End Class
