Partial Class DASS
    Inherits DevExpress.XtraEditors.XtraUserControl

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim XyDiagram1 As DevExpress.XtraCharts.XYDiagram = New DevExpress.XtraCharts.XYDiagram
        Dim Series1 As DevExpress.XtraCharts.Series = New DevExpress.XtraCharts.Series
        Dim PointSeriesLabel1 As DevExpress.XtraCharts.PointSeriesLabel = New DevExpress.XtraCharts.PointSeriesLabel
        Dim SeriesPoint1 As DevExpress.XtraCharts.SeriesPoint = New DevExpress.XtraCharts.SeriesPoint(New Date(2008, 2, 1, 0, 0, 0, 0), New Object() {23.0R})
        Dim SeriesPoint2 As DevExpress.XtraCharts.SeriesPoint = New DevExpress.XtraCharts.SeriesPoint(New Date(2008, 9, 1, 0, 0, 0, 0), New Object() {27.0R})
        Dim SeriesPoint3 As DevExpress.XtraCharts.SeriesPoint = New DevExpress.XtraCharts.SeriesPoint(New Date(2008, 1, 16, 0, 0, 0, 0), New Object() {19.0R})
        Dim SeriesPoint4 As DevExpress.XtraCharts.SeriesPoint = New DevExpress.XtraCharts.SeriesPoint(New Date(2008, 1, 23, 0, 0, 0, 0), New Object() {17.0R})
        Dim LineSeriesView1 As DevExpress.XtraCharts.LineSeriesView = New DevExpress.XtraCharts.LineSeriesView
        Dim Series2 As DevExpress.XtraCharts.Series = New DevExpress.XtraCharts.Series
        Dim PointSeriesLabel2 As DevExpress.XtraCharts.PointSeriesLabel = New DevExpress.XtraCharts.PointSeriesLabel
        Dim SeriesPoint5 As DevExpress.XtraCharts.SeriesPoint = New DevExpress.XtraCharts.SeriesPoint(New Date(2008, 2, 1, 0, 0, 0, 0), New Object() {26.0R})
        Dim SeriesPoint6 As DevExpress.XtraCharts.SeriesPoint = New DevExpress.XtraCharts.SeriesPoint(New Date(2008, 9, 1, 0, 0, 0, 0), New Object() {25.0R})
        Dim SeriesPoint7 As DevExpress.XtraCharts.SeriesPoint = New DevExpress.XtraCharts.SeriesPoint(New Date(2008, 1, 16, 0, 0, 0, 0), New Object() {21.0R})
        Dim SeriesPoint8 As DevExpress.XtraCharts.SeriesPoint = New DevExpress.XtraCharts.SeriesPoint(New Date(2008, 1, 23, 0, 0, 0, 0), New Object() {19.0R})
        Dim LineSeriesView2 As DevExpress.XtraCharts.LineSeriesView = New DevExpress.XtraCharts.LineSeriesView
        Dim Series3 As DevExpress.XtraCharts.Series = New DevExpress.XtraCharts.Series
        Dim PointSeriesLabel3 As DevExpress.XtraCharts.PointSeriesLabel = New DevExpress.XtraCharts.PointSeriesLabel
        Dim SeriesPoint9 As DevExpress.XtraCharts.SeriesPoint = New DevExpress.XtraCharts.SeriesPoint(New Date(2008, 2, 1, 0, 0, 0, 0), New Object() {21.0R})
        Dim SeriesPoint10 As DevExpress.XtraCharts.SeriesPoint = New DevExpress.XtraCharts.SeriesPoint(New Date(2008, 9, 1, 0, 0, 0, 0), New Object() {16.0R})
        Dim SeriesPoint11 As DevExpress.XtraCharts.SeriesPoint = New DevExpress.XtraCharts.SeriesPoint(New Date(2008, 1, 16, 0, 0, 0, 0), New Object() {22.0R})
        Dim SeriesPoint12 As DevExpress.XtraCharts.SeriesPoint = New DevExpress.XtraCharts.SeriesPoint(New Date(2008, 1, 23, 0, 0, 0, 0), New Object() {21.0R})
        Dim LineSeriesView3 As DevExpress.XtraCharts.LineSeriesView = New DevExpress.XtraCharts.LineSeriesView
        Dim PointSeriesLabel4 As DevExpress.XtraCharts.PointSeriesLabel = New DevExpress.XtraCharts.PointSeriesLabel
        Dim LineSeriesView4 As DevExpress.XtraCharts.LineSeriesView = New DevExpress.XtraCharts.LineSeriesView
        Dim ChartTitle1 As DevExpress.XtraCharts.ChartTitle = New DevExpress.XtraCharts.ChartTitle
        Dim SerializableAppearanceObject1 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject
        Dim SerializableAppearanceObject2 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject
        Dim SerializableAppearanceObject3 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject
        Me.LayoutControl1 = New DevExpress.XtraLayout.LayoutControl
        Me.btnRefresh = New DevExpress.XtraEditors.SimpleButton
        Me.btnDASSInfo = New DevExpress.XtraEditors.SimpleButton
        Me.txtDASSScores = New DevExpress.XtraEditors.TextEdit
        Me.ChartControl1 = New DevExpress.XtraCharts.ChartControl
        Me.btnPrint = New DevExpress.XtraEditors.SimpleButton
        Me.txtStressScore = New DevExpress.XtraEditors.SpinEdit
        Me.LabelControl10 = New DevExpress.XtraEditors.LabelControl
        Me.txtAnxietyScore = New DevExpress.XtraEditors.SpinEdit
        Me.LabelControl9 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl8 = New DevExpress.XtraEditors.LabelControl
        Me.txtDepressionScore = New DevExpress.XtraEditors.SpinEdit
        Me.LabelControl7 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl6 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl11 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl12 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl13 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl14 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl15 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl16 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl17 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl18 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl19 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl30 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl20 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl21 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl23 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl31 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl22 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl24 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl25 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl32 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl26 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl27 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl28 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl33 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl29 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl34 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl35 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl36 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl37 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl38 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl39 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl40 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl41 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl42 = New DevExpress.XtraEditors.LabelControl
        Me.LayoutControlItem88 = New DevExpress.XtraLayout.LayoutControlItem
        Me.LayoutControlGroup1 = New DevExpress.XtraLayout.LayoutControlGroup
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem
        Me.LayoutControlItem21 = New DevExpress.XtraLayout.LayoutControlItem
        Me.btnPrintLayoutItem = New DevExpress.XtraLayout.LayoutControlItem
        Me.EmptySpaceItem2 = New DevExpress.XtraLayout.EmptySpaceItem
        Me.TabbedControlGroup1 = New DevExpress.XtraLayout.TabbedControlGroup
        Me.LayoutControlGroup5 = New DevExpress.XtraLayout.LayoutControlGroup
        Me.LayoutControlItem89 = New DevExpress.XtraLayout.LayoutControlItem
        Me.LayoutControlItem91 = New DevExpress.XtraLayout.LayoutControlItem
        Me.LayoutControlGroup2 = New DevExpress.XtraLayout.LayoutControlGroup
        Me.LayoutControlItem11 = New DevExpress.XtraLayout.LayoutControlItem
        Me.LayoutControlItem2 = New DevExpress.XtraLayout.LayoutControlItem
        Me.LayoutControlItem3 = New DevExpress.XtraLayout.LayoutControlItem
        Me.LayoutControlItem4 = New DevExpress.XtraLayout.LayoutControlItem
        Me.LayoutControlItem5 = New DevExpress.XtraLayout.LayoutControlItem
        Me.LayoutControlItem20 = New DevExpress.XtraLayout.LayoutControlItem
        Me.LayoutControlItem19 = New DevExpress.XtraLayout.LayoutControlItem
        Me.LayoutControlItem18 = New DevExpress.XtraLayout.LayoutControlItem
        Me.LayoutControlItem17 = New DevExpress.XtraLayout.LayoutControlItem
        Me.LayoutControlItem16 = New DevExpress.XtraLayout.LayoutControlItem
        Me.LayoutControlItem15 = New DevExpress.XtraLayout.LayoutControlItem
        Me.LayoutControlItem14 = New DevExpress.XtraLayout.LayoutControlItem
        Me.LayoutControlItem13 = New DevExpress.XtraLayout.LayoutControlItem
        Me.LayoutControlItem12 = New DevExpress.XtraLayout.LayoutControlItem
        Me.LayoutControlGroup3 = New DevExpress.XtraLayout.LayoutControlGroup
        Me.LayoutControlItem30 = New DevExpress.XtraLayout.LayoutControlItem
        Me.LayoutControlItem34 = New DevExpress.XtraLayout.LayoutControlItem
        Me.LayoutControlItem35 = New DevExpress.XtraLayout.LayoutControlItem
        Me.LayoutControlItem37 = New DevExpress.XtraLayout.LayoutControlItem
        Me.LayoutControlItem40 = New DevExpress.XtraLayout.LayoutControlItem
        Me.LayoutControlItem36 = New DevExpress.XtraLayout.LayoutControlItem
        Me.LayoutControlItem39 = New DevExpress.XtraLayout.LayoutControlItem
        Me.LayoutControlItem38 = New DevExpress.XtraLayout.LayoutControlItem
        Me.LayoutControlItem41 = New DevExpress.XtraLayout.LayoutControlItem
        Me.LayoutControlItem42 = New DevExpress.XtraLayout.LayoutControlItem
        Me.LayoutControlItem43 = New DevExpress.XtraLayout.LayoutControlItem
        Me.LayoutControlItem44 = New DevExpress.XtraLayout.LayoutControlItem
        Me.LayoutControlItem45 = New DevExpress.XtraLayout.LayoutControlItem
        Me.LayoutControlItem46 = New DevExpress.XtraLayout.LayoutControlItem
        Me.LayoutControlGroup4 = New DevExpress.XtraLayout.LayoutControlGroup
        Me.LayoutControlItem31 = New DevExpress.XtraLayout.LayoutControlItem
        Me.LayoutControlItem62 = New DevExpress.XtraLayout.LayoutControlItem
        Me.LayoutControlItem63 = New DevExpress.XtraLayout.LayoutControlItem
        Me.LayoutControlItem64 = New DevExpress.XtraLayout.LayoutControlItem
        Me.LayoutControlItem65 = New DevExpress.XtraLayout.LayoutControlItem
        Me.LayoutControlItem66 = New DevExpress.XtraLayout.LayoutControlItem
        Me.LayoutControlItem67 = New DevExpress.XtraLayout.LayoutControlItem
        Me.LayoutControlItem68 = New DevExpress.XtraLayout.LayoutControlItem
        Me.LayoutControlItem69 = New DevExpress.XtraLayout.LayoutControlItem
        Me.LayoutControlItem70 = New DevExpress.XtraLayout.LayoutControlItem
        Me.LayoutControlItem71 = New DevExpress.XtraLayout.LayoutControlItem
        Me.LayoutControlItem72 = New DevExpress.XtraLayout.LayoutControlItem
        Me.LayoutControlItem60 = New DevExpress.XtraLayout.LayoutControlItem
        Me.LayoutControlItem61 = New DevExpress.XtraLayout.LayoutControlItem
        Me.LayoutControlItem86 = New DevExpress.XtraLayout.LayoutControlItem
        Me.LayoutControlItem87 = New DevExpress.XtraLayout.LayoutControlItem
        Me.LayoutControlItem90 = New DevExpress.XtraLayout.LayoutControlItem
        Me.RbDASS28 = New rbDASS
        Me.RbDASS27 = New rbDASS
        Me.RbDASS26 = New rbDASS
        Me.RbDASS25 = New rbDASS
        Me.RbDASS24 = New rbDASS
        Me.RbDASS23 = New rbDASS
        Me.RbDASS22 = New rbDASS
        Me.RbDASS21 = New rbDASS
        Me.RbDASS20 = New rbDASS
        Me.RbDASS19 = New rbDASS
        Me.RbDASS18 = New rbDASS
        Me.RbDASS17 = New rbDASS
        Me.RbDASS16 = New rbDASS
        Me.RbDASS15 = New rbDASS
        Me.RbDASS1 = New rbDASS
        Me.RbDASS29 = New rbDASS
        Me.RbDASS2 = New rbDASS
        Me.RbDASS30 = New rbDASS
        Me.RbDASS31 = New rbDASS
        Me.RbDASS3 = New rbDASS
        Me.RbDASS32 = New rbDASS
        Me.RbDASS33 = New rbDASS
        Me.RbDASS4 = New rbDASS
        Me.RbDASS34 = New rbDASS
        Me.RbDASS5 = New rbDASS
        Me.RbDASS6 = New rbDASS
        Me.RbDASS35 = New rbDASS
        Me.RbDASS7 = New rbDASS
        Me.RbDASS8 = New rbDASS
        Me.RbDASS36 = New rbDASS
        Me.RbDASS9 = New rbDASS
        Me.RbDASS10 = New rbDASS
        Me.RbDASS37 = New rbDASS
        Me.RbDASS11 = New rbDASS
        Me.RbDASS12 = New rbDASS
        Me.RbDASS13 = New rbDASS
        Me.RbDASS38 = New rbDASS
        Me.RbDASS14 = New rbDASS
        Me.RbDASS39 = New rbDASS
        Me.RbDASS40 = New rbDASS
        Me.RbDASS41 = New rbDASS
        Me.RbDASS42 = New rbDASS
        Me.LayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem
        Me.LayoutControlItem6 = New DevExpress.XtraLayout.LayoutControlItem
        Me.LayoutControlItem7 = New DevExpress.XtraLayout.LayoutControlItem
        Me.LayoutControlItem8 = New DevExpress.XtraLayout.LayoutControlItem
        Me.LayoutControlItem9 = New DevExpress.XtraLayout.LayoutControlItem
        Me.LayoutControlItem10 = New DevExpress.XtraLayout.LayoutControlItem
        Me.LayoutControlItem22 = New DevExpress.XtraLayout.LayoutControlItem
        Me.LayoutControlItem23 = New DevExpress.XtraLayout.LayoutControlItem
        Me.LayoutControlItem24 = New DevExpress.XtraLayout.LayoutControlItem
        Me.LayoutControlItem25 = New DevExpress.XtraLayout.LayoutControlItem
        Me.LayoutControlItem26 = New DevExpress.XtraLayout.LayoutControlItem
        Me.LayoutControlItem27 = New DevExpress.XtraLayout.LayoutControlItem
        Me.LayoutControlItem28 = New DevExpress.XtraLayout.LayoutControlItem
        Me.LayoutControlItem29 = New DevExpress.XtraLayout.LayoutControlItem
        Me.LayoutControlItem33 = New DevExpress.XtraLayout.LayoutControlItem
        Me.LayoutControlItem47 = New DevExpress.XtraLayout.LayoutControlItem
        Me.LayoutControlItem48 = New DevExpress.XtraLayout.LayoutControlItem
        Me.LayoutControlItem49 = New DevExpress.XtraLayout.LayoutControlItem
        Me.LayoutControlItem50 = New DevExpress.XtraLayout.LayoutControlItem
        Me.LayoutControlItem51 = New DevExpress.XtraLayout.LayoutControlItem
        Me.LayoutControlItem52 = New DevExpress.XtraLayout.LayoutControlItem
        Me.LayoutControlItem53 = New DevExpress.XtraLayout.LayoutControlItem
        Me.LayoutControlItem54 = New DevExpress.XtraLayout.LayoutControlItem
        Me.LayoutControlItem55 = New DevExpress.XtraLayout.LayoutControlItem
        Me.LayoutControlItem56 = New DevExpress.XtraLayout.LayoutControlItem
        Me.LayoutControlItem57 = New DevExpress.XtraLayout.LayoutControlItem
        Me.LayoutControlItem58 = New DevExpress.XtraLayout.LayoutControlItem
        Me.LayoutControlItem59 = New DevExpress.XtraLayout.LayoutControlItem
        Me.LayoutControlItem73 = New DevExpress.XtraLayout.LayoutControlItem
        Me.LayoutControlItem32 = New DevExpress.XtraLayout.LayoutControlItem
        Me.LayoutControlItem74 = New DevExpress.XtraLayout.LayoutControlItem
        Me.LayoutControlItem77 = New DevExpress.XtraLayout.LayoutControlItem
        Me.LayoutControlItem78 = New DevExpress.XtraLayout.LayoutControlItem
        Me.LayoutControlItem79 = New DevExpress.XtraLayout.LayoutControlItem
        Me.LayoutControlItem80 = New DevExpress.XtraLayout.LayoutControlItem
        Me.LayoutControlItem81 = New DevExpress.XtraLayout.LayoutControlItem
        Me.LayoutControlItem82 = New DevExpress.XtraLayout.LayoutControlItem
        Me.LayoutControlItem83 = New DevExpress.XtraLayout.LayoutControlItem
        Me.LayoutControlItem84 = New DevExpress.XtraLayout.LayoutControlItem
        Me.LayoutControlItem85 = New DevExpress.XtraLayout.LayoutControlItem
        Me.LayoutControlItem76 = New DevExpress.XtraLayout.LayoutControlItem
        Me.LayoutControlItem75 = New DevExpress.XtraLayout.LayoutControlItem
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl1.SuspendLayout()
        CType(Me.txtDASSScores.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ChartControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(XyDiagram1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Series1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(PointSeriesLabel1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(LineSeriesView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Series2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(PointSeriesLabel2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(LineSeriesView2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Series3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(PointSeriesLabel3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(LineSeriesView3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(PointSeriesLabel4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(LineSeriesView4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtStressScore.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAnxietyScore.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDepressionScore.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem88, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem21, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnPrintLayoutItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TabbedControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem89, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem91, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem20, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem19, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem18, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem30, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem34, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem35, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem37, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem40, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem36, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem39, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem38, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem41, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem42, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem43, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem44, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem45, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem46, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem31, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem62, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem63, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem64, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem65, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem66, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem67, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem68, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem69, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem70, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem71, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem72, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem60, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem61, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem86, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem87, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem90, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem22, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem23, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem24, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem25, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem26, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem27, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem28, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem29, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem33, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem47, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem48, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem49, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem50, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem51, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem52, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem53, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem54, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem55, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem56, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem57, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem58, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem59, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem73, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem32, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem74, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem77, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem78, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem79, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem80, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem81, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem82, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem83, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem84, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem85, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem76, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem75, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LayoutControl1
        '
        Me.LayoutControl1.Controls.Add(Me.btnRefresh)
        Me.LayoutControl1.Controls.Add(Me.btnDASSInfo)
        Me.LayoutControl1.Controls.Add(Me.txtDASSScores)
        Me.LayoutControl1.Controls.Add(Me.ChartControl1)
        Me.LayoutControl1.Controls.Add(Me.RbDASS28)
        Me.LayoutControl1.Controls.Add(Me.RbDASS27)
        Me.LayoutControl1.Controls.Add(Me.RbDASS26)
        Me.LayoutControl1.Controls.Add(Me.RbDASS25)
        Me.LayoutControl1.Controls.Add(Me.RbDASS24)
        Me.LayoutControl1.Controls.Add(Me.RbDASS23)
        Me.LayoutControl1.Controls.Add(Me.RbDASS22)
        Me.LayoutControl1.Controls.Add(Me.RbDASS21)
        Me.LayoutControl1.Controls.Add(Me.RbDASS20)
        Me.LayoutControl1.Controls.Add(Me.RbDASS19)
        Me.LayoutControl1.Controls.Add(Me.RbDASS18)
        Me.LayoutControl1.Controls.Add(Me.RbDASS17)
        Me.LayoutControl1.Controls.Add(Me.RbDASS16)
        Me.LayoutControl1.Controls.Add(Me.RbDASS15)
        Me.LayoutControl1.Controls.Add(Me.RbDASS1)
        Me.LayoutControl1.Controls.Add(Me.btnPrint)
        Me.LayoutControl1.Controls.Add(Me.txtStressScore)
        Me.LayoutControl1.Controls.Add(Me.RbDASS29)
        Me.LayoutControl1.Controls.Add(Me.LabelControl10)
        Me.LayoutControl1.Controls.Add(Me.RbDASS2)
        Me.LayoutControl1.Controls.Add(Me.txtAnxietyScore)
        Me.LayoutControl1.Controls.Add(Me.RbDASS30)
        Me.LayoutControl1.Controls.Add(Me.LabelControl9)
        Me.LayoutControl1.Controls.Add(Me.RbDASS31)
        Me.LayoutControl1.Controls.Add(Me.LabelControl8)
        Me.LayoutControl1.Controls.Add(Me.txtDepressionScore)
        Me.LayoutControl1.Controls.Add(Me.LabelControl7)
        Me.LayoutControl1.Controls.Add(Me.RbDASS3)
        Me.LayoutControl1.Controls.Add(Me.RbDASS32)
        Me.LayoutControl1.Controls.Add(Me.LabelControl6)
        Me.LayoutControl1.Controls.Add(Me.LabelControl5)
        Me.LayoutControl1.Controls.Add(Me.LabelControl4)
        Me.LayoutControl1.Controls.Add(Me.RbDASS33)
        Me.LayoutControl1.Controls.Add(Me.RbDASS4)
        Me.LayoutControl1.Controls.Add(Me.LabelControl3)
        Me.LayoutControl1.Controls.Add(Me.LabelControl2)
        Me.LayoutControl1.Controls.Add(Me.RbDASS34)
        Me.LayoutControl1.Controls.Add(Me.LabelControl1)
        Me.LayoutControl1.Controls.Add(Me.RbDASS5)
        Me.LayoutControl1.Controls.Add(Me.RbDASS6)
        Me.LayoutControl1.Controls.Add(Me.RbDASS35)
        Me.LayoutControl1.Controls.Add(Me.RbDASS7)
        Me.LayoutControl1.Controls.Add(Me.LabelControl11)
        Me.LayoutControl1.Controls.Add(Me.RbDASS8)
        Me.LayoutControl1.Controls.Add(Me.RbDASS36)
        Me.LayoutControl1.Controls.Add(Me.RbDASS9)
        Me.LayoutControl1.Controls.Add(Me.RbDASS10)
        Me.LayoutControl1.Controls.Add(Me.LabelControl12)
        Me.LayoutControl1.Controls.Add(Me.RbDASS37)
        Me.LayoutControl1.Controls.Add(Me.RbDASS11)
        Me.LayoutControl1.Controls.Add(Me.RbDASS12)
        Me.LayoutControl1.Controls.Add(Me.RbDASS13)
        Me.LayoutControl1.Controls.Add(Me.RbDASS38)
        Me.LayoutControl1.Controls.Add(Me.LabelControl13)
        Me.LayoutControl1.Controls.Add(Me.RbDASS14)
        Me.LayoutControl1.Controls.Add(Me.LabelControl14)
        Me.LayoutControl1.Controls.Add(Me.RbDASS39)
        Me.LayoutControl1.Controls.Add(Me.LabelControl15)
        Me.LayoutControl1.Controls.Add(Me.LabelControl16)
        Me.LayoutControl1.Controls.Add(Me.LabelControl17)
        Me.LayoutControl1.Controls.Add(Me.RbDASS40)
        Me.LayoutControl1.Controls.Add(Me.LabelControl18)
        Me.LayoutControl1.Controls.Add(Me.LabelControl19)
        Me.LayoutControl1.Controls.Add(Me.LabelControl30)
        Me.LayoutControl1.Controls.Add(Me.RbDASS41)
        Me.LayoutControl1.Controls.Add(Me.LabelControl20)
        Me.LayoutControl1.Controls.Add(Me.LabelControl21)
        Me.LayoutControl1.Controls.Add(Me.LabelControl23)
        Me.LayoutControl1.Controls.Add(Me.RbDASS42)
        Me.LayoutControl1.Controls.Add(Me.LabelControl31)
        Me.LayoutControl1.Controls.Add(Me.LabelControl22)
        Me.LayoutControl1.Controls.Add(Me.LabelControl24)
        Me.LayoutControl1.Controls.Add(Me.LabelControl25)
        Me.LayoutControl1.Controls.Add(Me.LabelControl32)
        Me.LayoutControl1.Controls.Add(Me.LabelControl26)
        Me.LayoutControl1.Controls.Add(Me.LabelControl27)
        Me.LayoutControl1.Controls.Add(Me.LabelControl28)
        Me.LayoutControl1.Controls.Add(Me.LabelControl33)
        Me.LayoutControl1.Controls.Add(Me.LabelControl29)
        Me.LayoutControl1.Controls.Add(Me.LabelControl34)
        Me.LayoutControl1.Controls.Add(Me.LabelControl35)
        Me.LayoutControl1.Controls.Add(Me.LabelControl36)
        Me.LayoutControl1.Controls.Add(Me.LabelControl37)
        Me.LayoutControl1.Controls.Add(Me.LabelControl38)
        Me.LayoutControl1.Controls.Add(Me.LabelControl39)
        Me.LayoutControl1.Controls.Add(Me.LabelControl40)
        Me.LayoutControl1.Controls.Add(Me.LabelControl41)
        Me.LayoutControl1.Controls.Add(Me.LabelControl42)
        Me.LayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl1.HiddenItems.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem88})
        Me.LayoutControl1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControl1.Name = "LayoutControl1"
        Me.LayoutControl1.Root = Me.LayoutControlGroup1
        Me.LayoutControl1.Size = New System.Drawing.Size(1017, 595)
        Me.LayoutControl1.TabIndex = 1
        Me.LayoutControl1.Text = "LayoutControl1"
        '
        'btnRefresh
        '
        Me.btnRefresh.Location = New System.Drawing.Point(264, 540)
        Me.btnRefresh.Name = "btnRefresh"
        Me.btnRefresh.Size = New System.Drawing.Size(113, 33)
        Me.btnRefresh.StyleController = Me.LayoutControl1
        Me.btnRefresh.TabIndex = 66
        Me.btnRefresh.Text = "Refresh"
        '
        'btnDASSInfo
        '
        Me.btnDASSInfo.Image = My.Resources.Resources.information
        Me.btnDASSInfo.Location = New System.Drawing.Point(118, 540)
        Me.btnDASSInfo.Name = "btnDASSInfo"
        Me.btnDASSInfo.Size = New System.Drawing.Size(142, 33)
        Me.btnDASSInfo.StyleController = Me.LayoutControl1
        Me.btnDASSInfo.TabIndex = 65
        Me.btnDASSInfo.Text = "DASS Information"
        '
        'txtDASSScores
        '
        Me.txtDASSScores.Location = New System.Drawing.Point(113, 499)
        Me.txtDASSScores.Name = "txtDASSScores"
        Me.txtDASSScores.Size = New System.Drawing.Size(175, 20)
        Me.txtDASSScores.StyleController = Me.LayoutControl1
        Me.txtDASSScores.TabIndex = 42
        '
        'ChartControl1
        '
        Me.ChartControl1.DataBindings = Nothing
        XyDiagram1.AxisX.GridLines.Visible = True
        XyDiagram1.AxisX.Label.Angle = 45
        XyDiagram1.AxisX.Label.EnableAntialiasing = DevExpress.Utils.DefaultBoolean.[True]
        XyDiagram1.AxisX.Tickmarks.Visible = False
        XyDiagram1.AxisX.VisibleInPanesSerializable = "-1"
        XyDiagram1.AxisY.VisibleInPanesSerializable = "-1"
        Me.ChartControl1.Diagram = XyDiagram1
        Me.ChartControl1.Legend.Name = "Default Legend"
        Me.ChartControl1.Location = New System.Drawing.Point(24, 41)
        Me.ChartControl1.Name = "ChartControl1"
        PointSeriesLabel1.LineVisibility = DevExpress.Utils.DefaultBoolean.[True]
        Series1.Label = PointSeriesLabel1
        Series1.LabelsVisibility = DevExpress.Utils.DefaultBoolean.[False]
        Series1.LegendText = "Depression"
        Series1.Name = "Depression"
        Series1.Points.AddRange(New DevExpress.XtraCharts.SeriesPoint() {SeriesPoint1, SeriesPoint2, SeriesPoint3, SeriesPoint4})
        LineSeriesView1.Color = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        LineSeriesView1.LineMarkerOptions.BorderColor = System.Drawing.Color.White
        LineSeriesView1.LineMarkerOptions.Color = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        LineSeriesView1.MarkerVisibility = DevExpress.Utils.DefaultBoolean.[True]
        Series1.View = LineSeriesView1
        PointSeriesLabel2.LineVisibility = DevExpress.Utils.DefaultBoolean.[True]
        Series2.Label = PointSeriesLabel2
        Series2.LegendText = "Anxiety"
        Series2.Name = "Anxiety"
        Series2.Points.AddRange(New DevExpress.XtraCharts.SeriesPoint() {SeriesPoint5, SeriesPoint6, SeriesPoint7, SeriesPoint8})
        LineSeriesView2.Color = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        LineSeriesView2.LineMarkerOptions.Color = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        LineSeriesView2.MarkerVisibility = DevExpress.Utils.DefaultBoolean.[True]
        Series2.View = LineSeriesView2
        PointSeriesLabel3.LineVisibility = DevExpress.Utils.DefaultBoolean.[True]
        Series3.Label = PointSeriesLabel3
        Series3.LegendText = "Stress"
        Series3.Name = "Stress"
        Series3.Points.AddRange(New DevExpress.XtraCharts.SeriesPoint() {SeriesPoint9, SeriesPoint10, SeriesPoint11, SeriesPoint12})
        LineSeriesView3.Color = System.Drawing.Color.YellowGreen
        LineSeriesView3.LineMarkerOptions.Color = System.Drawing.Color.YellowGreen
        LineSeriesView3.MarkerVisibility = DevExpress.Utils.DefaultBoolean.[True]
        Series3.View = LineSeriesView3
        Me.ChartControl1.SeriesSerializable = New DevExpress.XtraCharts.Series() {Series1, Series2, Series3}
        PointSeriesLabel4.LineVisibility = DevExpress.Utils.DefaultBoolean.[True]
        Me.ChartControl1.SeriesTemplate.Label = PointSeriesLabel4
        LineSeriesView4.MarkerVisibility = DevExpress.Utils.DefaultBoolean.[False]
        Me.ChartControl1.SeriesTemplate.View = LineSeriesView4
        Me.ChartControl1.Size = New System.Drawing.Size(952, 483)
        Me.ChartControl1.TabIndex = 64
        ChartTitle1.Font = New System.Drawing.Font("Tahoma", 12.0!)
        ChartTitle1.Text = "DASS History"
        Me.ChartControl1.Titles.AddRange(New DevExpress.XtraCharts.ChartTitle() {ChartTitle1})
        '
        'btnPrint
        '
        Me.btnPrint.Image = My.Resources.Resources.printer_16
        Me.btnPrint.Location = New System.Drawing.Point(12, 540)
        Me.btnPrint.Name = "btnPrint"
        Me.btnPrint.Size = New System.Drawing.Size(102, 33)
        Me.btnPrint.StyleController = Me.LayoutControl1
        Me.btnPrint.TabIndex = 25
        Me.btnPrint.Text = "Print Preview"
        '
        'txtStressScore
        '
        Me.txtStressScore.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtStressScore.Location = New System.Drawing.Point(931, 540)
        Me.txtStressScore.Name = "txtStressScore"
        Me.txtStressScore.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtStressScore.Properties.Appearance.Options.UseFont = True
        Me.txtStressScore.Properties.Appearance.Options.UseTextOptions = True
        Me.txtStressScore.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtStressScore.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo, "", -1, True, False, False, DevExpress.XtraEditors.ImageLocation.MiddleCenter, Nothing, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject1, "", Nothing, Nothing, False)})
        Me.txtStressScore.Properties.DisplayFormat.FormatString = "n0"
        Me.txtStressScore.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtStressScore.Properties.IsFloatValue = False
        Me.txtStressScore.Properties.Mask.EditMask = "n0"
        Me.txtStressScore.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.txtStressScore.Properties.ReadOnly = True
        Me.txtStressScore.Size = New System.Drawing.Size(57, 26)
        Me.txtStressScore.StyleController = Me.LayoutControl1
        Me.txtStressScore.TabIndex = 24
        '
        'LabelControl10
        '
        Me.LabelControl10.Appearance.Options.UseTextOptions = True
        Me.LabelControl10.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.LabelControl10.Location = New System.Drawing.Point(24, 352)
        Me.LabelControl10.Name = "LabelControl10"
        Me.LabelControl10.Size = New System.Drawing.Size(387, 31)
        Me.LabelControl10.StyleController = Me.LayoutControl1
        Me.LabelControl10.TabIndex = 23
        Me.LabelControl10.Text = "10.  I felt that I had nothing to look forward to"
        '
        'txtAnxietyScore
        '
        Me.txtAnxietyScore.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtAnxietyScore.Location = New System.Drawing.Point(764, 540)
        Me.txtAnxietyScore.Name = "txtAnxietyScore"
        Me.txtAnxietyScore.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAnxietyScore.Properties.Appearance.Options.UseFont = True
        Me.txtAnxietyScore.Properties.Appearance.Options.UseTextOptions = True
        Me.txtAnxietyScore.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtAnxietyScore.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo, "", -1, True, False, False, DevExpress.XtraEditors.ImageLocation.MiddleCenter, Nothing, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject2, "", Nothing, Nothing, False)})
        Me.txtAnxietyScore.Properties.DisplayFormat.FormatString = "n0"
        Me.txtAnxietyScore.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtAnxietyScore.Properties.IsFloatValue = False
        Me.txtAnxietyScore.Properties.Mask.EditMask = "n0"
        Me.txtAnxietyScore.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.txtAnxietyScore.Properties.ReadOnly = True
        Me.txtAnxietyScore.Size = New System.Drawing.Size(57, 26)
        Me.txtAnxietyScore.StyleController = Me.LayoutControl1
        Me.txtAnxietyScore.TabIndex = 24
        '
        'LabelControl9
        '
        Me.LabelControl9.Appearance.Options.UseTextOptions = True
        Me.LabelControl9.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.LabelControl9.Location = New System.Drawing.Point(24, 316)
        Me.LabelControl9.Name = "LabelControl9"
        Me.LabelControl9.Size = New System.Drawing.Size(387, 32)
        Me.LabelControl9.StyleController = Me.LayoutControl1
        Me.LabelControl9.TabIndex = 22
        Me.LabelControl9.Text = "9.  I found myself in situations that made me so anxious I was most" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "relieved when they ended" & _
            ""
        '
        'LabelControl8
        '
        Me.LabelControl8.Appearance.Options.UseTextOptions = True
        Me.LabelControl8.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.LabelControl8.Location = New System.Drawing.Point(24, 287)
        Me.LabelControl8.Name = "LabelControl8"
        Me.LabelControl8.Size = New System.Drawing.Size(387, 25)
        Me.LabelControl8.StyleController = Me.LayoutControl1
        Me.LabelControl8.TabIndex = 21
        Me.LabelControl8.Text = "8.  I found it difficult to relax"
        '
        'txtDepressionScore
        '
        Me.txtDepressionScore.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtDepressionScore.Location = New System.Drawing.Point(597, 540)
        Me.txtDepressionScore.Name = "txtDepressionScore"
        Me.txtDepressionScore.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtDepressionScore.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDepressionScore.Properties.Appearance.Options.UseFont = True
        Me.txtDepressionScore.Properties.Appearance.Options.UseTextOptions = True
        Me.txtDepressionScore.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtDepressionScore.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo, "", -1, True, False, False, DevExpress.XtraEditors.ImageLocation.MiddleCenter, Nothing, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject3, "", Nothing, Nothing, False)})
        Me.txtDepressionScore.Properties.DisplayFormat.FormatString = "n0"
        Me.txtDepressionScore.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtDepressionScore.Properties.IsFloatValue = False
        Me.txtDepressionScore.Properties.Mask.EditMask = "n0"
        Me.txtDepressionScore.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.txtDepressionScore.Properties.ReadOnly = True
        Me.txtDepressionScore.Size = New System.Drawing.Size(57, 26)
        Me.txtDepressionScore.StyleController = Me.LayoutControl1
        Me.txtDepressionScore.TabIndex = 24
        '
        'LabelControl7
        '
        Me.LabelControl7.Appearance.Options.UseTextOptions = True
        Me.LabelControl7.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.LabelControl7.Location = New System.Drawing.Point(24, 252)
        Me.LabelControl7.Name = "LabelControl7"
        Me.LabelControl7.Size = New System.Drawing.Size(387, 31)
        Me.LabelControl7.StyleController = Me.LayoutControl1
        Me.LabelControl7.TabIndex = 20
        Me.LabelControl7.Text = "7.  I had a feeling of shakiness (eg, legs going to give way)"
        '
        'LabelControl6
        '
        Me.LabelControl6.Appearance.Options.UseTextOptions = True
        Me.LabelControl6.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.LabelControl6.Location = New System.Drawing.Point(24, 217)
        Me.LabelControl6.Name = "LabelControl6"
        Me.LabelControl6.Size = New System.Drawing.Size(387, 31)
        Me.LabelControl6.StyleController = Me.LayoutControl1
        Me.LabelControl6.TabIndex = 19
        Me.LabelControl6.Text = "6.  I tended to over-react to situations"
        '
        'LabelControl5
        '
        Me.LabelControl5.Appearance.Options.UseTextOptions = True
        Me.LabelControl5.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.LabelControl5.Location = New System.Drawing.Point(24, 182)
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Size = New System.Drawing.Size(387, 31)
        Me.LabelControl5.StyleController = Me.LayoutControl1
        Me.LabelControl5.TabIndex = 18
        Me.LabelControl5.Text = "5.  I just couldn't seem to get going"
        '
        'LabelControl4
        '
        Me.LabelControl4.Appearance.Options.UseTextOptions = True
        Me.LabelControl4.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.LabelControl4.Location = New System.Drawing.Point(24, 146)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(387, 32)
        Me.LabelControl4.StyleController = Me.LayoutControl1
        Me.LabelControl4.TabIndex = 17
        Me.LabelControl4.Text = "4.  I experienced breathing difficulty (eg, excessively rapid" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "breathing, breathlessnes" & _
            "s in the absence of physical exertion)"
        '
        'LabelControl3
        '
        Me.LabelControl3.Appearance.Options.UseTextOptions = True
        Me.LabelControl3.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.LabelControl3.Location = New System.Drawing.Point(24, 111)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(387, 31)
        Me.LabelControl3.StyleController = Me.LayoutControl1
        Me.LabelControl3.TabIndex = 16
        Me.LabelControl3.Text = "3.  I couldn't seem to experience any positive feeling at all"
        '
        'LabelControl2
        '
        Me.LabelControl2.Appearance.Options.UseTextOptions = True
        Me.LabelControl2.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.LabelControl2.Location = New System.Drawing.Point(24, 76)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(387, 31)
        Me.LabelControl2.StyleController = Me.LayoutControl1
        Me.LabelControl2.TabIndex = 15
        Me.LabelControl2.Text = "2.  I was aware of dryness of my mouth"
        '
        'LabelControl1
        '
        Me.LabelControl1.Appearance.Options.UseTextOptions = True
        Me.LabelControl1.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.LabelControl1.Location = New System.Drawing.Point(24, 41)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(387, 31)
        Me.LabelControl1.StyleController = Me.LayoutControl1
        Me.LabelControl1.TabIndex = 14
        Me.LabelControl1.Text = "1.  I found myself getting upset by quite trivial things"
        '
        'LabelControl11
        '
        Me.LabelControl11.Appearance.Options.UseTextOptions = True
        Me.LabelControl11.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.LabelControl11.Location = New System.Drawing.Point(24, 387)
        Me.LabelControl11.Name = "LabelControl11"
        Me.LabelControl11.Size = New System.Drawing.Size(387, 31)
        Me.LabelControl11.StyleController = Me.LayoutControl1
        Me.LabelControl11.TabIndex = 14
        Me.LabelControl11.Text = "11.  I found myself getting upset rather easily"
        '
        'LabelControl12
        '
        Me.LabelControl12.Appearance.Options.UseTextOptions = True
        Me.LabelControl12.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.LabelControl12.Location = New System.Drawing.Point(24, 422)
        Me.LabelControl12.Name = "LabelControl12"
        Me.LabelControl12.Size = New System.Drawing.Size(387, 31)
        Me.LabelControl12.StyleController = Me.LayoutControl1
        Me.LabelControl12.TabIndex = 14
        Me.LabelControl12.Text = "12. I felt that I was using a lot of nervous energy"
        '
        'LabelControl13
        '
        Me.LabelControl13.Appearance.Options.UseTextOptions = True
        Me.LabelControl13.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.LabelControl13.Location = New System.Drawing.Point(24, 457)
        Me.LabelControl13.Name = "LabelControl13"
        Me.LabelControl13.Size = New System.Drawing.Size(387, 31)
        Me.LabelControl13.StyleController = Me.LayoutControl1
        Me.LabelControl13.TabIndex = 14
        Me.LabelControl13.Text = "13. I felt sad and depressed"
        '
        'LabelControl14
        '
        Me.LabelControl14.Appearance.Options.UseTextOptions = True
        Me.LabelControl14.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.LabelControl14.Location = New System.Drawing.Point(24, 492)
        Me.LabelControl14.Name = "LabelControl14"
        Me.LabelControl14.Size = New System.Drawing.Size(387, 32)
        Me.LabelControl14.StyleController = Me.LayoutControl1
        Me.LabelControl14.TabIndex = 14
        Me.LabelControl14.Text = "14. I found myself getting impatient when I was delayed in any way" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(eg, lifts, traffic lights," & _
            " being kept waiting)"
        '
        'LabelControl15
        '
        Me.LabelControl15.Appearance.Options.UseTextOptions = True
        Me.LabelControl15.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.LabelControl15.Location = New System.Drawing.Point(24, 41)
        Me.LabelControl15.Name = "LabelControl15"
        Me.LabelControl15.Size = New System.Drawing.Size(474, 27)
        Me.LabelControl15.StyleController = Me.LayoutControl1
        Me.LabelControl15.TabIndex = 14
        Me.LabelControl15.Text = "15. I had a feeling of faintness"
        '
        'LabelControl16
        '
        Me.LabelControl16.Appearance.Options.UseTextOptions = True
        Me.LabelControl16.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.LabelControl16.Location = New System.Drawing.Point(24, 41)
        Me.LabelControl16.Name = "LabelControl16"
        Me.LabelControl16.Size = New System.Drawing.Size(384, 33)
        Me.LabelControl16.StyleController = Me.LayoutControl1
        Me.LabelControl16.TabIndex = 14
        Me.LabelControl16.Text = "29. I found it hard to calm down after something upset me"
        '
        'LabelControl17
        '
        Me.LabelControl17.Appearance.Options.UseTextOptions = True
        Me.LabelControl17.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.LabelControl17.Location = New System.Drawing.Point(24, 103)
        Me.LabelControl17.Name = "LabelControl17"
        Me.LabelControl17.Size = New System.Drawing.Size(474, 27)
        Me.LabelControl17.StyleController = Me.LayoutControl1
        Me.LabelControl17.TabIndex = 14
        Me.LabelControl17.Text = "17. I felt I wasn't worth much as a person"
        '
        'LabelControl18
        '
        Me.LabelControl18.Appearance.Options.UseTextOptions = True
        Me.LabelControl18.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.LabelControl18.Location = New System.Drawing.Point(24, 72)
        Me.LabelControl18.Name = "LabelControl18"
        Me.LabelControl18.Size = New System.Drawing.Size(474, 27)
        Me.LabelControl18.StyleController = Me.LayoutControl1
        Me.LabelControl18.TabIndex = 14
        Me.LabelControl18.Text = "16. I felt that I had lost interest in just about everything"
        '
        'LabelControl19
        '
        Me.LabelControl19.Appearance.Options.UseTextOptions = True
        Me.LabelControl19.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.LabelControl19.Location = New System.Drawing.Point(24, 244)
        Me.LabelControl19.Name = "LabelControl19"
        Me.LabelControl19.Size = New System.Drawing.Size(474, 27)
        Me.LabelControl19.StyleController = Me.LayoutControl1
        Me.LabelControl19.TabIndex = 14
        Me.LabelControl19.Text = "20. I felt scared without any good reason"
        '
        'LabelControl30
        '
        Me.LabelControl30.Appearance.Options.UseTextOptions = True
        Me.LabelControl30.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.LabelControl30.Location = New System.Drawing.Point(24, 107)
        Me.LabelControl30.Name = "LabelControl30"
        Me.LabelControl30.Size = New System.Drawing.Size(384, 25)
        Me.LabelControl30.StyleController = Me.LayoutControl1
        Me.LabelControl30.TabIndex = 14
        Me.LabelControl30.Text = "31.  I was unable to become enthusiastic about anything"
        '
        'LabelControl20
        '
        Me.LabelControl20.Appearance.Options.UseTextOptions = True
        Me.LabelControl20.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.LabelControl20.Location = New System.Drawing.Point(24, 134)
        Me.LabelControl20.Name = "LabelControl20"
        Me.LabelControl20.Size = New System.Drawing.Size(474, 27)
        Me.LabelControl20.StyleController = Me.LayoutControl1
        Me.LabelControl20.TabIndex = 14
        Me.LabelControl20.Text = "18. I felt that I was rather touchy"
        '
        'LabelControl21
        '
        Me.LabelControl21.Appearance.Options.UseTextOptions = True
        Me.LabelControl21.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.LabelControl21.Location = New System.Drawing.Point(24, 306)
        Me.LabelControl21.Name = "LabelControl21"
        Me.LabelControl21.Size = New System.Drawing.Size(474, 27)
        Me.LabelControl21.StyleController = Me.LayoutControl1
        Me.LabelControl21.TabIndex = 14
        Me.LabelControl21.Text = "22. I found it hard to wind down"
        '
        'LabelControl23
        '
        Me.LabelControl23.Appearance.Options.UseTextOptions = True
        Me.LabelControl23.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.LabelControl23.Location = New System.Drawing.Point(24, 165)
        Me.LabelControl23.Name = "LabelControl23"
        Me.LabelControl23.Size = New System.Drawing.Size(474, 75)
        Me.LabelControl23.StyleController = Me.LayoutControl1
        Me.LabelControl23.TabIndex = 14
        Me.LabelControl23.Text = "19. I perspired noticeably (eg, hands sweaty) in the absence of high" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "temperatures or physical" & _
            " exertion"
        '
        'LabelControl31
        '
        Me.LabelControl31.Appearance.Options.UseTextOptions = True
        Me.LabelControl31.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.LabelControl31.Location = New System.Drawing.Point(24, 78)
        Me.LabelControl31.Name = "LabelControl31"
        Me.LabelControl31.Size = New System.Drawing.Size(384, 25)
        Me.LabelControl31.StyleController = Me.LayoutControl1
        Me.LabelControl31.TabIndex = 14
        Me.LabelControl31.Text = "30. I feared that I would be ""thrown"" by some trivial but" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "unfamiliar task"
        '
        'LabelControl22
        '
        Me.LabelControl22.Appearance.Options.UseTextOptions = True
        Me.LabelControl22.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.LabelControl22.Location = New System.Drawing.Point(24, 275)
        Me.LabelControl22.Name = "LabelControl22"
        Me.LabelControl22.Size = New System.Drawing.Size(474, 27)
        Me.LabelControl22.StyleController = Me.LayoutControl1
        Me.LabelControl22.TabIndex = 14
        Me.LabelControl22.Text = "21. I felt that life wasn't worthwhile"
        '
        'LabelControl24
        '
        Me.LabelControl24.Appearance.Options.UseTextOptions = True
        Me.LabelControl24.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.LabelControl24.Location = New System.Drawing.Point(24, 337)
        Me.LabelControl24.Name = "LabelControl24"
        Me.LabelControl24.Size = New System.Drawing.Size(474, 27)
        Me.LabelControl24.StyleController = Me.LayoutControl1
        Me.LabelControl24.TabIndex = 14
        Me.LabelControl24.Text = "23. I had difficulty in swallowing"
        '
        'LabelControl25
        '
        Me.LabelControl25.Appearance.Options.UseTextOptions = True
        Me.LabelControl25.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.LabelControl25.Location = New System.Drawing.Point(24, 368)
        Me.LabelControl25.Name = "LabelControl25"
        Me.LabelControl25.Size = New System.Drawing.Size(474, 27)
        Me.LabelControl25.StyleController = Me.LayoutControl1
        Me.LabelControl25.TabIndex = 14
        Me.LabelControl25.Text = "24. I couldn't seem to get any enjoyment out of the things I did"
        '
        'LabelControl32
        '
        Me.LabelControl32.Appearance.Options.UseTextOptions = True
        Me.LabelControl32.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.LabelControl32.Location = New System.Drawing.Point(24, 136)
        Me.LabelControl32.Name = "LabelControl32"
        Me.LabelControl32.Size = New System.Drawing.Size(384, 25)
        Me.LabelControl32.StyleController = Me.LayoutControl1
        Me.LabelControl32.TabIndex = 14
        Me.LabelControl32.Text = "32. I found it difficult to tolerate interruptions to what I was doing"
        '
        'LabelControl26
        '
        Me.LabelControl26.Appearance.Options.UseTextOptions = True
        Me.LabelControl26.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.LabelControl26.Location = New System.Drawing.Point(24, 399)
        Me.LabelControl26.Name = "LabelControl26"
        Me.LabelControl26.Size = New System.Drawing.Size(474, 32)
        Me.LabelControl26.StyleController = Me.LayoutControl1
        Me.LabelControl26.TabIndex = 14
        Me.LabelControl26.Text = "25. I was aware of the action of my heart in the absence of physical" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "exertion (eg, sense of he" & _
            "art rate increase, heart missing a beat)"
        '
        'LabelControl27
        '
        Me.LabelControl27.Appearance.Options.UseTextOptions = True
        Me.LabelControl27.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.LabelControl27.Location = New System.Drawing.Point(24, 435)
        Me.LabelControl27.Name = "LabelControl27"
        Me.LabelControl27.Size = New System.Drawing.Size(474, 27)
        Me.LabelControl27.StyleController = Me.LayoutControl1
        Me.LabelControl27.TabIndex = 14
        Me.LabelControl27.Text = "26. I felt down-hearted and blue"
        '
        'LabelControl28
        '
        Me.LabelControl28.Appearance.Options.UseTextOptions = True
        Me.LabelControl28.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.LabelControl28.Location = New System.Drawing.Point(24, 466)
        Me.LabelControl28.Name = "LabelControl28"
        Me.LabelControl28.Size = New System.Drawing.Size(474, 27)
        Me.LabelControl28.StyleController = Me.LayoutControl1
        Me.LabelControl28.TabIndex = 14
        Me.LabelControl28.Text = "27. I found that I was very irritiable"
        '
        'LabelControl33
        '
        Me.LabelControl33.Appearance.Options.UseTextOptions = True
        Me.LabelControl33.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.LabelControl33.Location = New System.Drawing.Point(24, 165)
        Me.LabelControl33.Name = "LabelControl33"
        Me.LabelControl33.Size = New System.Drawing.Size(384, 25)
        Me.LabelControl33.StyleController = Me.LayoutControl1
        Me.LabelControl33.TabIndex = 14
        Me.LabelControl33.Text = "33. I was in a state of nervous tension"
        '
        'LabelControl29
        '
        Me.LabelControl29.Appearance.Options.UseTextOptions = True
        Me.LabelControl29.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.LabelControl29.Location = New System.Drawing.Point(24, 497)
        Me.LabelControl29.Name = "LabelControl29"
        Me.LabelControl29.Size = New System.Drawing.Size(474, 27)
        Me.LabelControl29.StyleController = Me.LayoutControl1
        Me.LabelControl29.TabIndex = 14
        Me.LabelControl29.Text = "28. I felt I was close to panic"
        '
        'LabelControl34
        '
        Me.LabelControl34.Appearance.Options.UseTextOptions = True
        Me.LabelControl34.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.LabelControl34.Location = New System.Drawing.Point(24, 194)
        Me.LabelControl34.Name = "LabelControl34"
        Me.LabelControl34.Size = New System.Drawing.Size(384, 25)
        Me.LabelControl34.StyleController = Me.LayoutControl1
        Me.LabelControl34.TabIndex = 14
        Me.LabelControl34.Text = "34. I felt I was pretty worthless"
        '
        'LabelControl35
        '
        Me.LabelControl35.Appearance.Options.UseTextOptions = True
        Me.LabelControl35.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.LabelControl35.Location = New System.Drawing.Point(24, 223)
        Me.LabelControl35.Name = "LabelControl35"
        Me.LabelControl35.Size = New System.Drawing.Size(384, 32)
        Me.LabelControl35.StyleController = Me.LayoutControl1
        Me.LabelControl35.TabIndex = 14
        Me.LabelControl35.Text = "35. I was intolerant of anything that kept me from getting on with" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "what I was doing"
        '
        'LabelControl36
        '
        Me.LabelControl36.Appearance.Options.UseTextOptions = True
        Me.LabelControl36.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.LabelControl36.Location = New System.Drawing.Point(24, 259)
        Me.LabelControl36.Name = "LabelControl36"
        Me.LabelControl36.Size = New System.Drawing.Size(384, 25)
        Me.LabelControl36.StyleController = Me.LayoutControl1
        Me.LabelControl36.TabIndex = 14
        Me.LabelControl36.Text = "36. I felt terrified"
        '
        'LabelControl37
        '
        Me.LabelControl37.Appearance.Options.UseTextOptions = True
        Me.LabelControl37.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.LabelControl37.Location = New System.Drawing.Point(24, 288)
        Me.LabelControl37.Name = "LabelControl37"
        Me.LabelControl37.Size = New System.Drawing.Size(384, 25)
        Me.LabelControl37.StyleController = Me.LayoutControl1
        Me.LabelControl37.TabIndex = 14
        Me.LabelControl37.Text = "37. I could see nothing in the future to be hopeful about"
        '
        'LabelControl38
        '
        Me.LabelControl38.Appearance.Options.UseTextOptions = True
        Me.LabelControl38.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.LabelControl38.Location = New System.Drawing.Point(24, 317)
        Me.LabelControl38.Name = "LabelControl38"
        Me.LabelControl38.Size = New System.Drawing.Size(384, 25)
        Me.LabelControl38.StyleController = Me.LayoutControl1
        Me.LabelControl38.TabIndex = 14
        Me.LabelControl38.Text = "38. I felt that life was meaningless"
        '
        'LabelControl39
        '
        Me.LabelControl39.Appearance.Options.UseTextOptions = True
        Me.LabelControl39.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.LabelControl39.Location = New System.Drawing.Point(24, 346)
        Me.LabelControl39.Name = "LabelControl39"
        Me.LabelControl39.Size = New System.Drawing.Size(384, 25)
        Me.LabelControl39.StyleController = Me.LayoutControl1
        Me.LabelControl39.TabIndex = 14
        Me.LabelControl39.Text = "39. I found myself getting agitated"
        '
        'LabelControl40
        '
        Me.LabelControl40.Appearance.Options.UseTextOptions = True
        Me.LabelControl40.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.LabelControl40.Location = New System.Drawing.Point(24, 375)
        Me.LabelControl40.Name = "LabelControl40"
        Me.LabelControl40.Size = New System.Drawing.Size(384, 32)
        Me.LabelControl40.StyleController = Me.LayoutControl1
        Me.LabelControl40.TabIndex = 14
        Me.LabelControl40.Text = "40. I was worried about situations in which I might panic and make" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "a fool of myself"
        '
        'LabelControl41
        '
        Me.LabelControl41.Appearance.Options.UseTextOptions = True
        Me.LabelControl41.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.LabelControl41.Location = New System.Drawing.Point(24, 411)
        Me.LabelControl41.Name = "LabelControl41"
        Me.LabelControl41.Size = New System.Drawing.Size(384, 25)
        Me.LabelControl41.StyleController = Me.LayoutControl1
        Me.LabelControl41.TabIndex = 14
        Me.LabelControl41.Text = "41. I experienced trembling (eg, in the hands)"
        '
        'LabelControl42
        '
        Me.LabelControl42.Appearance.Options.UseTextOptions = True
        Me.LabelControl42.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.LabelControl42.Location = New System.Drawing.Point(24, 440)
        Me.LabelControl42.Name = "LabelControl42"
        Me.LabelControl42.Size = New System.Drawing.Size(384, 33)
        Me.LabelControl42.StyleController = Me.LayoutControl1
        Me.LabelControl42.TabIndex = 14
        Me.LabelControl42.Text = "42. I found it difficult to work up the initiative to do things"
        '
        'LayoutControlItem88
        '
        Me.LayoutControlItem88.Control = Me.txtDASSScores
        Me.LayoutControlItem88.CustomizationFormText = "LayoutControlItem88"
        Me.LayoutControlItem88.Location = New System.Drawing.Point(106, 492)
        Me.LayoutControlItem88.Name = "LayoutControlItem88"
        Me.LayoutControlItem88.Size = New System.Drawing.Size(186, 37)
        Me.LayoutControlItem88.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem88.TextVisible = False
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.CustomizationFormText = "LayoutControlGroup1"
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.EmptySpaceItem1, Me.LayoutControlItem21, Me.btnPrintLayoutItem, Me.EmptySpaceItem2, Me.TabbedControlGroup1, Me.LayoutControlItem86, Me.LayoutControlItem87, Me.LayoutControlItem90, Me.LayoutControlItem91})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, -5)
        Me.LayoutControlGroup1.Name = "LayoutControlGroup1"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(1000, 600)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.CustomizationFormText = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(369, 533)
        Me.EmptySpaceItem1.MinSize = New System.Drawing.Size(110, 30)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(110, 37)
        Me.EmptySpaceItem1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem21
        '
        Me.LayoutControlItem21.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LayoutControlItem21.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlItem21.Control = Me.txtStressScore
        Me.LayoutControlItem21.ControlAlignment = System.Drawing.ContentAlignment.MiddleRight
        Me.LayoutControlItem21.CustomizationFormText = "Stress: "
        Me.LayoutControlItem21.Location = New System.Drawing.Point(813, 533)
        Me.LayoutControlItem21.MaxSize = New System.Drawing.Size(167, 37)
        Me.LayoutControlItem21.MinSize = New System.Drawing.Size(167, 37)
        Me.LayoutControlItem21.Name = "LayoutControlItem21"
        Me.LayoutControlItem21.Size = New System.Drawing.Size(167, 37)
        Me.LayoutControlItem21.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem21.Text = "Stress: "
        Me.LayoutControlItem21.TextSize = New System.Drawing.Size(101, 19)
        '
        'btnPrintLayoutItem
        '
        Me.btnPrintLayoutItem.Control = Me.btnPrint
        Me.btnPrintLayoutItem.CustomizationFormText = "btnPrintLayoutItem"
        Me.btnPrintLayoutItem.Location = New System.Drawing.Point(0, 533)
        Me.btnPrintLayoutItem.MaxSize = New System.Drawing.Size(106, 37)
        Me.btnPrintLayoutItem.MinSize = New System.Drawing.Size(106, 37)
        Me.btnPrintLayoutItem.Name = "btnPrintLayoutItem"
        Me.btnPrintLayoutItem.Size = New System.Drawing.Size(106, 37)
        Me.btnPrintLayoutItem.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.btnPrintLayoutItem.TextSize = New System.Drawing.Size(0, 0)
        Me.btnPrintLayoutItem.TextVisible = False
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        Me.EmptySpaceItem2.CustomizationFormText = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(0, 570)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(980, 10)
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'TabbedControlGroup1
        '
        Me.TabbedControlGroup1.CustomizationFormText = "TabbedControlGroup1"
        Me.TabbedControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.TabbedControlGroup1.MultiLine = DevExpress.Utils.DefaultBoolean.[True]
        Me.TabbedControlGroup1.Name = "TabbedControlGroup1"
        Me.TabbedControlGroup1.SelectedTabPage = Me.LayoutControlGroup5
        Me.TabbedControlGroup1.SelectedTabPageIndex = 3
        Me.TabbedControlGroup1.Size = New System.Drawing.Size(980, 533)
        Me.TabbedControlGroup1.TabPages.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGroup2, Me.LayoutControlGroup3, Me.LayoutControlGroup4, Me.LayoutControlGroup5})
        '
        'LayoutControlGroup5
        '
        Me.LayoutControlGroup5.CustomizationFormText = "Results Chart"
        Me.LayoutControlGroup5.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem89})
        Me.LayoutControlGroup5.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup5.Name = "LayoutControlGroup5"
        Me.LayoutControlGroup5.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup5.Size = New System.Drawing.Size(956, 487)
        Me.LayoutControlGroup5.Text = "Results Chart"
        '
        'LayoutControlItem89
        '
        Me.LayoutControlItem89.Control = Me.ChartControl1
        Me.LayoutControlItem89.CustomizationFormText = "LayoutControlItem89"
        Me.LayoutControlItem89.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem89.Name = "LayoutControlItem89"
        Me.LayoutControlItem89.Size = New System.Drawing.Size(956, 487)
        Me.LayoutControlItem89.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem89.TextVisible = False
        '
        'LayoutControlItem91
        '
        Me.LayoutControlItem91.Control = Me.btnRefresh
        Me.LayoutControlItem91.CustomizationFormText = "LayoutControlItem91"
        Me.LayoutControlItem91.Location = New System.Drawing.Point(252, 533)
        Me.LayoutControlItem91.MinSize = New System.Drawing.Size(51, 26)
        Me.LayoutControlItem91.Name = "LayoutControlItem91"
        Me.LayoutControlItem91.Size = New System.Drawing.Size(117, 37)
        Me.LayoutControlItem91.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem91.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem91.TextVisible = False
        '
        'LayoutControlGroup2
        '
        Me.LayoutControlGroup2.CustomizationFormText = "Questions 1-14"
        Me.LayoutControlGroup2.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem11, Me.LayoutControlItem1, Me.LayoutControlItem2, Me.LayoutControlItem3, Me.LayoutControlItem4, Me.LayoutControlItem5, Me.LayoutControlItem20, Me.LayoutControlItem19, Me.LayoutControlItem18, Me.LayoutControlItem17, Me.LayoutControlItem16, Me.LayoutControlItem15, Me.LayoutControlItem14, Me.LayoutControlItem13, Me.LayoutControlItem12, Me.LayoutControlItem6, Me.LayoutControlItem7, Me.LayoutControlItem8, Me.LayoutControlItem9, Me.LayoutControlItem10, Me.LayoutControlItem22, Me.LayoutControlItem23, Me.LayoutControlItem24, Me.LayoutControlItem25, Me.LayoutControlItem26, Me.LayoutControlItem27, Me.LayoutControlItem28, Me.LayoutControlItem29})
        Me.LayoutControlGroup2.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup2.Name = "LayoutControlGroup2"
        Me.LayoutControlGroup2.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup2.Size = New System.Drawing.Size(956, 487)
        Me.LayoutControlGroup2.Text = "Questions 1-14"
        '
        'LayoutControlItem11
        '
        Me.LayoutControlItem11.Control = Me.LabelControl1
        Me.LayoutControlItem11.CustomizationFormText = "LayoutControlItem11"
        Me.LayoutControlItem11.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem11.MaxSize = New System.Drawing.Size(340, 48)
        Me.LayoutControlItem11.MinSize = New System.Drawing.Size(340, 35)
        Me.LayoutControlItem11.Name = "LayoutControlItem11"
        Me.LayoutControlItem11.Size = New System.Drawing.Size(391, 35)
        Me.LayoutControlItem11.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem11.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem11.TextVisible = False
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.LabelControl14
        Me.LayoutControlItem2.CustomizationFormText = "LayoutControlItem2"
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 451)
        Me.LayoutControlItem2.MinSize = New System.Drawing.Size(390, 36)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(391, 36)
        Me.LayoutControlItem2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem2.TextVisible = False
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.LabelControl13
        Me.LayoutControlItem3.CustomizationFormText = "LayoutControlItem3"
        Me.LayoutControlItem3.Location = New System.Drawing.Point(0, 416)
        Me.LayoutControlItem3.MaxSize = New System.Drawing.Size(340, 48)
        Me.LayoutControlItem3.MinSize = New System.Drawing.Size(340, 35)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(391, 35)
        Me.LayoutControlItem3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem3.TextVisible = False
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.LabelControl12
        Me.LayoutControlItem4.CustomizationFormText = "LayoutControlItem4"
        Me.LayoutControlItem4.Location = New System.Drawing.Point(0, 381)
        Me.LayoutControlItem4.MaxSize = New System.Drawing.Size(340, 48)
        Me.LayoutControlItem4.MinSize = New System.Drawing.Size(340, 35)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(391, 35)
        Me.LayoutControlItem4.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem4.TextVisible = False
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.LabelControl11
        Me.LayoutControlItem5.CustomizationFormText = "LayoutControlItem5"
        Me.LayoutControlItem5.Location = New System.Drawing.Point(0, 346)
        Me.LayoutControlItem5.MaxSize = New System.Drawing.Size(340, 48)
        Me.LayoutControlItem5.MinSize = New System.Drawing.Size(340, 35)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(391, 35)
        Me.LayoutControlItem5.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem5.TextVisible = False
        '
        'LayoutControlItem20
        '
        Me.LayoutControlItem20.Control = Me.LabelControl10
        Me.LayoutControlItem20.CustomizationFormText = "LayoutControlItem20"
        Me.LayoutControlItem20.Location = New System.Drawing.Point(0, 311)
        Me.LayoutControlItem20.MaxSize = New System.Drawing.Size(340, 48)
        Me.LayoutControlItem20.MinSize = New System.Drawing.Size(340, 35)
        Me.LayoutControlItem20.Name = "LayoutControlItem20"
        Me.LayoutControlItem20.Size = New System.Drawing.Size(391, 35)
        Me.LayoutControlItem20.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem20.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem20.TextVisible = False
        '
        'LayoutControlItem19
        '
        Me.LayoutControlItem19.Control = Me.LabelControl9
        Me.LayoutControlItem19.CustomizationFormText = "LayoutControlItem19"
        Me.LayoutControlItem19.Location = New System.Drawing.Point(0, 275)
        Me.LayoutControlItem19.MinSize = New System.Drawing.Size(391, 36)
        Me.LayoutControlItem19.Name = "LayoutControlItem19"
        Me.LayoutControlItem19.Size = New System.Drawing.Size(391, 36)
        Me.LayoutControlItem19.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem19.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem19.TextVisible = False
        '
        'LayoutControlItem18
        '
        Me.LayoutControlItem18.Control = Me.LabelControl8
        Me.LayoutControlItem18.CustomizationFormText = "LayoutControlItem18"
        Me.LayoutControlItem18.Location = New System.Drawing.Point(0, 246)
        Me.LayoutControlItem18.MinSize = New System.Drawing.Size(166, 20)
        Me.LayoutControlItem18.Name = "LayoutControlItem18"
        Me.LayoutControlItem18.Size = New System.Drawing.Size(391, 29)
        Me.LayoutControlItem18.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem18.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem18.TextVisible = False
        '
        'LayoutControlItem17
        '
        Me.LayoutControlItem17.Control = Me.LabelControl7
        Me.LayoutControlItem17.CustomizationFormText = "LayoutControlItem17"
        Me.LayoutControlItem17.Location = New System.Drawing.Point(0, 211)
        Me.LayoutControlItem17.MaxSize = New System.Drawing.Size(340, 48)
        Me.LayoutControlItem17.MinSize = New System.Drawing.Size(340, 35)
        Me.LayoutControlItem17.Name = "LayoutControlItem17"
        Me.LayoutControlItem17.Size = New System.Drawing.Size(391, 35)
        Me.LayoutControlItem17.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem17.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem17.TextVisible = False
        '
        'LayoutControlItem16
        '
        Me.LayoutControlItem16.Control = Me.LabelControl6
        Me.LayoutControlItem16.CustomizationFormText = "LayoutControlItem16"
        Me.LayoutControlItem16.Location = New System.Drawing.Point(0, 176)
        Me.LayoutControlItem16.MaxSize = New System.Drawing.Size(340, 48)
        Me.LayoutControlItem16.MinSize = New System.Drawing.Size(340, 35)
        Me.LayoutControlItem16.Name = "LayoutControlItem16"
        Me.LayoutControlItem16.Size = New System.Drawing.Size(391, 35)
        Me.LayoutControlItem16.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem16.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem16.TextVisible = False
        '
        'LayoutControlItem15
        '
        Me.LayoutControlItem15.Control = Me.LabelControl5
        Me.LayoutControlItem15.CustomizationFormText = "LayoutControlItem15"
        Me.LayoutControlItem15.Location = New System.Drawing.Point(0, 141)
        Me.LayoutControlItem15.MaxSize = New System.Drawing.Size(340, 48)
        Me.LayoutControlItem15.MinSize = New System.Drawing.Size(340, 35)
        Me.LayoutControlItem15.Name = "LayoutControlItem15"
        Me.LayoutControlItem15.Size = New System.Drawing.Size(391, 35)
        Me.LayoutControlItem15.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem15.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem15.TextVisible = False
        '
        'LayoutControlItem14
        '
        Me.LayoutControlItem14.Control = Me.LabelControl4
        Me.LayoutControlItem14.CustomizationFormText = "LayoutControlItem14"
        Me.LayoutControlItem14.Location = New System.Drawing.Point(0, 105)
        Me.LayoutControlItem14.MinSize = New System.Drawing.Size(357, 36)
        Me.LayoutControlItem14.Name = "LayoutControlItem14"
        Me.LayoutControlItem14.Size = New System.Drawing.Size(391, 36)
        Me.LayoutControlItem14.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem14.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem14.TextVisible = False
        '
        'LayoutControlItem13
        '
        Me.LayoutControlItem13.Control = Me.LabelControl3
        Me.LayoutControlItem13.CustomizationFormText = "LayoutControlItem13"
        Me.LayoutControlItem13.Location = New System.Drawing.Point(0, 70)
        Me.LayoutControlItem13.MaxSize = New System.Drawing.Size(340, 48)
        Me.LayoutControlItem13.MinSize = New System.Drawing.Size(340, 35)
        Me.LayoutControlItem13.Name = "LayoutControlItem13"
        Me.LayoutControlItem13.Size = New System.Drawing.Size(391, 35)
        Me.LayoutControlItem13.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem13.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem13.TextVisible = False
        '
        'LayoutControlItem12
        '
        Me.LayoutControlItem12.Control = Me.LabelControl2
        Me.LayoutControlItem12.CustomizationFormText = "LayoutControlItem12"
        Me.LayoutControlItem12.Location = New System.Drawing.Point(0, 35)
        Me.LayoutControlItem12.MaxSize = New System.Drawing.Size(340, 48)
        Me.LayoutControlItem12.MinSize = New System.Drawing.Size(340, 35)
        Me.LayoutControlItem12.Name = "LayoutControlItem12"
        Me.LayoutControlItem12.Size = New System.Drawing.Size(391, 35)
        Me.LayoutControlItem12.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem12.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem12.TextVisible = False
        '
        'LayoutControlGroup3
        '
        Me.LayoutControlGroup3.CustomizationFormText = "Questions 15-28"
        Me.LayoutControlGroup3.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem30, Me.LayoutControlItem34, Me.LayoutControlItem35, Me.LayoutControlItem37, Me.LayoutControlItem40, Me.LayoutControlItem36, Me.LayoutControlItem39, Me.LayoutControlItem38, Me.LayoutControlItem41, Me.LayoutControlItem42, Me.LayoutControlItem43, Me.LayoutControlItem44, Me.LayoutControlItem45, Me.LayoutControlItem46, Me.LayoutControlItem33, Me.LayoutControlItem47, Me.LayoutControlItem48, Me.LayoutControlItem49, Me.LayoutControlItem50, Me.LayoutControlItem51, Me.LayoutControlItem52, Me.LayoutControlItem53, Me.LayoutControlItem54, Me.LayoutControlItem55, Me.LayoutControlItem56, Me.LayoutControlItem57, Me.LayoutControlItem58, Me.LayoutControlItem59})
        Me.LayoutControlGroup3.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup3.Name = "LayoutControlGroup3"
        Me.LayoutControlGroup3.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup3.Size = New System.Drawing.Size(956, 487)
        Me.LayoutControlGroup3.Text = "Questions 15-28"
        '
        'LayoutControlItem30
        '
        Me.LayoutControlItem30.Control = Me.LabelControl15
        Me.LayoutControlItem30.CustomizationFormText = "LayoutControlItem30"
        Me.LayoutControlItem30.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem30.MaxSize = New System.Drawing.Size(0, 37)
        Me.LayoutControlItem30.MinSize = New System.Drawing.Size(220, 31)
        Me.LayoutControlItem30.Name = "LayoutControlItem30"
        Me.LayoutControlItem30.Size = New System.Drawing.Size(478, 31)
        Me.LayoutControlItem30.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem30.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem30.TextVisible = False
        '
        'LayoutControlItem34
        '
        Me.LayoutControlItem34.Control = Me.LabelControl17
        Me.LayoutControlItem34.CustomizationFormText = "LayoutControlItem34"
        Me.LayoutControlItem34.Location = New System.Drawing.Point(0, 62)
        Me.LayoutControlItem34.MaxSize = New System.Drawing.Size(0, 37)
        Me.LayoutControlItem34.MinSize = New System.Drawing.Size(220, 31)
        Me.LayoutControlItem34.Name = "LayoutControlItem34"
        Me.LayoutControlItem34.Size = New System.Drawing.Size(478, 31)
        Me.LayoutControlItem34.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem34.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem34.TextVisible = False
        '
        'LayoutControlItem35
        '
        Me.LayoutControlItem35.Control = Me.LabelControl18
        Me.LayoutControlItem35.CustomizationFormText = "LayoutControlItem35"
        Me.LayoutControlItem35.Location = New System.Drawing.Point(0, 31)
        Me.LayoutControlItem35.MaxSize = New System.Drawing.Size(0, 37)
        Me.LayoutControlItem35.MinSize = New System.Drawing.Size(220, 31)
        Me.LayoutControlItem35.Name = "LayoutControlItem35"
        Me.LayoutControlItem35.Size = New System.Drawing.Size(478, 31)
        Me.LayoutControlItem35.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem35.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem35.TextVisible = False
        '
        'LayoutControlItem37
        '
        Me.LayoutControlItem37.Control = Me.LabelControl20
        Me.LayoutControlItem37.CustomizationFormText = "LayoutControlItem37"
        Me.LayoutControlItem37.Location = New System.Drawing.Point(0, 93)
        Me.LayoutControlItem37.MaxSize = New System.Drawing.Size(0, 37)
        Me.LayoutControlItem37.MinSize = New System.Drawing.Size(220, 31)
        Me.LayoutControlItem37.Name = "LayoutControlItem37"
        Me.LayoutControlItem37.Size = New System.Drawing.Size(478, 31)
        Me.LayoutControlItem37.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem37.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem37.TextVisible = False
        '
        'LayoutControlItem40
        '
        Me.LayoutControlItem40.Control = Me.LabelControl23
        Me.LayoutControlItem40.CustomizationFormText = "LayoutControlItem40"
        Me.LayoutControlItem40.Location = New System.Drawing.Point(0, 124)
        Me.LayoutControlItem40.MinSize = New System.Drawing.Size(393, 36)
        Me.LayoutControlItem40.Name = "LayoutControlItem40"
        Me.LayoutControlItem40.Size = New System.Drawing.Size(478, 79)
        Me.LayoutControlItem40.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem40.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem40.TextVisible = False
        '
        'LayoutControlItem36
        '
        Me.LayoutControlItem36.Control = Me.LabelControl19
        Me.LayoutControlItem36.CustomizationFormText = "LayoutControlItem36"
        Me.LayoutControlItem36.Location = New System.Drawing.Point(0, 203)
        Me.LayoutControlItem36.MaxSize = New System.Drawing.Size(0, 37)
        Me.LayoutControlItem36.MinSize = New System.Drawing.Size(220, 31)
        Me.LayoutControlItem36.Name = "LayoutControlItem36"
        Me.LayoutControlItem36.Size = New System.Drawing.Size(478, 31)
        Me.LayoutControlItem36.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem36.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem36.TextVisible = False
        '
        'LayoutControlItem39
        '
        Me.LayoutControlItem39.Control = Me.LabelControl22
        Me.LayoutControlItem39.CustomizationFormText = "LayoutControlItem39"
        Me.LayoutControlItem39.Location = New System.Drawing.Point(0, 234)
        Me.LayoutControlItem39.MaxSize = New System.Drawing.Size(0, 37)
        Me.LayoutControlItem39.MinSize = New System.Drawing.Size(220, 31)
        Me.LayoutControlItem39.Name = "LayoutControlItem39"
        Me.LayoutControlItem39.Size = New System.Drawing.Size(478, 31)
        Me.LayoutControlItem39.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem39.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem39.TextVisible = False
        '
        'LayoutControlItem38
        '
        Me.LayoutControlItem38.Control = Me.LabelControl21
        Me.LayoutControlItem38.CustomizationFormText = "LayoutControlItem38"
        Me.LayoutControlItem38.Location = New System.Drawing.Point(0, 265)
        Me.LayoutControlItem38.MaxSize = New System.Drawing.Size(0, 37)
        Me.LayoutControlItem38.MinSize = New System.Drawing.Size(220, 31)
        Me.LayoutControlItem38.Name = "LayoutControlItem38"
        Me.LayoutControlItem38.Size = New System.Drawing.Size(478, 31)
        Me.LayoutControlItem38.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem38.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem38.TextVisible = False
        '
        'LayoutControlItem41
        '
        Me.LayoutControlItem41.Control = Me.LabelControl24
        Me.LayoutControlItem41.CustomizationFormText = "LayoutControlItem41"
        Me.LayoutControlItem41.Location = New System.Drawing.Point(0, 296)
        Me.LayoutControlItem41.MaxSize = New System.Drawing.Size(0, 37)
        Me.LayoutControlItem41.MinSize = New System.Drawing.Size(220, 31)
        Me.LayoutControlItem41.Name = "LayoutControlItem41"
        Me.LayoutControlItem41.Size = New System.Drawing.Size(478, 31)
        Me.LayoutControlItem41.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem41.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem41.TextVisible = False
        '
        'LayoutControlItem42
        '
        Me.LayoutControlItem42.Control = Me.LabelControl25
        Me.LayoutControlItem42.CustomizationFormText = "LayoutControlItem42"
        Me.LayoutControlItem42.Location = New System.Drawing.Point(0, 327)
        Me.LayoutControlItem42.MaxSize = New System.Drawing.Size(0, 37)
        Me.LayoutControlItem42.MinSize = New System.Drawing.Size(220, 31)
        Me.LayoutControlItem42.Name = "LayoutControlItem42"
        Me.LayoutControlItem42.Size = New System.Drawing.Size(478, 31)
        Me.LayoutControlItem42.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem42.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem42.TextVisible = False
        '
        'LayoutControlItem43
        '
        Me.LayoutControlItem43.Control = Me.LabelControl26
        Me.LayoutControlItem43.CustomizationFormText = "LayoutControlItem43"
        Me.LayoutControlItem43.Location = New System.Drawing.Point(0, 358)
        Me.LayoutControlItem43.MinSize = New System.Drawing.Size(393, 36)
        Me.LayoutControlItem43.Name = "LayoutControlItem43"
        Me.LayoutControlItem43.Size = New System.Drawing.Size(478, 36)
        Me.LayoutControlItem43.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem43.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem43.TextVisible = False
        '
        'LayoutControlItem44
        '
        Me.LayoutControlItem44.Control = Me.LabelControl27
        Me.LayoutControlItem44.CustomizationFormText = "LayoutControlItem44"
        Me.LayoutControlItem44.Location = New System.Drawing.Point(0, 394)
        Me.LayoutControlItem44.MaxSize = New System.Drawing.Size(0, 37)
        Me.LayoutControlItem44.MinSize = New System.Drawing.Size(220, 31)
        Me.LayoutControlItem44.Name = "LayoutControlItem44"
        Me.LayoutControlItem44.Size = New System.Drawing.Size(478, 31)
        Me.LayoutControlItem44.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem44.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem44.TextVisible = False
        '
        'LayoutControlItem45
        '
        Me.LayoutControlItem45.Control = Me.LabelControl28
        Me.LayoutControlItem45.CustomizationFormText = "LayoutControlItem45"
        Me.LayoutControlItem45.Location = New System.Drawing.Point(0, 425)
        Me.LayoutControlItem45.MaxSize = New System.Drawing.Size(0, 37)
        Me.LayoutControlItem45.MinSize = New System.Drawing.Size(220, 31)
        Me.LayoutControlItem45.Name = "LayoutControlItem45"
        Me.LayoutControlItem45.Size = New System.Drawing.Size(478, 31)
        Me.LayoutControlItem45.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem45.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem45.TextVisible = False
        '
        'LayoutControlItem46
        '
        Me.LayoutControlItem46.Control = Me.LabelControl29
        Me.LayoutControlItem46.CustomizationFormText = "LayoutControlItem46"
        Me.LayoutControlItem46.Location = New System.Drawing.Point(0, 456)
        Me.LayoutControlItem46.MaxSize = New System.Drawing.Size(0, 37)
        Me.LayoutControlItem46.MinSize = New System.Drawing.Size(220, 31)
        Me.LayoutControlItem46.Name = "LayoutControlItem46"
        Me.LayoutControlItem46.Size = New System.Drawing.Size(478, 31)
        Me.LayoutControlItem46.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem46.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem46.TextVisible = False
        '
        'LayoutControlGroup4
        '
        Me.LayoutControlGroup4.CustomizationFormText = "Questions 29-42"
        Me.LayoutControlGroup4.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem31, Me.LayoutControlItem62, Me.LayoutControlItem63, Me.LayoutControlItem64, Me.LayoutControlItem65, Me.LayoutControlItem66, Me.LayoutControlItem67, Me.LayoutControlItem68, Me.LayoutControlItem69, Me.LayoutControlItem70, Me.LayoutControlItem71, Me.LayoutControlItem72, Me.LayoutControlItem60, Me.LayoutControlItem61, Me.LayoutControlItem73, Me.LayoutControlItem32, Me.LayoutControlItem74, Me.LayoutControlItem77, Me.LayoutControlItem78, Me.LayoutControlItem79, Me.LayoutControlItem80, Me.LayoutControlItem81, Me.LayoutControlItem82, Me.LayoutControlItem83, Me.LayoutControlItem84, Me.LayoutControlItem85, Me.LayoutControlItem76, Me.LayoutControlItem75})
        Me.LayoutControlGroup4.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup4.Name = "LayoutControlGroup4"
        Me.LayoutControlGroup4.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup4.Size = New System.Drawing.Size(956, 487)
        Me.LayoutControlGroup4.Text = "Questions 29-42"
        '
        'LayoutControlItem31
        '
        Me.LayoutControlItem31.Control = Me.LabelControl16
        Me.LayoutControlItem31.CustomizationFormText = "LayoutControlItem31"
        Me.LayoutControlItem31.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem31.MaxSize = New System.Drawing.Size(340, 37)
        Me.LayoutControlItem31.MinSize = New System.Drawing.Size(340, 24)
        Me.LayoutControlItem31.Name = "LayoutControlItem31"
        Me.LayoutControlItem31.Size = New System.Drawing.Size(388, 37)
        Me.LayoutControlItem31.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem31.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem31.TextVisible = False
        '
        'LayoutControlItem62
        '
        Me.LayoutControlItem62.Control = Me.LabelControl32
        Me.LayoutControlItem62.CustomizationFormText = "LayoutControlItem62"
        Me.LayoutControlItem62.Location = New System.Drawing.Point(0, 95)
        Me.LayoutControlItem62.MinSize = New System.Drawing.Size(378, 20)
        Me.LayoutControlItem62.Name = "LayoutControlItem62"
        Me.LayoutControlItem62.Size = New System.Drawing.Size(388, 29)
        Me.LayoutControlItem62.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem62.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem62.TextVisible = False
        '
        'LayoutControlItem63
        '
        Me.LayoutControlItem63.Control = Me.LabelControl33
        Me.LayoutControlItem63.CustomizationFormText = "LayoutControlItem63"
        Me.LayoutControlItem63.Location = New System.Drawing.Point(0, 124)
        Me.LayoutControlItem63.MaxSize = New System.Drawing.Size(340, 37)
        Me.LayoutControlItem63.MinSize = New System.Drawing.Size(340, 24)
        Me.LayoutControlItem63.Name = "LayoutControlItem63"
        Me.LayoutControlItem63.Size = New System.Drawing.Size(388, 29)
        Me.LayoutControlItem63.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem63.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem63.TextVisible = False
        '
        'LayoutControlItem64
        '
        Me.LayoutControlItem64.Control = Me.LabelControl34
        Me.LayoutControlItem64.CustomizationFormText = "LayoutControlItem64"
        Me.LayoutControlItem64.Location = New System.Drawing.Point(0, 153)
        Me.LayoutControlItem64.MaxSize = New System.Drawing.Size(340, 37)
        Me.LayoutControlItem64.MinSize = New System.Drawing.Size(340, 24)
        Me.LayoutControlItem64.Name = "LayoutControlItem64"
        Me.LayoutControlItem64.Size = New System.Drawing.Size(388, 29)
        Me.LayoutControlItem64.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem64.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem64.TextVisible = False
        '
        'LayoutControlItem65
        '
        Me.LayoutControlItem65.Control = Me.LabelControl35
        Me.LayoutControlItem65.CustomizationFormText = "LayoutControlItem65"
        Me.LayoutControlItem65.Location = New System.Drawing.Point(0, 182)
        Me.LayoutControlItem65.MinSize = New System.Drawing.Size(378, 36)
        Me.LayoutControlItem65.Name = "LayoutControlItem65"
        Me.LayoutControlItem65.Size = New System.Drawing.Size(388, 36)
        Me.LayoutControlItem65.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem65.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem65.TextVisible = False
        '
        'LayoutControlItem66
        '
        Me.LayoutControlItem66.Control = Me.LabelControl36
        Me.LayoutControlItem66.CustomizationFormText = "LayoutControlItem66"
        Me.LayoutControlItem66.Location = New System.Drawing.Point(0, 218)
        Me.LayoutControlItem66.MaxSize = New System.Drawing.Size(340, 37)
        Me.LayoutControlItem66.MinSize = New System.Drawing.Size(340, 24)
        Me.LayoutControlItem66.Name = "LayoutControlItem66"
        Me.LayoutControlItem66.Size = New System.Drawing.Size(388, 29)
        Me.LayoutControlItem66.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem66.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem66.TextVisible = False
        '
        'LayoutControlItem67
        '
        Me.LayoutControlItem67.Control = Me.LabelControl37
        Me.LayoutControlItem67.CustomizationFormText = "LayoutControlItem67"
        Me.LayoutControlItem67.Location = New System.Drawing.Point(0, 247)
        Me.LayoutControlItem67.MaxSize = New System.Drawing.Size(340, 37)
        Me.LayoutControlItem67.MinSize = New System.Drawing.Size(340, 24)
        Me.LayoutControlItem67.Name = "LayoutControlItem67"
        Me.LayoutControlItem67.Size = New System.Drawing.Size(388, 29)
        Me.LayoutControlItem67.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem67.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem67.TextVisible = False
        '
        'LayoutControlItem68
        '
        Me.LayoutControlItem68.Control = Me.LabelControl38
        Me.LayoutControlItem68.CustomizationFormText = "LayoutControlItem68"
        Me.LayoutControlItem68.Location = New System.Drawing.Point(0, 276)
        Me.LayoutControlItem68.MaxSize = New System.Drawing.Size(340, 37)
        Me.LayoutControlItem68.MinSize = New System.Drawing.Size(340, 24)
        Me.LayoutControlItem68.Name = "LayoutControlItem68"
        Me.LayoutControlItem68.Size = New System.Drawing.Size(388, 29)
        Me.LayoutControlItem68.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem68.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem68.TextVisible = False
        '
        'LayoutControlItem69
        '
        Me.LayoutControlItem69.Control = Me.LabelControl39
        Me.LayoutControlItem69.CustomizationFormText = "LayoutControlItem69"
        Me.LayoutControlItem69.Location = New System.Drawing.Point(0, 305)
        Me.LayoutControlItem69.MaxSize = New System.Drawing.Size(340, 37)
        Me.LayoutControlItem69.MinSize = New System.Drawing.Size(340, 24)
        Me.LayoutControlItem69.Name = "LayoutControlItem69"
        Me.LayoutControlItem69.Size = New System.Drawing.Size(388, 29)
        Me.LayoutControlItem69.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem69.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem69.TextVisible = False
        '
        'LayoutControlItem70
        '
        Me.LayoutControlItem70.Control = Me.LabelControl40
        Me.LayoutControlItem70.CustomizationFormText = "LayoutControlItem70"
        Me.LayoutControlItem70.Location = New System.Drawing.Point(0, 334)
        Me.LayoutControlItem70.MinSize = New System.Drawing.Size(388, 36)
        Me.LayoutControlItem70.Name = "LayoutControlItem70"
        Me.LayoutControlItem70.Size = New System.Drawing.Size(388, 36)
        Me.LayoutControlItem70.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem70.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem70.TextVisible = False
        '
        'LayoutControlItem71
        '
        Me.LayoutControlItem71.Control = Me.LabelControl41
        Me.LayoutControlItem71.CustomizationFormText = "LayoutControlItem71"
        Me.LayoutControlItem71.Location = New System.Drawing.Point(0, 370)
        Me.LayoutControlItem71.MaxSize = New System.Drawing.Size(340, 37)
        Me.LayoutControlItem71.MinSize = New System.Drawing.Size(340, 24)
        Me.LayoutControlItem71.Name = "LayoutControlItem71"
        Me.LayoutControlItem71.Size = New System.Drawing.Size(388, 29)
        Me.LayoutControlItem71.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem71.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem71.TextVisible = False
        '
        'LayoutControlItem72
        '
        Me.LayoutControlItem72.Control = Me.LabelControl42
        Me.LayoutControlItem72.CustomizationFormText = "LayoutControlItem72"
        Me.LayoutControlItem72.Location = New System.Drawing.Point(0, 399)
        Me.LayoutControlItem72.MaxSize = New System.Drawing.Size(340, 37)
        Me.LayoutControlItem72.MinSize = New System.Drawing.Size(340, 24)
        Me.LayoutControlItem72.Name = "LayoutControlItem72"
        Me.LayoutControlItem72.Size = New System.Drawing.Size(388, 88)
        Me.LayoutControlItem72.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem72.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem72.TextVisible = False
        '
        'LayoutControlItem60
        '
        Me.LayoutControlItem60.Control = Me.LabelControl30
        Me.LayoutControlItem60.CustomizationFormText = "LayoutControlItem60"
        Me.LayoutControlItem60.Location = New System.Drawing.Point(0, 66)
        Me.LayoutControlItem60.MaxSize = New System.Drawing.Size(340, 37)
        Me.LayoutControlItem60.MinSize = New System.Drawing.Size(340, 24)
        Me.LayoutControlItem60.Name = "LayoutControlItem60"
        Me.LayoutControlItem60.Size = New System.Drawing.Size(388, 29)
        Me.LayoutControlItem60.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem60.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem60.TextVisible = False
        '
        'LayoutControlItem61
        '
        Me.LayoutControlItem61.Control = Me.LabelControl31
        Me.LayoutControlItem61.CustomizationFormText = "LayoutControlItem61"
        Me.LayoutControlItem61.Location = New System.Drawing.Point(0, 37)
        Me.LayoutControlItem61.MaxSize = New System.Drawing.Size(340, 37)
        Me.LayoutControlItem61.MinSize = New System.Drawing.Size(340, 24)
        Me.LayoutControlItem61.Name = "LayoutControlItem61"
        Me.LayoutControlItem61.Size = New System.Drawing.Size(388, 29)
        Me.LayoutControlItem61.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem61.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem61.TextVisible = False
        '
        'LayoutControlItem86
        '
        Me.LayoutControlItem86.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LayoutControlItem86.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlItem86.Control = Me.txtAnxietyScore
        Me.LayoutControlItem86.CustomizationFormText = "Anxiety: "
        Me.LayoutControlItem86.Location = New System.Drawing.Point(646, 533)
        Me.LayoutControlItem86.MaxSize = New System.Drawing.Size(167, 37)
        Me.LayoutControlItem86.MinSize = New System.Drawing.Size(167, 37)
        Me.LayoutControlItem86.Name = "LayoutControlItem86"
        Me.LayoutControlItem86.Size = New System.Drawing.Size(167, 37)
        Me.LayoutControlItem86.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem86.Text = "Anxiety: "
        Me.LayoutControlItem86.TextSize = New System.Drawing.Size(101, 19)
        '
        'LayoutControlItem87
        '
        Me.LayoutControlItem87.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LayoutControlItem87.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlItem87.Control = Me.txtDepressionScore
        Me.LayoutControlItem87.CustomizationFormText = "Depression: "
        Me.LayoutControlItem87.Location = New System.Drawing.Point(479, 533)
        Me.LayoutControlItem87.MaxSize = New System.Drawing.Size(167, 37)
        Me.LayoutControlItem87.MinSize = New System.Drawing.Size(167, 37)
        Me.LayoutControlItem87.Name = "LayoutControlItem87"
        Me.LayoutControlItem87.Size = New System.Drawing.Size(167, 37)
        Me.LayoutControlItem87.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem87.Text = "Depression: "
        Me.LayoutControlItem87.TextSize = New System.Drawing.Size(101, 19)
        '
        'LayoutControlItem90
        '
        Me.LayoutControlItem90.Control = Me.btnDASSInfo
        Me.LayoutControlItem90.CustomizationFormText = "LayoutControlItem90"
        Me.LayoutControlItem90.Location = New System.Drawing.Point(106, 533)
        Me.LayoutControlItem90.MinSize = New System.Drawing.Size(136, 27)
        Me.LayoutControlItem90.Name = "LayoutControlItem90"
        Me.LayoutControlItem90.Size = New System.Drawing.Size(146, 37)
        Me.LayoutControlItem90.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem90.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem90.TextVisible = False
        '
        'RbDASS28
        '
        Me.RbDASS28.Location = New System.Drawing.Point(502, 497)
        Me.RbDASS28.MaximumSize = New System.Drawing.Size(0, 24)
        Me.RbDASS28.MinimumSize = New System.Drawing.Size(0, 24)
        Me.RbDASS28.Name = "RbDASS28"
        Me.RbDASS28.Size = New System.Drawing.Size(474, 24)
        Me.RbDASS28.TabIndex = 41
        Me.RbDASS28.Tag = "A"
        '
        'RbDASS27
        '
        Me.RbDASS27.Location = New System.Drawing.Point(502, 466)
        Me.RbDASS27.MaximumSize = New System.Drawing.Size(0, 24)
        Me.RbDASS27.MinimumSize = New System.Drawing.Size(0, 24)
        Me.RbDASS27.Name = "RbDASS27"
        Me.RbDASS27.Size = New System.Drawing.Size(474, 24)
        Me.RbDASS27.TabIndex = 40
        Me.RbDASS27.Tag = "S"
        '
        'RbDASS26
        '
        Me.RbDASS26.Location = New System.Drawing.Point(502, 435)
        Me.RbDASS26.MaximumSize = New System.Drawing.Size(0, 24)
        Me.RbDASS26.MinimumSize = New System.Drawing.Size(0, 24)
        Me.RbDASS26.Name = "RbDASS26"
        Me.RbDASS26.Size = New System.Drawing.Size(474, 24)
        Me.RbDASS26.TabIndex = 39
        Me.RbDASS26.Tag = "D"
        '
        'RbDASS25
        '
        Me.RbDASS25.Location = New System.Drawing.Point(502, 399)
        Me.RbDASS25.MaximumSize = New System.Drawing.Size(0, 24)
        Me.RbDASS25.MinimumSize = New System.Drawing.Size(0, 24)
        Me.RbDASS25.Name = "RbDASS25"
        Me.RbDASS25.Size = New System.Drawing.Size(474, 24)
        Me.RbDASS25.TabIndex = 38
        Me.RbDASS25.Tag = "A"
        '
        'RbDASS24
        '
        Me.RbDASS24.Location = New System.Drawing.Point(502, 368)
        Me.RbDASS24.MaximumSize = New System.Drawing.Size(0, 24)
        Me.RbDASS24.MinimumSize = New System.Drawing.Size(0, 24)
        Me.RbDASS24.Name = "RbDASS24"
        Me.RbDASS24.Size = New System.Drawing.Size(474, 24)
        Me.RbDASS24.TabIndex = 37
        Me.RbDASS24.Tag = "D"
        '
        'RbDASS23
        '
        Me.RbDASS23.Location = New System.Drawing.Point(502, 337)
        Me.RbDASS23.MaximumSize = New System.Drawing.Size(0, 24)
        Me.RbDASS23.MinimumSize = New System.Drawing.Size(0, 24)
        Me.RbDASS23.Name = "RbDASS23"
        Me.RbDASS23.Size = New System.Drawing.Size(474, 24)
        Me.RbDASS23.TabIndex = 36
        Me.RbDASS23.Tag = "A"
        '
        'RbDASS22
        '
        Me.RbDASS22.Location = New System.Drawing.Point(502, 306)
        Me.RbDASS22.MaximumSize = New System.Drawing.Size(0, 24)
        Me.RbDASS22.MinimumSize = New System.Drawing.Size(0, 24)
        Me.RbDASS22.Name = "RbDASS22"
        Me.RbDASS22.Size = New System.Drawing.Size(474, 24)
        Me.RbDASS22.TabIndex = 35
        Me.RbDASS22.Tag = "S"
        '
        'RbDASS21
        '
        Me.RbDASS21.Location = New System.Drawing.Point(502, 275)
        Me.RbDASS21.MaximumSize = New System.Drawing.Size(0, 24)
        Me.RbDASS21.MinimumSize = New System.Drawing.Size(0, 24)
        Me.RbDASS21.Name = "RbDASS21"
        Me.RbDASS21.Size = New System.Drawing.Size(474, 24)
        Me.RbDASS21.TabIndex = 34
        Me.RbDASS21.Tag = "D"
        '
        'RbDASS20
        '
        Me.RbDASS20.Location = New System.Drawing.Point(502, 244)
        Me.RbDASS20.MaximumSize = New System.Drawing.Size(0, 24)
        Me.RbDASS20.MinimumSize = New System.Drawing.Size(0, 24)
        Me.RbDASS20.Name = "RbDASS20"
        Me.RbDASS20.Size = New System.Drawing.Size(474, 24)
        Me.RbDASS20.TabIndex = 33
        Me.RbDASS20.Tag = "A"
        '
        'RbDASS19
        '
        Me.RbDASS19.Location = New System.Drawing.Point(502, 165)
        Me.RbDASS19.MaximumSize = New System.Drawing.Size(0, 24)
        Me.RbDASS19.MinimumSize = New System.Drawing.Size(0, 24)
        Me.RbDASS19.Name = "RbDASS19"
        Me.RbDASS19.Size = New System.Drawing.Size(474, 24)
        Me.RbDASS19.TabIndex = 32
        Me.RbDASS19.Tag = "A"
        '
        'RbDASS18
        '
        Me.RbDASS18.Location = New System.Drawing.Point(502, 134)
        Me.RbDASS18.MaximumSize = New System.Drawing.Size(0, 24)
        Me.RbDASS18.MinimumSize = New System.Drawing.Size(0, 24)
        Me.RbDASS18.Name = "RbDASS18"
        Me.RbDASS18.Size = New System.Drawing.Size(474, 24)
        Me.RbDASS18.TabIndex = 31
        Me.RbDASS18.Tag = "S"
        '
        'RbDASS17
        '
        Me.RbDASS17.Location = New System.Drawing.Point(502, 103)
        Me.RbDASS17.MaximumSize = New System.Drawing.Size(0, 24)
        Me.RbDASS17.MinimumSize = New System.Drawing.Size(0, 24)
        Me.RbDASS17.Name = "RbDASS17"
        Me.RbDASS17.Size = New System.Drawing.Size(474, 24)
        Me.RbDASS17.TabIndex = 30
        Me.RbDASS17.Tag = "D"
        '
        'RbDASS16
        '
        Me.RbDASS16.Location = New System.Drawing.Point(502, 72)
        Me.RbDASS16.MaximumSize = New System.Drawing.Size(0, 24)
        Me.RbDASS16.MinimumSize = New System.Drawing.Size(0, 24)
        Me.RbDASS16.Name = "RbDASS16"
        Me.RbDASS16.Size = New System.Drawing.Size(474, 24)
        Me.RbDASS16.TabIndex = 29
        Me.RbDASS16.Tag = "D"
        '
        'RbDASS15
        '
        Me.RbDASS15.Location = New System.Drawing.Point(502, 41)
        Me.RbDASS15.MaximumSize = New System.Drawing.Size(0, 24)
        Me.RbDASS15.MinimumSize = New System.Drawing.Size(0, 24)
        Me.RbDASS15.Name = "RbDASS15"
        Me.RbDASS15.Size = New System.Drawing.Size(474, 24)
        Me.RbDASS15.TabIndex = 28
        Me.RbDASS15.Tag = "A"
        '
        'RbDASS1
        '
        Me.RbDASS1.Location = New System.Drawing.Point(415, 41)
        Me.RbDASS1.MaximumSize = New System.Drawing.Size(0, 24)
        Me.RbDASS1.MinimumSize = New System.Drawing.Size(0, 24)
        Me.RbDASS1.Name = "RbDASS1"
        Me.RbDASS1.Size = New System.Drawing.Size(561, 24)
        Me.RbDASS1.TabIndex = 26
        Me.RbDASS1.Tag = "S"
        '
        'RbDASS29
        '
        Me.RbDASS29.Location = New System.Drawing.Point(412, 41)
        Me.RbDASS29.MaximumSize = New System.Drawing.Size(0, 24)
        Me.RbDASS29.MinimumSize = New System.Drawing.Size(0, 24)
        Me.RbDASS29.Name = "RbDASS29"
        Me.RbDASS29.Size = New System.Drawing.Size(564, 24)
        Me.RbDASS29.TabIndex = 27
        Me.RbDASS29.Tag = "S"
        '
        'RbDASS2
        '
        Me.RbDASS2.Location = New System.Drawing.Point(415, 76)
        Me.RbDASS2.MaximumSize = New System.Drawing.Size(0, 24)
        Me.RbDASS2.MinimumSize = New System.Drawing.Size(0, 24)
        Me.RbDASS2.Name = "RbDASS2"
        Me.RbDASS2.Size = New System.Drawing.Size(561, 24)
        Me.RbDASS2.TabIndex = 26
        Me.RbDASS2.Tag = "A"
        '
        'RbDASS30
        '
        Me.RbDASS30.Location = New System.Drawing.Point(412, 78)
        Me.RbDASS30.MaximumSize = New System.Drawing.Size(0, 24)
        Me.RbDASS30.MinimumSize = New System.Drawing.Size(0, 24)
        Me.RbDASS30.Name = "RbDASS30"
        Me.RbDASS30.Size = New System.Drawing.Size(564, 24)
        Me.RbDASS30.TabIndex = 27
        Me.RbDASS30.Tag = "A"
        '
        'RbDASS31
        '
        Me.RbDASS31.Location = New System.Drawing.Point(412, 107)
        Me.RbDASS31.MaximumSize = New System.Drawing.Size(0, 24)
        Me.RbDASS31.MinimumSize = New System.Drawing.Size(0, 24)
        Me.RbDASS31.Name = "RbDASS31"
        Me.RbDASS31.Size = New System.Drawing.Size(564, 24)
        Me.RbDASS31.TabIndex = 27
        Me.RbDASS31.Tag = "D"
        '
        'RbDASS3
        '
        Me.RbDASS3.Location = New System.Drawing.Point(415, 111)
        Me.RbDASS3.MaximumSize = New System.Drawing.Size(0, 24)
        Me.RbDASS3.MinimumSize = New System.Drawing.Size(0, 24)
        Me.RbDASS3.Name = "RbDASS3"
        Me.RbDASS3.Size = New System.Drawing.Size(561, 24)
        Me.RbDASS3.TabIndex = 26
        Me.RbDASS3.Tag = "D"
        '
        'RbDASS32
        '
        Me.RbDASS32.Location = New System.Drawing.Point(412, 136)
        Me.RbDASS32.MaximumSize = New System.Drawing.Size(0, 24)
        Me.RbDASS32.MinimumSize = New System.Drawing.Size(0, 24)
        Me.RbDASS32.Name = "RbDASS32"
        Me.RbDASS32.Size = New System.Drawing.Size(564, 24)
        Me.RbDASS32.TabIndex = 27
        Me.RbDASS32.Tag = "S"
        '
        'RbDASS33
        '
        Me.RbDASS33.Location = New System.Drawing.Point(412, 165)
        Me.RbDASS33.MaximumSize = New System.Drawing.Size(0, 24)
        Me.RbDASS33.MinimumSize = New System.Drawing.Size(0, 24)
        Me.RbDASS33.Name = "RbDASS33"
        Me.RbDASS33.Size = New System.Drawing.Size(564, 24)
        Me.RbDASS33.TabIndex = 27
        Me.RbDASS33.Tag = "S"
        '
        'RbDASS4
        '
        Me.RbDASS4.Location = New System.Drawing.Point(415, 146)
        Me.RbDASS4.MaximumSize = New System.Drawing.Size(0, 24)
        Me.RbDASS4.MinimumSize = New System.Drawing.Size(0, 24)
        Me.RbDASS4.Name = "RbDASS4"
        Me.RbDASS4.Size = New System.Drawing.Size(561, 24)
        Me.RbDASS4.TabIndex = 26
        Me.RbDASS4.Tag = "A"
        '
        'RbDASS34
        '
        Me.RbDASS34.Location = New System.Drawing.Point(412, 194)
        Me.RbDASS34.MaximumSize = New System.Drawing.Size(0, 24)
        Me.RbDASS34.MinimumSize = New System.Drawing.Size(0, 24)
        Me.RbDASS34.Name = "RbDASS34"
        Me.RbDASS34.Size = New System.Drawing.Size(564, 24)
        Me.RbDASS34.TabIndex = 27
        Me.RbDASS34.Tag = "D"
        '
        'RbDASS5
        '
        Me.RbDASS5.Location = New System.Drawing.Point(415, 182)
        Me.RbDASS5.MaximumSize = New System.Drawing.Size(0, 24)
        Me.RbDASS5.MinimumSize = New System.Drawing.Size(0, 24)
        Me.RbDASS5.Name = "RbDASS5"
        Me.RbDASS5.Size = New System.Drawing.Size(561, 24)
        Me.RbDASS5.TabIndex = 26
        Me.RbDASS5.Tag = "D"
        '
        'RbDASS6
        '
        Me.RbDASS6.Location = New System.Drawing.Point(415, 217)
        Me.RbDASS6.MaximumSize = New System.Drawing.Size(0, 24)
        Me.RbDASS6.MinimumSize = New System.Drawing.Size(0, 24)
        Me.RbDASS6.Name = "RbDASS6"
        Me.RbDASS6.Size = New System.Drawing.Size(561, 24)
        Me.RbDASS6.TabIndex = 26
        Me.RbDASS6.Tag = "S"
        '
        'RbDASS35
        '
        Me.RbDASS35.Location = New System.Drawing.Point(412, 223)
        Me.RbDASS35.MaximumSize = New System.Drawing.Size(0, 24)
        Me.RbDASS35.MinimumSize = New System.Drawing.Size(0, 24)
        Me.RbDASS35.Name = "RbDASS35"
        Me.RbDASS35.Size = New System.Drawing.Size(564, 24)
        Me.RbDASS35.TabIndex = 27
        Me.RbDASS35.Tag = "S"
        '
        'RbDASS7
        '
        Me.RbDASS7.Location = New System.Drawing.Point(415, 252)
        Me.RbDASS7.MaximumSize = New System.Drawing.Size(0, 24)
        Me.RbDASS7.MinimumSize = New System.Drawing.Size(0, 24)
        Me.RbDASS7.Name = "RbDASS7"
        Me.RbDASS7.Size = New System.Drawing.Size(561, 24)
        Me.RbDASS7.TabIndex = 26
        Me.RbDASS7.Tag = "A"
        '
        'RbDASS8
        '
        Me.RbDASS8.Location = New System.Drawing.Point(415, 287)
        Me.RbDASS8.MaximumSize = New System.Drawing.Size(0, 24)
        Me.RbDASS8.MinimumSize = New System.Drawing.Size(0, 24)
        Me.RbDASS8.Name = "RbDASS8"
        Me.RbDASS8.Size = New System.Drawing.Size(561, 24)
        Me.RbDASS8.TabIndex = 26
        Me.RbDASS8.Tag = "S"
        '
        'RbDASS36
        '
        Me.RbDASS36.Location = New System.Drawing.Point(412, 259)
        Me.RbDASS36.MaximumSize = New System.Drawing.Size(0, 24)
        Me.RbDASS36.MinimumSize = New System.Drawing.Size(0, 24)
        Me.RbDASS36.Name = "RbDASS36"
        Me.RbDASS36.Size = New System.Drawing.Size(564, 24)
        Me.RbDASS36.TabIndex = 27
        Me.RbDASS36.Tag = "A"
        '
        'RbDASS9
        '
        Me.RbDASS9.Location = New System.Drawing.Point(415, 316)
        Me.RbDASS9.MaximumSize = New System.Drawing.Size(0, 24)
        Me.RbDASS9.MinimumSize = New System.Drawing.Size(0, 24)
        Me.RbDASS9.Name = "RbDASS9"
        Me.RbDASS9.Size = New System.Drawing.Size(561, 24)
        Me.RbDASS9.TabIndex = 26
        Me.RbDASS9.Tag = "A"
        '
        'RbDASS10
        '
        Me.RbDASS10.Location = New System.Drawing.Point(415, 352)
        Me.RbDASS10.MaximumSize = New System.Drawing.Size(0, 24)
        Me.RbDASS10.MinimumSize = New System.Drawing.Size(0, 24)
        Me.RbDASS10.Name = "RbDASS10"
        Me.RbDASS10.Size = New System.Drawing.Size(561, 24)
        Me.RbDASS10.TabIndex = 26
        Me.RbDASS10.Tag = "D"
        '
        'RbDASS37
        '
        Me.RbDASS37.Location = New System.Drawing.Point(412, 288)
        Me.RbDASS37.MaximumSize = New System.Drawing.Size(0, 24)
        Me.RbDASS37.MinimumSize = New System.Drawing.Size(0, 24)
        Me.RbDASS37.Name = "RbDASS37"
        Me.RbDASS37.Size = New System.Drawing.Size(564, 24)
        Me.RbDASS37.TabIndex = 27
        Me.RbDASS37.Tag = "D"
        '
        'RbDASS11
        '
        Me.RbDASS11.Location = New System.Drawing.Point(415, 387)
        Me.RbDASS11.MaximumSize = New System.Drawing.Size(0, 24)
        Me.RbDASS11.MinimumSize = New System.Drawing.Size(0, 24)
        Me.RbDASS11.Name = "RbDASS11"
        Me.RbDASS11.Size = New System.Drawing.Size(561, 24)
        Me.RbDASS11.TabIndex = 26
        Me.RbDASS11.Tag = "S"
        '
        'RbDASS12
        '
        Me.RbDASS12.Location = New System.Drawing.Point(415, 422)
        Me.RbDASS12.MaximumSize = New System.Drawing.Size(0, 24)
        Me.RbDASS12.MinimumSize = New System.Drawing.Size(0, 24)
        Me.RbDASS12.Name = "RbDASS12"
        Me.RbDASS12.Size = New System.Drawing.Size(561, 24)
        Me.RbDASS12.TabIndex = 26
        Me.RbDASS12.Tag = "S"
        '
        'RbDASS13
        '
        Me.RbDASS13.Location = New System.Drawing.Point(415, 457)
        Me.RbDASS13.MaximumSize = New System.Drawing.Size(0, 24)
        Me.RbDASS13.MinimumSize = New System.Drawing.Size(0, 24)
        Me.RbDASS13.Name = "RbDASS13"
        Me.RbDASS13.Size = New System.Drawing.Size(561, 24)
        Me.RbDASS13.TabIndex = 26
        Me.RbDASS13.Tag = "D"
        '
        'RbDASS38
        '
        Me.RbDASS38.Location = New System.Drawing.Point(412, 317)
        Me.RbDASS38.MaximumSize = New System.Drawing.Size(0, 24)
        Me.RbDASS38.MinimumSize = New System.Drawing.Size(0, 24)
        Me.RbDASS38.Name = "RbDASS38"
        Me.RbDASS38.Size = New System.Drawing.Size(564, 24)
        Me.RbDASS38.TabIndex = 27
        Me.RbDASS38.Tag = "D"
        '
        'RbDASS14
        '
        Me.RbDASS14.Location = New System.Drawing.Point(415, 492)
        Me.RbDASS14.MaximumSize = New System.Drawing.Size(0, 24)
        Me.RbDASS14.MinimumSize = New System.Drawing.Size(0, 24)
        Me.RbDASS14.Name = "RbDASS14"
        Me.RbDASS14.Size = New System.Drawing.Size(561, 24)
        Me.RbDASS14.TabIndex = 26
        Me.RbDASS14.Tag = "S"
        '
        'RbDASS39
        '
        Me.RbDASS39.Location = New System.Drawing.Point(412, 346)
        Me.RbDASS39.MaximumSize = New System.Drawing.Size(0, 24)
        Me.RbDASS39.MinimumSize = New System.Drawing.Size(0, 24)
        Me.RbDASS39.Name = "RbDASS39"
        Me.RbDASS39.Size = New System.Drawing.Size(564, 24)
        Me.RbDASS39.TabIndex = 27
        Me.RbDASS39.Tag = "S"
        '
        'RbDASS40
        '
        Me.RbDASS40.Location = New System.Drawing.Point(412, 375)
        Me.RbDASS40.MaximumSize = New System.Drawing.Size(0, 24)
        Me.RbDASS40.MinimumSize = New System.Drawing.Size(0, 24)
        Me.RbDASS40.Name = "RbDASS40"
        Me.RbDASS40.Size = New System.Drawing.Size(564, 24)
        Me.RbDASS40.TabIndex = 27
        Me.RbDASS40.Tag = "A"
        '
        'RbDASS41
        '
        Me.RbDASS41.Location = New System.Drawing.Point(412, 411)
        Me.RbDASS41.MaximumSize = New System.Drawing.Size(0, 24)
        Me.RbDASS41.MinimumSize = New System.Drawing.Size(0, 24)
        Me.RbDASS41.Name = "RbDASS41"
        Me.RbDASS41.Size = New System.Drawing.Size(564, 24)
        Me.RbDASS41.TabIndex = 27
        Me.RbDASS41.Tag = "A"
        '
        'RbDASS42
        '
        Me.RbDASS42.Location = New System.Drawing.Point(412, 440)
        Me.RbDASS42.MaximumSize = New System.Drawing.Size(0, 24)
        Me.RbDASS42.MinimumSize = New System.Drawing.Size(0, 24)
        Me.RbDASS42.Name = "RbDASS42"
        Me.RbDASS42.Size = New System.Drawing.Size(564, 24)
        Me.RbDASS42.TabIndex = 27
        Me.RbDASS42.Tag = "D"
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.RbDASS14
        Me.LayoutControlItem1.CustomizationFormText = "LayoutControlItem1"
        Me.LayoutControlItem1.Location = New System.Drawing.Point(391, 451)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(565, 36)
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem1.TextVisible = False
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.RbDASS2
        Me.LayoutControlItem6.CustomizationFormText = "LayoutControlItem6"
        Me.LayoutControlItem6.Location = New System.Drawing.Point(391, 35)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Size = New System.Drawing.Size(565, 35)
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem6.TextVisible = False
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.Control = Me.RbDASS1
        Me.LayoutControlItem7.CustomizationFormText = "LayoutControlItem7"
        Me.LayoutControlItem7.Location = New System.Drawing.Point(391, 0)
        Me.LayoutControlItem7.Name = "LayoutControlItem7"
        Me.LayoutControlItem7.Size = New System.Drawing.Size(565, 35)
        Me.LayoutControlItem7.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem7.TextVisible = False
        '
        'LayoutControlItem8
        '
        Me.LayoutControlItem8.Control = Me.RbDASS3
        Me.LayoutControlItem8.CustomizationFormText = "LayoutControlItem8"
        Me.LayoutControlItem8.Location = New System.Drawing.Point(391, 70)
        Me.LayoutControlItem8.Name = "LayoutControlItem8"
        Me.LayoutControlItem8.Size = New System.Drawing.Size(565, 35)
        Me.LayoutControlItem8.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem8.TextVisible = False
        '
        'LayoutControlItem9
        '
        Me.LayoutControlItem9.Control = Me.RbDASS4
        Me.LayoutControlItem9.CustomizationFormText = "LayoutControlItem9"
        Me.LayoutControlItem9.Location = New System.Drawing.Point(391, 105)
        Me.LayoutControlItem9.Name = "LayoutControlItem9"
        Me.LayoutControlItem9.Size = New System.Drawing.Size(565, 36)
        Me.LayoutControlItem9.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem9.TextVisible = False
        '
        'LayoutControlItem10
        '
        Me.LayoutControlItem10.Control = Me.RbDASS5
        Me.LayoutControlItem10.CustomizationFormText = "LayoutControlItem10"
        Me.LayoutControlItem10.Location = New System.Drawing.Point(391, 141)
        Me.LayoutControlItem10.Name = "LayoutControlItem10"
        Me.LayoutControlItem10.Size = New System.Drawing.Size(565, 35)
        Me.LayoutControlItem10.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem10.TextVisible = False
        '
        'LayoutControlItem22
        '
        Me.LayoutControlItem22.Control = Me.RbDASS6
        Me.LayoutControlItem22.CustomizationFormText = "LayoutControlItem22"
        Me.LayoutControlItem22.Location = New System.Drawing.Point(391, 176)
        Me.LayoutControlItem22.Name = "LayoutControlItem22"
        Me.LayoutControlItem22.Size = New System.Drawing.Size(565, 35)
        Me.LayoutControlItem22.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem22.TextVisible = False
        '
        'LayoutControlItem23
        '
        Me.LayoutControlItem23.Control = Me.RbDASS7
        Me.LayoutControlItem23.CustomizationFormText = "LayoutControlItem23"
        Me.LayoutControlItem23.Location = New System.Drawing.Point(391, 211)
        Me.LayoutControlItem23.Name = "LayoutControlItem23"
        Me.LayoutControlItem23.Size = New System.Drawing.Size(565, 35)
        Me.LayoutControlItem23.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem23.TextVisible = False
        '
        'LayoutControlItem24
        '
        Me.LayoutControlItem24.Control = Me.RbDASS8
        Me.LayoutControlItem24.CustomizationFormText = "LayoutControlItem24"
        Me.LayoutControlItem24.Location = New System.Drawing.Point(391, 246)
        Me.LayoutControlItem24.Name = "LayoutControlItem24"
        Me.LayoutControlItem24.Size = New System.Drawing.Size(565, 29)
        Me.LayoutControlItem24.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem24.TextVisible = False
        '
        'LayoutControlItem25
        '
        Me.LayoutControlItem25.Control = Me.RbDASS9
        Me.LayoutControlItem25.CustomizationFormText = "LayoutControlItem25"
        Me.LayoutControlItem25.Location = New System.Drawing.Point(391, 275)
        Me.LayoutControlItem25.Name = "LayoutControlItem25"
        Me.LayoutControlItem25.Size = New System.Drawing.Size(565, 36)
        Me.LayoutControlItem25.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem25.TextVisible = False
        '
        'LayoutControlItem26
        '
        Me.LayoutControlItem26.Control = Me.RbDASS10
        Me.LayoutControlItem26.CustomizationFormText = "LayoutControlItem26"
        Me.LayoutControlItem26.Location = New System.Drawing.Point(391, 311)
        Me.LayoutControlItem26.Name = "LayoutControlItem26"
        Me.LayoutControlItem26.Size = New System.Drawing.Size(565, 35)
        Me.LayoutControlItem26.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem26.TextVisible = False
        '
        'LayoutControlItem27
        '
        Me.LayoutControlItem27.Control = Me.RbDASS11
        Me.LayoutControlItem27.CustomizationFormText = "LayoutControlItem27"
        Me.LayoutControlItem27.Location = New System.Drawing.Point(391, 346)
        Me.LayoutControlItem27.Name = "LayoutControlItem27"
        Me.LayoutControlItem27.Size = New System.Drawing.Size(565, 35)
        Me.LayoutControlItem27.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem27.TextVisible = False
        '
        'LayoutControlItem28
        '
        Me.LayoutControlItem28.Control = Me.RbDASS12
        Me.LayoutControlItem28.CustomizationFormText = "LayoutControlItem28"
        Me.LayoutControlItem28.Location = New System.Drawing.Point(391, 381)
        Me.LayoutControlItem28.Name = "LayoutControlItem28"
        Me.LayoutControlItem28.Size = New System.Drawing.Size(565, 35)
        Me.LayoutControlItem28.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem28.TextVisible = False
        '
        'LayoutControlItem29
        '
        Me.LayoutControlItem29.Control = Me.RbDASS13
        Me.LayoutControlItem29.CustomizationFormText = "LayoutControlItem29"
        Me.LayoutControlItem29.Location = New System.Drawing.Point(391, 416)
        Me.LayoutControlItem29.Name = "LayoutControlItem29"
        Me.LayoutControlItem29.Size = New System.Drawing.Size(565, 35)
        Me.LayoutControlItem29.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem29.TextVisible = False
        '
        'LayoutControlItem33
        '
        Me.LayoutControlItem33.Control = Me.RbDASS15
        Me.LayoutControlItem33.CustomizationFormText = "LayoutControlItem33"
        Me.LayoutControlItem33.Location = New System.Drawing.Point(478, 0)
        Me.LayoutControlItem33.Name = "LayoutControlItem33"
        Me.LayoutControlItem33.Size = New System.Drawing.Size(478, 31)
        Me.LayoutControlItem33.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem33.TextVisible = False
        '
        'LayoutControlItem47
        '
        Me.LayoutControlItem47.Control = Me.RbDASS16
        Me.LayoutControlItem47.CustomizationFormText = "LayoutControlItem47"
        Me.LayoutControlItem47.Location = New System.Drawing.Point(478, 31)
        Me.LayoutControlItem47.Name = "LayoutControlItem47"
        Me.LayoutControlItem47.Size = New System.Drawing.Size(478, 31)
        Me.LayoutControlItem47.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem47.TextVisible = False
        '
        'LayoutControlItem48
        '
        Me.LayoutControlItem48.Control = Me.RbDASS17
        Me.LayoutControlItem48.CustomizationFormText = "LayoutControlItem48"
        Me.LayoutControlItem48.Location = New System.Drawing.Point(478, 62)
        Me.LayoutControlItem48.Name = "LayoutControlItem48"
        Me.LayoutControlItem48.Size = New System.Drawing.Size(478, 31)
        Me.LayoutControlItem48.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem48.TextVisible = False
        '
        'LayoutControlItem49
        '
        Me.LayoutControlItem49.Control = Me.RbDASS18
        Me.LayoutControlItem49.CustomizationFormText = "LayoutControlItem49"
        Me.LayoutControlItem49.Location = New System.Drawing.Point(478, 93)
        Me.LayoutControlItem49.Name = "LayoutControlItem49"
        Me.LayoutControlItem49.Size = New System.Drawing.Size(478, 31)
        Me.LayoutControlItem49.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem49.TextVisible = False
        '
        'LayoutControlItem50
        '
        Me.LayoutControlItem50.Control = Me.RbDASS19
        Me.LayoutControlItem50.CustomizationFormText = "LayoutControlItem50"
        Me.LayoutControlItem50.Location = New System.Drawing.Point(478, 124)
        Me.LayoutControlItem50.MinSize = New System.Drawing.Size(24, 34)
        Me.LayoutControlItem50.Name = "LayoutControlItem50"
        Me.LayoutControlItem50.Size = New System.Drawing.Size(478, 79)
        Me.LayoutControlItem50.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem50.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem50.TextVisible = False
        '
        'LayoutControlItem51
        '
        Me.LayoutControlItem51.Control = Me.RbDASS20
        Me.LayoutControlItem51.CustomizationFormText = "LayoutControlItem51"
        Me.LayoutControlItem51.Location = New System.Drawing.Point(478, 203)
        Me.LayoutControlItem51.Name = "LayoutControlItem51"
        Me.LayoutControlItem51.Size = New System.Drawing.Size(478, 31)
        Me.LayoutControlItem51.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem51.TextVisible = False
        '
        'LayoutControlItem52
        '
        Me.LayoutControlItem52.Control = Me.RbDASS21
        Me.LayoutControlItem52.CustomizationFormText = "LayoutControlItem52"
        Me.LayoutControlItem52.Location = New System.Drawing.Point(478, 234)
        Me.LayoutControlItem52.Name = "LayoutControlItem52"
        Me.LayoutControlItem52.Size = New System.Drawing.Size(478, 31)
        Me.LayoutControlItem52.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem52.TextVisible = False
        '
        'LayoutControlItem53
        '
        Me.LayoutControlItem53.Control = Me.RbDASS22
        Me.LayoutControlItem53.CustomizationFormText = "LayoutControlItem53"
        Me.LayoutControlItem53.Location = New System.Drawing.Point(478, 265)
        Me.LayoutControlItem53.Name = "LayoutControlItem53"
        Me.LayoutControlItem53.Size = New System.Drawing.Size(478, 31)
        Me.LayoutControlItem53.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem53.TextVisible = False
        '
        'LayoutControlItem54
        '
        Me.LayoutControlItem54.Control = Me.RbDASS23
        Me.LayoutControlItem54.CustomizationFormText = "LayoutControlItem54"
        Me.LayoutControlItem54.Location = New System.Drawing.Point(478, 296)
        Me.LayoutControlItem54.Name = "LayoutControlItem54"
        Me.LayoutControlItem54.Size = New System.Drawing.Size(478, 31)
        Me.LayoutControlItem54.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem54.TextVisible = False
        '
        'LayoutControlItem55
        '
        Me.LayoutControlItem55.Control = Me.RbDASS24
        Me.LayoutControlItem55.CustomizationFormText = "LayoutControlItem55"
        Me.LayoutControlItem55.Location = New System.Drawing.Point(478, 327)
        Me.LayoutControlItem55.Name = "LayoutControlItem55"
        Me.LayoutControlItem55.Size = New System.Drawing.Size(478, 31)
        Me.LayoutControlItem55.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem55.TextVisible = False
        '
        'LayoutControlItem56
        '
        Me.LayoutControlItem56.Control = Me.RbDASS25
        Me.LayoutControlItem56.CustomizationFormText = "LayoutControlItem56"
        Me.LayoutControlItem56.Location = New System.Drawing.Point(478, 358)
        Me.LayoutControlItem56.Name = "LayoutControlItem56"
        Me.LayoutControlItem56.Size = New System.Drawing.Size(478, 36)
        Me.LayoutControlItem56.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem56.TextVisible = False
        '
        'LayoutControlItem57
        '
        Me.LayoutControlItem57.Control = Me.RbDASS26
        Me.LayoutControlItem57.CustomizationFormText = "LayoutControlItem57"
        Me.LayoutControlItem57.Location = New System.Drawing.Point(478, 394)
        Me.LayoutControlItem57.Name = "LayoutControlItem57"
        Me.LayoutControlItem57.Size = New System.Drawing.Size(478, 31)
        Me.LayoutControlItem57.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem57.TextVisible = False
        '
        'LayoutControlItem58
        '
        Me.LayoutControlItem58.Control = Me.RbDASS27
        Me.LayoutControlItem58.CustomizationFormText = "LayoutControlItem58"
        Me.LayoutControlItem58.Location = New System.Drawing.Point(478, 425)
        Me.LayoutControlItem58.Name = "LayoutControlItem58"
        Me.LayoutControlItem58.Size = New System.Drawing.Size(478, 31)
        Me.LayoutControlItem58.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem58.TextVisible = False
        '
        'LayoutControlItem59
        '
        Me.LayoutControlItem59.Control = Me.RbDASS28
        Me.LayoutControlItem59.CustomizationFormText = "LayoutControlItem59"
        Me.LayoutControlItem59.Location = New System.Drawing.Point(478, 456)
        Me.LayoutControlItem59.Name = "LayoutControlItem59"
        Me.LayoutControlItem59.Size = New System.Drawing.Size(478, 31)
        Me.LayoutControlItem59.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem59.TextVisible = False
        '
        'LayoutControlItem73
        '
        Me.LayoutControlItem73.Control = Me.RbDASS29
        Me.LayoutControlItem73.CustomizationFormText = "LayoutControlItem73"
        Me.LayoutControlItem73.Location = New System.Drawing.Point(388, 0)
        Me.LayoutControlItem73.MinSize = New System.Drawing.Size(111, 31)
        Me.LayoutControlItem73.Name = "LayoutControlItem73"
        Me.LayoutControlItem73.Size = New System.Drawing.Size(568, 37)
        Me.LayoutControlItem73.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem73.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem73.TextVisible = False
        '
        'LayoutControlItem32
        '
        Me.LayoutControlItem32.Control = Me.RbDASS30
        Me.LayoutControlItem32.CustomizationFormText = "LayoutControlItem32"
        Me.LayoutControlItem32.Location = New System.Drawing.Point(388, 37)
        Me.LayoutControlItem32.Name = "LayoutControlItem32"
        Me.LayoutControlItem32.Size = New System.Drawing.Size(568, 29)
        Me.LayoutControlItem32.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem32.TextVisible = False
        '
        'LayoutControlItem74
        '
        Me.LayoutControlItem74.Control = Me.RbDASS31
        Me.LayoutControlItem74.CustomizationFormText = "LayoutControlItem74"
        Me.LayoutControlItem74.Location = New System.Drawing.Point(388, 66)
        Me.LayoutControlItem74.Name = "LayoutControlItem74"
        Me.LayoutControlItem74.Size = New System.Drawing.Size(568, 29)
        Me.LayoutControlItem74.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem74.TextVisible = False
        '
        'LayoutControlItem77
        '
        Me.LayoutControlItem77.Control = Me.RbDASS34
        Me.LayoutControlItem77.CustomizationFormText = "LayoutControlItem77"
        Me.LayoutControlItem77.Location = New System.Drawing.Point(388, 153)
        Me.LayoutControlItem77.Name = "LayoutControlItem77"
        Me.LayoutControlItem77.Size = New System.Drawing.Size(568, 29)
        Me.LayoutControlItem77.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem77.TextVisible = False
        '
        'LayoutControlItem78
        '
        Me.LayoutControlItem78.Control = Me.RbDASS35
        Me.LayoutControlItem78.CustomizationFormText = "LayoutControlItem78"
        Me.LayoutControlItem78.Location = New System.Drawing.Point(388, 182)
        Me.LayoutControlItem78.Name = "LayoutControlItem78"
        Me.LayoutControlItem78.Size = New System.Drawing.Size(568, 36)
        Me.LayoutControlItem78.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem78.TextVisible = False
        '
        'LayoutControlItem79
        '
        Me.LayoutControlItem79.Control = Me.RbDASS36
        Me.LayoutControlItem79.CustomizationFormText = "LayoutControlItem79"
        Me.LayoutControlItem79.Location = New System.Drawing.Point(388, 218)
        Me.LayoutControlItem79.Name = "LayoutControlItem79"
        Me.LayoutControlItem79.Size = New System.Drawing.Size(568, 29)
        Me.LayoutControlItem79.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem79.TextVisible = False
        '
        'LayoutControlItem80
        '
        Me.LayoutControlItem80.Control = Me.RbDASS37
        Me.LayoutControlItem80.CustomizationFormText = "LayoutControlItem80"
        Me.LayoutControlItem80.Location = New System.Drawing.Point(388, 247)
        Me.LayoutControlItem80.Name = "LayoutControlItem80"
        Me.LayoutControlItem80.Size = New System.Drawing.Size(568, 29)
        Me.LayoutControlItem80.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem80.TextVisible = False
        '
        'LayoutControlItem81
        '
        Me.LayoutControlItem81.Control = Me.RbDASS38
        Me.LayoutControlItem81.CustomizationFormText = "LayoutControlItem81"
        Me.LayoutControlItem81.Location = New System.Drawing.Point(388, 276)
        Me.LayoutControlItem81.Name = "LayoutControlItem81"
        Me.LayoutControlItem81.Size = New System.Drawing.Size(568, 29)
        Me.LayoutControlItem81.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem81.TextVisible = False
        '
        'LayoutControlItem82
        '
        Me.LayoutControlItem82.Control = Me.RbDASS39
        Me.LayoutControlItem82.CustomizationFormText = "LayoutControlItem82"
        Me.LayoutControlItem82.Location = New System.Drawing.Point(388, 305)
        Me.LayoutControlItem82.Name = "LayoutControlItem82"
        Me.LayoutControlItem82.Size = New System.Drawing.Size(568, 29)
        Me.LayoutControlItem82.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem82.TextVisible = False
        '
        'LayoutControlItem83
        '
        Me.LayoutControlItem83.Control = Me.RbDASS40
        Me.LayoutControlItem83.CustomizationFormText = "LayoutControlItem83"
        Me.LayoutControlItem83.Location = New System.Drawing.Point(388, 334)
        Me.LayoutControlItem83.Name = "LayoutControlItem83"
        Me.LayoutControlItem83.Size = New System.Drawing.Size(568, 36)
        Me.LayoutControlItem83.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem83.TextVisible = False
        '
        'LayoutControlItem84
        '
        Me.LayoutControlItem84.Control = Me.RbDASS41
        Me.LayoutControlItem84.CustomizationFormText = "LayoutControlItem84"
        Me.LayoutControlItem84.Location = New System.Drawing.Point(388, 370)
        Me.LayoutControlItem84.Name = "LayoutControlItem84"
        Me.LayoutControlItem84.Size = New System.Drawing.Size(568, 29)
        Me.LayoutControlItem84.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem84.TextVisible = False
        '
        'LayoutControlItem85
        '
        Me.LayoutControlItem85.Control = Me.RbDASS42
        Me.LayoutControlItem85.CustomizationFormText = "LayoutControlItem85"
        Me.LayoutControlItem85.Location = New System.Drawing.Point(388, 399)
        Me.LayoutControlItem85.Name = "LayoutControlItem85"
        Me.LayoutControlItem85.Size = New System.Drawing.Size(568, 88)
        Me.LayoutControlItem85.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem85.TextVisible = False
        '
        'LayoutControlItem76
        '
        Me.LayoutControlItem76.Control = Me.RbDASS33
        Me.LayoutControlItem76.CustomizationFormText = "LayoutControlItem76"
        Me.LayoutControlItem76.Location = New System.Drawing.Point(388, 124)
        Me.LayoutControlItem76.Name = "LayoutControlItem76"
        Me.LayoutControlItem76.Size = New System.Drawing.Size(568, 29)
        Me.LayoutControlItem76.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem76.TextVisible = False
        '
        'LayoutControlItem75
        '
        Me.LayoutControlItem75.Control = Me.RbDASS32
        Me.LayoutControlItem75.CustomizationFormText = "LayoutControlItem75"
        Me.LayoutControlItem75.Location = New System.Drawing.Point(388, 95)
        Me.LayoutControlItem75.Name = "LayoutControlItem75"
        Me.LayoutControlItem75.Size = New System.Drawing.Size(568, 29)
        Me.LayoutControlItem75.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem75.TextVisible = False
        '
        'DASS
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.LayoutControl1)
        Me.Name = "DASS"
        Me.Size = New System.Drawing.Size(1017, 595)
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl1.ResumeLayout(False)
        CType(Me.txtDASSScores.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(XyDiagram1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(PointSeriesLabel1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(LineSeriesView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Series1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(PointSeriesLabel2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(LineSeriesView2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Series2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(PointSeriesLabel3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(LineSeriesView3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Series3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(PointSeriesLabel4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(LineSeriesView4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ChartControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtStressScore.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAnxietyScore.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDepressionScore.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem88, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem21, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnPrintLayoutItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TabbedControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem89, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem91, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem20, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem19, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem18, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem30, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem34, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem35, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem37, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem40, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem36, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem39, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem38, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem41, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem42, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem43, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem44, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem45, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem46, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem31, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem62, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem63, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem64, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem65, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem66, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem67, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem68, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem69, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem70, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem71, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem72, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem60, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem61, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem86, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem87, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem90, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem22, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem23, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem24, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem25, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem26, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem27, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem28, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem29, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem33, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem47, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem48, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem49, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem50, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem51, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem52, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem53, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem54, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem55, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem56, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem57, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem58, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem59, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem73, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem32, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem74, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem77, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem78, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem79, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem80, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem81, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem82, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem83, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem84, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem85, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem76, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem75, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub


End Class
