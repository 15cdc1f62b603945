' Queues many IHI searches of four kinds, sends them to the batch service in chunks and keeps the
' results for lookup by search id. Each Add method validates the demographics, builds a request
' tagged with a fresh Guid and records which client Guid it belongs to. ExecuteSearch splits the
' queue into chunks no larger than the configured maximum, raises ProgressUpdate before each
' chunk, stores every returned result and then empties the queue. Results stay available through
' GetSearchResult across later runs.
Namespace vellaLix.UI

  Friend Class HIServiceSearchBatch

    'config
    Private _serviceAddress As System.Uri

    Private _vendor As nehta.mcaR3.ConsumerSearchIHIBatchSync.QualifiedId
    Private _individual As nehta.mcaR3.ConsumerSearchIHIBatchSync.QualifiedId
    Private _organisation As nehta.mcaR3.ConsumerSearchIHIBatchSync.QualifiedId
    Private _healthIdentifierQualifier As String
    Private _product As nehta.mcaR3.ConsumerSearchIHIBatchSync.ProductType
    Private _certificateThumbprint As String

    'requests
    Private _searches As List(Of nehta.mcaR3.ConsumerSearchIHIBatchSync.SearchIHIRequestType)
    ''' <summary>
    ''' Cached split of _searches, rebuilt by Chunkify only while _chunksAreDirty is set.
    ''' </summary>
    Private _searchChunks As New List(Of List(Of nehta.mcaR3.ConsumerSearchIHIBatchSync.SearchIHIRequestType))
    ''' <summary>
    ''' Set by every Add method and cleared by Chunkify, so repeated ChunkCount reads do not rebuild
    ''' the chunks.
    ''' </summary>
    Private _chunksAreDirty As Boolean

    'results
    Private _searchResults As Dictionary(Of Guid, HIServiceBatchResult)

    'clientRequests
    Private _clientRequests As Dictionary(Of String, Guid)

    Private _maxRequestsBatchSync As Integer 'number of request to send in each batch

    Private _HIClient As NehtaIHIBatchSyncClientAuditDecorator
    Protected Property HIClient() As NehtaIHIBatchSyncClientAuditDecorator
      Get
        Return _HIClient
      End Get
      Set(ByVal value As NehtaIHIBatchSyncClientAuditDecorator)
        _HIClient = value
      End Set
    End Property

    'events
    Public Event ProgressUpdate(currentIndex As Integer, totalCount As Integer)

    ''' <summary>
    ''' Builds the same identifiers and product description as the single-search base class, but
    ''' from the batch service's types. InitRequests must run before any Add call because it creates
    ''' the queue and the client map.
    ''' </summary>
    Public Sub New(certificateThumbprint As String, hpio As String, hpii As String, operatorId As String, settings As IHIServiceSettings)
      _maxRequestsBatchSync = settings.MaxRequestsBatchSync
      _certificateThumbprint = certificateThumbprint
      With settings
        _serviceAddress = .ServiceAddress
        _healthIdentifierQualifier = .HealthIdentifierQualifier.ToString

        _individual = New nehta.mcaR3.ConsumerSearchIHIBatchSync.QualifiedId
        _individual.id = hpii
        _individual.qualifier = .HPIIQualifier.ToString

        _organisation = New nehta.mcaR3.ConsumerSearchIHIBatchSync.QualifiedId
        _organisation.id = hpio
        _organisation.qualifier = .HPIOQualifier.ToString

        _vendor = New nehta.mcaR3.ConsumerSearchIHIBatchSync.QualifiedId
        _vendor.id = .VendorID
        _vendor.qualifier = .VendorQualifier.ToString

        _product = New nehta.mcaR3.ConsumerSearchIHIBatchSync.ProductType
        _product.platform = .ProductPlatform
        _product.productName = .ProductName
        _product.productVersion = .ProductVersion
        _product.vendor = _vendor
      End With

      InitRequests()
      Dim authCert As System.Security.Cryptography.X509Certificates.X509Certificate2 = MPCertificateUtil.GetCertificateByThumbprint(_certificateThumbprint)
      Dim clientCert As System.Security.Cryptography.X509Certificates.X509Certificate2 = authCert

      ' Results are created once here rather than in InitRequests, so they survive each
      ' ExecuteSearch and accumulate across runs.
      _searchResults = New Dictionary(Of System.Guid, HIServiceBatchResult)

      HIClient = New NehtaIHIBatchSyncClientAuditDecorator(_serviceAddress, _product, _individual, _organisation, operatorId, clientCert, authCert)
    End Sub

    Public ReadOnly Property Count As Integer
      Get
        Return _searches.Count
      End Get
    End Property

    ''' <summary>
    ''' Reading this rebuilds the chunks first if searches were added since the last split.
    ''' </summary>
    Public ReadOnly Property ChunkCount As Integer
      Get
        Chunkify()
        Return _searchChunks.Count
      End Get
    End Property

    ''' <summary>
    ''' Each Add method returns the new search id, which the caller later passes to GetSearchResult
    ''' to fetch that search's outcome.
    ''' </summary>
    Public Function AddDetailedSearch(clientGuid As Guid, firstName As String, lastName As String, dob As Date, sex As String) As Guid
      Try
        Dim searchGuid As Guid = System.Guid.NewGuid

        Dim baseRequest As nehta.mcaR3.ConsumerSearchIHIBatchSync.searchIHI = CreateBaseRequest(firstName, lastName, dob, sex)
        ' The request is queued in _searches under the id string, and that same string keys
        ' _clientRequests below, linking the search to its client Guid.
        Nehta.VendorLibrary.HI.ConsumerSearchIHIBatchSyncExtensions.AddDetailedSearch(_searches, searchGuid.ToString, baseRequest)
        _chunksAreDirty = True

        _clientRequests.Add(searchGuid.ToString, clientGuid)

        Return searchGuid
      Catch ex As Exception
        Throw New Exception("Could not add DVA search", ex)
      End Try
    End Function

    Public Function AddBasicSearch(clientGuid As Guid, firstName As String, lastName As String, dob As Date, sex As String, healthIdentifier As String) As Guid
      Try
        Dim searchGuid As Guid = System.Guid.NewGuid

        Dim baseRequest As nehta.mcaR3.ConsumerSearchIHIBatchSync.searchIHI = CreateBaseRequest(firstName, lastName, dob, sex)
        baseRequest.ihiNumber = _healthIdentifierQualifier & healthIdentifier
        Nehta.VendorLibrary.HI.ConsumerSearchIHIBatchSyncExtensions.AddBasicSearch(_searches, searchGuid.ToString, baseRequest)
        _chunksAreDirty = True

        _clientRequests.Add(searchGuid.ToString, clientGuid)

        Return searchGuid
      Catch ex As Exception
        Throw New Exception("Could not add DVA search", ex)
      End Try
    End Function

    Public Function AddMedicareSearch(clientGuid As Guid, firstName As String, lastName As String, dob As Date, sex As String, medicareNumber As String, medicareIRN As Short) As Guid
      Try
        Dim searchGuid As Guid = System.Guid.NewGuid

        Dim baseRequest As nehta.mcaR3.ConsumerSearchIHIBatchSync.searchIHI = CreateBaseRequest(firstName, lastName, dob, sex)
        'Specific to basic medicare request
        baseRequest.medicareCardNumber = medicareNumber
        If medicareIRN > 0 Then
          baseRequest.medicareIRN = medicareIRN.ToString()
        End If
        Nehta.VendorLibrary.HI.ConsumerSearchIHIBatchSyncExtensions.AddBasicMedicareSearch(_searches, searchGuid.ToString, baseRequest)
        _chunksAreDirty = True

        _clientRequests.Add(searchGuid.ToString, clientGuid)

        Return searchGuid
      Catch ex As Exception
        Throw New Exception("Could not add DVA search", ex)
      End Try
    End Function

    Public Function AddDVASearch(clientGuid As Guid, firstName As String, lastName As String, dob As Date, sex As String, dvaNumber As String) As Guid
      Try
        Dim searchGuid As Guid = System.Guid.NewGuid

        Dim baseRequest As nehta.mcaR3.ConsumerSearchIHIBatchSync.searchIHI = CreateBaseRequest(firstName, lastName, dob, sex)
        'Specific to basic DVA request
        baseRequest.dvaFileNumber = dvaNumber
        Nehta.VendorLibrary.HI.ConsumerSearchIHIBatchSyncExtensions.AddBasicDvaSearch(_searches, searchGuid.ToString, baseRequest)
        _chunksAreDirty = True

        _clientRequests.Add(searchGuid.ToString, clientGuid)

        Return searchGuid
      Catch ex As Exception
        Throw New Exception("Could not add DVA search", ex)
      End Try
    End Function

    ''' <summary>
    ''' Returns Nothing for an id with no stored result, for example one that was queued but not yet
    ''' executed.
    ''' </summary>
    Public Function GetSearchResult(searchId As Guid) As HIServiceBatchResult

      Dim batchResult As HIServiceBatchResult = Nothing
      If _searchResults.ContainsKey(searchId) Then
        batchResult = _searchResults(searchId)
      End If

      Return batchResult

    End Function

    Private Function CreateBaseRequest(firstName As String, lastName As String, dob As Date, sex As String) As nehta.mcaR3.ConsumerSearchIHIBatchSync.searchIHI

      Try

        ' Batch requests require a first name, unlike the single searches, which accept none.
        ValidateDemographicCriteria(firstName, lastName, dob, sex)

        Dim request = New nehta.mcaR3.ConsumerSearchIHIBatchSync.searchIHI
        request.dateOfBirth = dob
        request.givenName = HIServiceHelper.FormatName(firstName)
        request.familyName = HIServiceHelper.FormatName(lastName)
        ' Sex is parsed as given, without uppercasing, so it must match a SexType member name in
        ' its exact case.
        request.sex = CType([Enum].Parse(GetType(nehta.mcaR3.ConsumerSearchIHIBatchSync.SexType), sex), nehta.mcaR3.ConsumerSearchIHIBatchSync.SexType)

        Return request

      Catch ex As Exception
        ' The wrapped message repeats the input values, with the date in general short date and
        ' time form, to show which record failed.
        Throw New Exception(String.Format("Could not create base request using demographic information:  First name='{0}', Last name='{1}', DOB='{2}', Gender='{3}'", firstName, lastName, dob.ToString("g"), sex), ex)
      End Try

    End Function

    ''' <summary>
    ''' All four checks are collected before one exception is thrown, so the message does not say
    ''' which field was missing.
    ''' </summary>
    Private Sub ValidateDemographicCriteria(firstName As String, lastName As String, dob As Date, sex As String)

      Dim valid As Boolean = True
      If String.IsNullOrEmpty(firstName) Then
        valid = False
      End If

      If String.IsNullOrEmpty(lastName) Then
        valid = False
      End If

      ' Comparing to Nothing tests for the default Date, midnight on 1 January 0001; any other
      ' date passes.
      If dob = Nothing Then
        valid = False
      End If

      If String.IsNullOrEmpty(sex) Then
        valid = False
      End If

      If Not valid Then
        Throw New Exception("The demographic critera was not valid")
      End If

    End Sub

    ''' <summary>
    ''' Splits _searches into consecutive ranges of at most _maxRequestsBatchSync requests, keeping
    ''' their order. For example, 250 searches with a maximum of 100 give ranges starting at 0, 100
    ''' and 200, with sizes 100, 100 and 50.
    ''' </summary>
    Private Sub Chunkify()

      If _chunksAreDirty Then

        'clear the current search chucks
        _searchChunks = New List(Of List(Of nehta.mcaR3.ConsumerSearchIHIBatchSync.SearchIHIRequestType))

        Dim searchCount As Integer
        Dim index As Integer
        'go through the searches and create new batches based on the max request number
        Do While index < _searches.Count

          If _searches.Count - index > _maxRequestsBatchSync Then
            searchCount = _maxRequestsBatchSync
          Else
            searchCount = _searches.Count - index
          End If

          ' GetRange copies the range into a new list, so each chunk is a separate list holding
          ' the same request objects.
          _searchChunks.Add(_searches.GetRange(index, searchCount))

          'start at the beginning of the next chunk
          index += _maxRequestsBatchSync

        Loop

        _chunksAreDirty = False

      End If

    End Sub

    ''' <summary>
    ''' Sends every chunk in order through the audited batch client, with the whole client map
    ''' passed alongside each chunk. The Finally block resets the queue whether or not a chunk
    ''' failed, so searches queued before a failure are dropped and must be added again.
    ''' </summary>
    Public Sub ExecuteSearch()

      'chunk the requests
      Try
        Chunkify()

        Dim chunkCount As Integer
        For Each chunk In _searchChunks
          chunkCount += 1
          ' Raised before each chunk is sent, with a 1-based chunk number and the chunk total;
          ' three chunks fire (1,3), (2,3) and (3,3).
          RaiseEvent ProgressUpdate(chunkCount, _searchChunks.Count)

          'execute
          For Each resultItem As nehta.mcaR3.ConsumerSearchIHIBatchSync.SearchIHIResultType In HIClient.SearchIHIBatchSync(chunk, _clientRequests).searchIHIBatchResult
            ' Create a new batch result from the old result type
            Dim batchResult = New HIServiceBatchResult(resultItem)
            ' Add the new result into the results collection
            _searchResults.Add(batchResult.ResultIdentifier, batchResult)
          Next
        Next

      Catch ex As Exception
        ' A ResultIdentifier already present in _searchResults makes Dictionary.Add throw, and
        ' that is wrapped here like any service failure.
        Throw New Exception("Could not perform basic batch search (sync).", ex)
      Finally
        Me.InitRequests()

      End Try
    End Sub

    Private Sub InitRequests()
      _searches = New List(Of nehta.mcaR3.ConsumerSearchIHIBatchSync.SearchIHIRequestType)
      _clientRequests = New Dictionary(Of String, Guid)
    End Sub

  End Class

End Namespace
