Imports System.IO
Imports System.Net
Imports System.Xml.Linq
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo

''' <summary>
''' How an import ended. None means the latest file was downloaded and its items imported.
''' </summary>
Public Enum ImportResult
    None = 0
    NoFileFound = 1
    DownloadFailed = 2
    InvalidFile = 3
End Enum

''' <summary>
''' A schedule-fee import: finds the latest fee file on the practice's FTP site, imports its items
''' and applies the fees to the products and services.
''' </summary>
Public Interface IUpdater
    Event ProgressUpdated(ByVal message As String)
    ReadOnly Property LatestFile As String
    ReadOnly Property ImportedLines As Integer
    ReadOnly Property FileDate As String
    Function Process() As ImportResult
    Function UpdateItems() As Integer
End Interface

''' <summary>
''' The fee files sit in a folder per import type on the FTP site (ftp://site/MBS/, ftp://site/DVA/),
''' one per schedule, named after the month it starts: "July 2026.xml". Each holds one Data element
''' per item whose child elements are named as the item's fields. A file:// address is read the same
''' way from a local folder.
''' </summary>
Public MustInherit Class UpdaterBase
    Implements IUpdater

    Public Event ProgressUpdated(ByVal message As String) Implements IUpdater.ProgressUpdated

    Private ReadOnly _site As String
    Private ReadOnly _credentials As NetworkCredential
    Private _latestFile As String
    Protected _importedLines As Integer

    Protected Sub New(ByVal siteAddress As String, ByVal userName As String, ByVal password As String)
        _site = If(siteAddress, "").TrimEnd("/"c)
        _credentials = New NetworkCredential(userName, password)
    End Sub

    ''' <summary>"MBS" or "DVA": the folder on the site and the ImportType of the history.</summary>
    Protected MustOverride ReadOnly Property ImportType As String
    ''' <summary>Stores one item of the file; returns False when the element is not an item.</summary>
    Protected MustOverride Function ImportItem(ByVal uow As UnitOfWork, ByVal data As XElement) As Boolean
    ''' <summary>Applies the imported fees to the products and services; returns how many changed.</summary>
    Protected MustOverride Function ApplyFees(ByVal uow As UnitOfWork) As Integer

    Private ReadOnly Property FolderUri As String
        Get
            Return _site & "/" & ImportType & "/"
        End Get
    End Property

    Protected Sub ReportProgress(ByVal message As String)
        RaiseEvent ProgressUpdated(message)
    End Sub

    ''' <summary>
    ''' The name (without ".xml") of the newest fee file on the site, e.g. "July 2026"; an empty
    ''' string when there is none.
    ''' </summary>
    Public ReadOnly Property LatestFile As String Implements IUpdater.LatestFile
        Get
            If IsNothing(_latestFile) Then
                _latestFile = ""
                Dim newest As Date = Date.MinValue
                For Each name In ListFiles()
                    Dim month As Date
                    If Date.TryParseExact(Path.GetFileNameWithoutExtension(name), "MMMM yyyy", Globalization.CultureInfo.CurrentCulture, Globalization.DateTimeStyles.None, month) AndAlso month > newest Then
                        newest = month
                        _latestFile = Path.GetFileNameWithoutExtension(name)
                    End If
                Next
            End If
            Return _latestFile
        End Get
    End Property

    Public ReadOnly Property ImportedLines As Integer Implements IUpdater.ImportedLines
        Get
            Return _importedLines
        End Get
    End Property

    Public ReadOnly Property FileDate As String Implements IUpdater.FileDate
        Get
            Return LatestFile
        End Get
    End Property

    Private Function ListFiles() As List(Of String)
        Dim names As New List(Of String)
        Dim uri As New Uri(FolderUri)
        If uri.IsFile Then
            If Directory.Exists(uri.LocalPath) Then names.AddRange(Directory.GetFiles(uri.LocalPath, "*.xml").Select(Function(f) Path.GetFileName(f)))
            Return names
        End If
        Dim request = DirectCast(WebRequest.Create(uri), FtpWebRequest)
        request.Method = WebRequestMethods.Ftp.ListDirectory
        request.Credentials = _credentials
        Using response = request.GetResponse(), reader As New StreamReader(response.GetResponseStream())
            Do While Not reader.EndOfStream
                Dim line = reader.ReadLine().Trim()
                If line.EndsWith(".xml", StringComparison.OrdinalIgnoreCase) Then names.Add(Path.GetFileName(line))
            Loop
        End Using
        Return names
    End Function

    Private Function Download(ByVal fileName As String) As String
        Dim request = WebRequest.Create(New Uri(FolderUri & Uri.EscapeDataString(fileName)))
        If TypeOf request Is FtpWebRequest Then
            request.Method = WebRequestMethods.Ftp.DownloadFile
            request.Credentials = _credentials
        End If
        Using response = request.GetResponse(), reader As New StreamReader(response.GetResponseStream())
            Return reader.ReadToEnd()
        End Using
    End Function

    ''' <summary>
    ''' Downloads the latest file and stores its items, then records the import in the history.
    ''' </summary>
    Public Function Process() As ImportResult Implements IUpdater.Process
        _importedLines = 0
        If String.IsNullOrEmpty(LatestFile) Then Return ImportResult.NoFileFound
        ReportProgress("Downloading " & LatestFile & "...")
        Dim text As String
        Try
            text = Download(LatestFile & ".xml")
        Catch ex As WebException
            Return ImportResult.DownloadFailed
        End Try
        Dim doc As XDocument
        Try
            doc = XDocument.Parse(text)
        Catch ex As Xml.XmlException
            Return ImportResult.InvalidFile
        End Try
        Using uow As New UnitOfWork(XpoDefault.DataLayer)
            For Each record In doc.Root.Elements("Data")
                If ImportItem(uow, record) Then
                    _importedLines += 1
                    If _importedLines Mod 500 = 0 Then ReportProgress(String.Format("{0} items imported...", _importedLines))
                End If
            Next
            If _importedLines = 0 Then Return ImportResult.InvalidFile
            Dim hist As New vellaLix.Data.MBSImportHistory(uow)
            hist.MBSImportHistoryGUID = Guid.NewGuid
            hist.ImportType = ImportType
            hist.FileDate = LatestFile
            hist.FileImported = Now
            hist.ImportedByUser = Main.UserID
            uow.CommitChanges()
        End Using
        Return ImportResult.None
    End Function

    Public Function UpdateItems() As Integer Implements IUpdater.UpdateItems
        ReportProgress("Updating products and services...")
        Using uow As New UnitOfWork(XpoDefault.DataLayer)
            Dim updated = ApplyFees(uow)
            Dim hist As New vellaLix.Data.MBSImportHistory(uow)
            hist.MBSImportHistoryGUID = Guid.NewGuid
            hist.ImportType = ImportType
            hist.FileDate = LatestFile & " Updated"
            hist.FileImported = Now
            hist.ItemsUpdated = updated
            hist.UpdatedByUser = Main.UserID
            uow.CommitChanges()
            Return updated
        End Using
    End Function

    ''' <summary>
    ''' A message for the user when the site has a fee file that was not imported yet, else "".
    ''' </summary>
    Public Function MessageForUpdate() As String
        Try
            If String.IsNullOrEmpty(LatestFile) Then Return ""
            Using uow As New UnitOfWork(XpoDefault.DataLayer)
                Dim imported = uow.FindObject(Of vellaLix.Data.MBSImportHistory)(CriteriaOperator.Parse("ImportType = ? And FileDate = ?", ImportType, LatestFile))
                If IsNothing(imported) Then Return String.Format("The {0} {1} schedule fees are available to import.", LatestFile, ImportType)
            End Using
        Catch ex As WebException
        End Try
        Return ""
    End Function

    Protected Shared Function Value(ByVal data As XElement, ByVal name As String) As String
        Dim e = data.Element(name)
        Return If(IsNothing(e), Nothing, e.Value.Trim())
    End Function

    Protected Shared Function Amount(ByVal data As XElement, ByVal name As String) As Decimal
        Dim d As Decimal
        Decimal.TryParse(Value(data, name), Globalization.NumberStyles.Number, Globalization.CultureInfo.InvariantCulture, d)
        Return d
    End Function
End Class

''' <summary>
''' The Medicare Benefits Schedule: items by ItemNum with their schedule fee and benefits; the
''' products and services with the same code get the new schedule fee and 85% benefit.
''' </summary>
Public Class MBSUpdater
    Inherits UpdaterBase

    Public Sub New(ByVal siteAddress As String, ByVal userName As String, ByVal password As String)
        MyBase.New(siteAddress, userName, password)
    End Sub

    Protected Overrides ReadOnly Property ImportType As String
        Get
            Return "MBS"
        End Get
    End Property

    Protected Overrides Function ImportItem(ByVal uow As UnitOfWork, ByVal data As XElement) As Boolean
        Dim itemNum = Value(data, "ItemNum")
        If String.IsNullOrEmpty(itemNum) Then Return False
        Dim mbs = uow.FindObject(Of vellaLix.Data.MBS)(CriteriaOperator.Parse("ItemNum = ?", itemNum))
        If IsNothing(mbs) Then mbs = New vellaLix.Data.MBS(uow) With {.MBSGUID = Guid.NewGuid, .ItemNum = itemNum}
        mbs.Description = Value(data, "Description")
        mbs.ScheduleFee = Amount(data, "ScheduleFee")
        mbs.Benefit75 = Amount(data, "Benefit75")
        mbs.Benefit85 = Amount(data, "Benefit85")
        mbs.Benefit100 = Amount(data, "Benefit100")
        mbs.Category = Value(data, "Category")
        mbs.Group = Value(data, "Group")
        Return True
    End Function

    Protected Overrides Function ApplyFees(ByVal uow As UnitOfWork) As Integer
        Dim updated As Integer = 0
        For Each item In New XPCollection(Of vellaLix.Data.Items)(uow)
            Dim mbs = uow.FindObject(Of vellaLix.Data.MBS)(CriteriaOperator.Parse("ItemNum = ?", item.ItemCode))
            If Not IsNothing(mbs) AndAlso (item.MBSScheduleFee <> mbs.ScheduleFee OrElse item.MBSBenefit85 <> mbs.Benefit85) Then
                item.MBSScheduleFee = mbs.ScheduleFee
                item.MBSBenefit85 = mbs.Benefit85
                updated += 1
            End If
        Next
        Return updated
    End Function
End Class

''' <summary>
''' The DVA allied health fee schedule: items by ItemNum with their fee; the products and services
''' with the same code get the new DVA fee.
''' </summary>
Public Class DVAUpdater
    Inherits UpdaterBase

    Public Sub New(ByVal siteAddress As String, ByVal userName As String, ByVal password As String)
        MyBase.New(siteAddress, userName, password)
    End Sub

    Protected Overrides ReadOnly Property ImportType As String
        Get
            Return "DVA"
        End Get
    End Property

    Protected Overrides Function ImportItem(ByVal uow As UnitOfWork, ByVal data As XElement) As Boolean
        Dim itemNum = Value(data, "ItemNum")
        If String.IsNullOrEmpty(itemNum) Then Return False
        Dim dva = uow.FindObject(Of vellaLix.Data.DVAAlliedHealthItems)(CriteriaOperator.Parse("ItemNum = ?", itemNum))
        If IsNothing(dva) Then dva = New vellaLix.Data.DVAAlliedHealthItems(uow) With {.DVAAlliedHealthItemsGUID = Guid.NewGuid, .ItemNum = itemNum}
        dva.Description = Value(data, "Description")
        dva.Fee = Amount(data, "Fee")
        dva.ItemGroup = Value(data, "ItemGroup")
        Return True
    End Function

    Protected Overrides Function ApplyFees(ByVal uow As UnitOfWork) As Integer
        Dim updated As Integer = 0
        For Each item In New XPCollection(Of vellaLix.Data.Items)(uow)
            Dim dva = uow.FindObject(Of vellaLix.Data.DVAAlliedHealthItems)(CriteriaOperator.Parse("ItemNum = ?", item.ItemCode))
            If Not IsNothing(dva) AndAlso item.DVAFee <> dva.Fee Then
                item.DVAFee = dva.Fee
                updated += 1
            End If
        Next
        Return updated
    End Function
End Class
