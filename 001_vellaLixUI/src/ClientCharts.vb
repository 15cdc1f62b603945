' Renders a client's data as line charts chosen from a checked list, and copies the rendered chart
' to the clipboard. The show button lazily creates a presenter bound to this view, asks it for a
' table keyed by the client's GUID, then rebuilds every series from the checked items. The
' select-all and clear buttons only change check states, so the chart reflects them on the next
' show click.
Imports System.IO
Imports System.Drawing.Imaging
Imports DevExpress.XtraCharts

Namespace vellaLix.UI
Public Class ClientCharts
    Implements MPPresenter.IClientCharts

    Private presenter As MPPresenter.ClientChartsPresenter

    Public Sub New()
        Me.InitializeComponent()
    End Sub

#Region " Public Properties "
    ''' <summary>
    ''' Walks exactly four Parent levels up and casts to ClientForm, so hosting this control at
    ''' another depth or under another form type throws here.
    ''' </summary>
    Public ReadOnly Property ClientGUID As Guid Implements MPPresenter.IClientCharts.ClientGUID
        Get
            Return CType(Me.Parent.Parent.Parent.Parent, ClientForm).ClientGUID
        End Get
    End Property

    Public Property ChartData As DataTable Implements MPPresenter.IClientCharts.ChartData
        Get
            Return DirectCast(Me.chrtClient.DataSource, DataTable)
        End Get
        Set(value As DataTable)
            Me.chrtClient.DataSource = value
        End Set
    End Property

    Public Property ChartListBox As DevExpress.XtraEditors.CheckedListBoxControl Implements MPPresenter.IClientCharts.ChartListBox
        Get
            Return Me.lstCharts
        End Get
        Set(ByVal value As DevExpress.XtraEditors.CheckedListBoxControl)
            Me.lstCharts = value
        End Set
    End Property

#End Region

#Region " Public Proprties "
    Public Property ChartHost() As ChartControl
        Get
            Return Me.chrtClient
        End Get
        Set(ByVal value As ChartControl)
            Me.chrtClient = value
        End Set
    End Property
#End Region

    Private Sub btnShowChart_Click(sender As Object, e As EventArgs) Handles btnShowChart.Click
        Dim intCount As Integer
        Dim series As Series

        ' Created on the first click and reused afterwards; the presenter receives this view
        ' through its constructor.
        If presenter Is Nothing Then
            presenter = New MPPresenter.ClientChartsPresenter(Me)
        End If

        ' Define a ChartData.
        Me.ChartData = presenter.GetChartData(ClientGUID)

        ' Runs once per existing series and always removes index 0, so the chart is emptied before
        ' checked items are re-added; with nothing checked it stays empty.
        For intCount = Me.chrtClient.Series.Count - 1 To 0 Step -1
            Me.chrtClient.Series.RemoveAt(0)
        Next

        For intCount = 0 To Me.lstCharts.Items.Count - 1
            If Me.lstCharts.Items(intCount).CheckState = Windows.Forms.CheckState.Checked Then
                ' Create a series.
                series = New Series(Me.lstCharts.Items(intCount).Description.ToString(), ViewType.Line)
                Me.chrtClient.Series.Add(series)
                series.DataSource = Me.ChartData
                series.ArgumentScaleType = ScaleType.DateTime
                series.ArgumentDataMember = "AppointmentDate"
                series.ValueScaleType = ScaleType.Numerical

                series.ValueDataMembers.AddRange(New String() {Me.lstCharts.Items(intCount).Value.ToString()})

                ' The cast holds because the series was built with ViewType.Line.
                CType(series.View, LineSeriesView).MarkerVisibility = DevExpress.Utils.DefaultBoolean.False
                Me.chrtClient.Series(Me.lstCharts.Items(intCount).Description.ToString()).Visible = True
            End If
        Next

    End Sub

    Private Sub sbSelectAll_Click(sender As Object, e As EventArgs) Handles sbSelectAll.Click
        Dim intcount As Integer

        For intcount = 0 To Me.lstCharts.Items.Count - 1
            Me.lstCharts.Items(intcount).CheckState = CheckState.Checked
        Next
    End Sub

    Private Sub sbClearSelection_Click(sender As Object, e As EventArgs) Handles sbClearSelection.Click
        Dim intcount As Integer

        For intcount = 0 To Me.lstCharts.Items.Count - 1
            Me.lstCharts.Items(intcount).CheckState = CheckState.Unchecked
        Next
    End Sub

    Private Sub bbiCopyChart_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles bbiCopyChart.ItemClick
        Dim strm = New MemoryStream()
        Try
            Me.chrtClient.ExportToImage(strm, ImageFormat.Png)
            ' The export leaves the position at the end, so rewinding lets the Bitmap read the PNG
            ' from its first byte.
            strm.Seek(0, SeekOrigin.Begin)
            Dim bmp = New Bitmap(strm)
            Clipboard.Clear()
            Clipboard.SetImage(bmp)
        Finally
            strm.Close()
        End Try
    End Sub
End Class
End Namespace
