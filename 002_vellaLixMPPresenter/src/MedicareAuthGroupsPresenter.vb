Imports System.Linq
Imports DevExpress.Xpo
Imports vellaLix.Data
Imports PelvaRio

''' <summary>
''' Presenter for comparing the authorisation groups and providers kept here with those the
''' claims service (claiming.com.au) holds, and for sending it the ones it lacks.
''' </summary>
Public Class MedicareAuthGroupsPresenter

    Private _view As IMedicareAuthGroups
    Private _uOW As UnitOfWork

    Public Sub New(ByVal view As IMedicareAuthGroups)
        _view = view
        _uOW = New UnitOfWork(XpoDefault.DataLayer)
    End Sub

    ''' <summary>
    ''' The authorisation groups and their providers as the claims service reports them.
    ''' </summary>
    Public Function GetData() As Reports.AuthGroupReportData
        Return Main.AuthGroupReport()
    End Function

    ''' <summary>
    ''' The authorisation groups kept here.
    ''' </summary>
    Public Function GetProviderData() As XPCollection(Of MedicareAuthGroup)
        Return New XPCollection(Of MedicareAuthGroup)(_uOW, Nothing, New SortProperty("AuthGroupName", DevExpress.Xpo.DB.SortingDirection.Ascending))
    End Function

    ''' <summary>
    ''' Sends the claims service the groups it does not know (saving the ID it gives them) and the
    ''' active providers of each group it does not list; returns one line per failure.
    ''' </summary>
    Public Function FixErrors() As String
        Dim report As Reports.AuthGroupReportData = GetData()
        Dim known = If(report Is Nothing OrElse report.items Is Nothing, New Collections.Generic.List(Of Reports.Item), report.items)
        Dim result As New Text.StringBuilder
        For Each mag As MedicareAuthGroup In GetProviderData()
            Dim remote As Reports.Item = known.FirstOrDefault(Function(i) i.id = mag.AuthGroupId)
            If remote Is Nothing Then
                Main.AuthGroupAdd(mag)
                If mag.AuthGroupId = -1 Then
                    result.AppendLine(String.Format("Creation of record {0} failed at Claiming.com", mag.AuthGroupName))
                    Continue For
                End If
            End If
            Dim providers = New XPCollection(Of ProviderDetails)(_uOW, DevExpress.Data.Filtering.CriteriaOperator.Parse("MedicareAuthGroup.AuthGroupId = ? And Active = True", mag.AuthGroupId))
            For Each pd As ProviderDetails In providers
                If remote IsNot Nothing AndAlso remote.providers IsNot Nothing AndAlso remote.providers.Any(Function(p) p.providerNumber = pd.ProviderNumber) Then Continue For
                Dim added As String = Main.ProviderAdd(pd)
                If added <> "SUCCESS" Then result.AppendLine(String.Format("Provider {0} of {1}: {2}", pd.ProviderNumber, mag.AuthGroupName, added))
            Next
        Next
        _uOW.CommitChanges()
        Return result.ToString()
    End Function

End Class
