<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim UltraListViewSubItemColumn1 As Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn = New Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn("Type")
        Dim UltraListViewSubItemColumn2 As Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn = New Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn("X")
        Dim UltraListViewSubItemColumn3 As Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn = New Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn("Y")
        Dim UltraListViewSubItemColumn4 As Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn = New Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn("W")
        Dim UltraListViewSubItemColumn5 As Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn = New Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn("H")
        Dim UltraListViewSubItemColumn6 As Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn = New Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn("GanttSeries")
        Dim UltraListViewSubItemColumn7 As Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn = New Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn("GanttItem")
        Dim UltraListViewSubItemColumn8 As Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn = New Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn("Time")
        Dim UltraListViewSubItemColumn9 As Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn = New Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn("Name")
        Dim PaintElement4 As Infragistics.UltraChart.Resources.Appearance.PaintElement = New Infragistics.UltraChart.Resources.Appearance.PaintElement()
        Dim GradientEffect1 As Infragistics.UltraChart.Resources.Appearance.GradientEffect = New Infragistics.UltraChart.Resources.Appearance.GradientEffect()
        Dim GanttChartAppearance1 As Infragistics.UltraChart.Resources.Appearance.GanttChartAppearance = New Infragistics.UltraChart.Resources.Appearance.GanttChartAppearance()
        Dim PaintElement5 As Infragistics.UltraChart.Resources.Appearance.PaintElement = New Infragistics.UltraChart.Resources.Appearance.PaintElement()
        Dim PaintElement6 As Infragistics.UltraChart.Resources.Appearance.PaintElement = New Infragistics.UltraChart.Resources.Appearance.PaintElement()
        Dim ScrollBarLook1 As Infragistics.Win.UltraWinScrollBar.ScrollBarLook = New Infragistics.Win.UltraWinScrollBar.ScrollBarLook()
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraTab3 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraTab4 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.UltraTabPageControl1 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.ulvwPrimitives = New Infragistics.Win.UltraWinListView.UltraListView()
        Me.UltraTabPageControl2 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.ulvwEvents = New Infragistics.Win.UltraWinListView.UltraListView()
        Me.UltraChart1 = New Infragistics.Win.UltraWinChart.UltraChart()
        Me.btnClose = New System.Windows.Forms.Button()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.btnFill = New System.Windows.Forms.Button()
        Me.nudTimesPerItem = New System.Windows.Forms.NumericUpDown()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.nudItemsPerSeries = New System.Windows.Forms.NumericUpDown()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.nudNumSeries = New System.Windows.Forms.NumericUpDown()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.btnZoomRightIn = New System.Windows.Forms.Button()
        Me.btnZoomRightOut = New System.Windows.Forms.Button()
        Me.UltraScrollBar1 = New Infragistics.Win.UltraWinScrollBar.UltraScrollBar()
        Me.btnZoomLeftOut = New System.Windows.Forms.Button()
        Me.btnZoomLeftIn = New System.Windows.Forms.Button()
        Me.UltraTabControl1 = New Infragistics.Win.UltraWinTabControl.UltraTabControl()
        Me.UltraTabSharedControlsPage1 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage()
        Me.UltraToolTipManager1 = New Infragistics.Win.UltraWinToolTip.UltraToolTipManager(Me.components)
        Me.UltraTabPageControl1.SuspendLayout()
        CType(Me.ulvwPrimitives, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl2.SuspendLayout()
        CType(Me.ulvwEvents, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraChart1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        CType(Me.nudTimesPerItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudItemsPerSeries, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudNumSeries, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        CType(Me.UltraScrollBar1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraTabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabControl1.SuspendLayout()
        Me.SuspendLayout()
        '
        'UltraTabPageControl1
        '
        Me.UltraTabPageControl1.Controls.Add(Me.ulvwPrimitives)
        Me.UltraTabPageControl1.Location = New System.Drawing.Point(1, 23)
        Me.UltraTabPageControl1.Name = "UltraTabPageControl1"
        Me.UltraTabPageControl1.Padding = New System.Windows.Forms.Padding(6)
        Me.UltraTabPageControl1.Size = New System.Drawing.Size(681, 158)
        '
        'ulvwPrimitives
        '
        Me.ulvwPrimitives.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ulvwPrimitives.Location = New System.Drawing.Point(6, 6)
        Me.ulvwPrimitives.MainColumn.Text = "Id."
        Me.ulvwPrimitives.MainColumn.Width = 40
        Me.ulvwPrimitives.Name = "ulvwPrimitives"
        Me.ulvwPrimitives.Size = New System.Drawing.Size(669, 146)
        UltraListViewSubItemColumn1.Key = "Type"
        UltraListViewSubItemColumn1.Text = "Type"
        UltraListViewSubItemColumn1.Width = 120
        UltraListViewSubItemColumn2.DataType = GetType(Double)
        UltraListViewSubItemColumn2.Key = "X"
        UltraListViewSubItemColumn2.Text = "X"
        UltraListViewSubItemColumn2.Width = 70
        UltraListViewSubItemColumn3.DataType = GetType(Double)
        UltraListViewSubItemColumn3.Key = "Y"
        UltraListViewSubItemColumn3.Text = "Y"
        UltraListViewSubItemColumn3.Width = 70
        UltraListViewSubItemColumn4.DataType = GetType(Double)
        UltraListViewSubItemColumn4.Key = "W"
        UltraListViewSubItemColumn4.Text = "Width"
        UltraListViewSubItemColumn4.Width = 100
        UltraListViewSubItemColumn5.DataType = GetType(Double)
        UltraListViewSubItemColumn5.Key = "H"
        UltraListViewSubItemColumn5.Text = "Height"
        UltraListViewSubItemColumn5.Width = 100
        UltraListViewSubItemColumn6.Key = "GanttSeries"
        UltraListViewSubItemColumn6.Text = "Series"
        UltraListViewSubItemColumn6.Width = 60
        UltraListViewSubItemColumn7.Key = "GanttItem"
        UltraListViewSubItemColumn7.Text = "Item"
        UltraListViewSubItemColumn7.Width = 100
        Me.ulvwPrimitives.SubItemColumns.AddRange(New Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn() {UltraListViewSubItemColumn1, UltraListViewSubItemColumn2, UltraListViewSubItemColumn3, UltraListViewSubItemColumn4, UltraListViewSubItemColumn5, UltraListViewSubItemColumn6, UltraListViewSubItemColumn7})
        Me.ulvwPrimitives.TabIndex = 4
        Me.ulvwPrimitives.Text = "UltraListView1"
        Me.ulvwPrimitives.View = Infragistics.Win.UltraWinListView.UltraListViewStyle.Details
        Me.ulvwPrimitives.ViewSettingsDetails.FullRowSelect = True
        '
        'UltraTabPageControl2
        '
        Me.UltraTabPageControl2.Controls.Add(Me.ulvwEvents)
        Me.UltraTabPageControl2.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl2.Name = "UltraTabPageControl2"
        Me.UltraTabPageControl2.Padding = New System.Windows.Forms.Padding(6)
        Me.UltraTabPageControl2.Size = New System.Drawing.Size(681, 158)
        '
        'ulvwEvents
        '
        Me.ulvwEvents.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ulvwEvents.Location = New System.Drawing.Point(6, 6)
        Me.ulvwEvents.MainColumn.Text = "Id."
        Me.ulvwEvents.MainColumn.Width = 40
        Me.ulvwEvents.Name = "ulvwEvents"
        Me.ulvwEvents.Size = New System.Drawing.Size(669, 146)
        UltraListViewSubItemColumn8.DataType = GetType(String)
        UltraListViewSubItemColumn8.Key = "Time"
        UltraListViewSubItemColumn8.Text = "Time"
        UltraListViewSubItemColumn8.Width = 120
        UltraListViewSubItemColumn9.Key = "Name"
        UltraListViewSubItemColumn9.Text = "Name"
        UltraListViewSubItemColumn9.Width = 200
        Me.ulvwEvents.SubItemColumns.AddRange(New Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn() {UltraListViewSubItemColumn8, UltraListViewSubItemColumn9})
        Me.ulvwEvents.TabIndex = 5
        Me.ulvwEvents.Text = "UltraListView2"
        Me.ulvwEvents.View = Infragistics.Win.UltraWinListView.UltraListViewStyle.Details
        Me.ulvwEvents.ViewSettingsDetails.FullRowSelect = True
        '
        'UltraChart1
        '
        Me.UltraChart1.ChartType = Infragistics.UltraChart.Shared.Styles.ChartType.GanttChart
        Me.UltraChart1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.UltraChart1.Axis.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(220, Byte), Integer))
        PaintElement4.ElementType = Infragistics.UltraChart.Shared.Styles.PaintElementType.Gradient
        PaintElement4.Fill = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.UltraChart1.Axis.PE = PaintElement4
        Me.UltraChart1.Axis.X.Labels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.UltraChart1.Axis.X.Labels.FontColor = System.Drawing.Color.DimGray
        Me.UltraChart1.Axis.X.Labels.HorizontalAlign = System.Drawing.StringAlignment.Far
        Me.UltraChart1.Axis.X.Labels.ItemFormatString = "<ITEM_LABEL:d MMM yy HH:mm>"
        Me.UltraChart1.Axis.X.Labels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.UltraChart1.Axis.X.Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.Horizontal
        Me.UltraChart1.Axis.X.Labels.SeriesLabels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.UltraChart1.Axis.X.Labels.SeriesLabels.FontColor = System.Drawing.Color.DimGray
        Me.UltraChart1.Axis.X.Labels.SeriesLabels.FormatString = ""
        Me.UltraChart1.Axis.X.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Far
        Me.UltraChart1.Axis.X.Labels.SeriesLabels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.UltraChart1.Axis.X.Labels.SeriesLabels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.Horizontal
        Me.UltraChart1.Axis.X.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.UltraChart1.Axis.X.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.UltraChart1.Axis.X.LineColor = System.Drawing.Color.Transparent
        Me.UltraChart1.Axis.X.MajorGridLines.AlphaLevel = CType(255, Byte)
        Me.UltraChart1.Axis.X.MajorGridLines.Color = System.Drawing.Color.LightCoral
        Me.UltraChart1.Axis.X.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.UltraChart1.Axis.X.MajorGridLines.Visible = True
        Me.UltraChart1.Axis.X.MinorGridLines.AlphaLevel = CType(255, Byte)
        Me.UltraChart1.Axis.X.MinorGridLines.Color = System.Drawing.Color.LightGray
        Me.UltraChart1.Axis.X.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.UltraChart1.Axis.X.MinorGridLines.Visible = True
        Me.UltraChart1.Axis.X.RangeMax = 634061628000000000.0R
        Me.UltraChart1.Axis.X.RangeMin = 634061412000000000.0R
        Me.UltraChart1.Axis.X.RangeType = Infragistics.UltraChart.Shared.Styles.AxisRangeType.Custom
        Me.UltraChart1.Axis.X.TickmarkInterval = 30.0R
        Me.UltraChart1.Axis.X.TickmarkIntervalType = Infragistics.UltraChart.Shared.Styles.AxisIntervalType.Days
        Me.UltraChart1.Axis.X.TickmarkPercentage = 30.0R
        Me.UltraChart1.Axis.X.TickmarkStyle = Infragistics.UltraChart.Shared.Styles.AxisTickStyle.Smart
        Me.UltraChart1.Axis.X.Visible = True
        Me.UltraChart1.Axis.X2.Labels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.UltraChart1.Axis.X2.Labels.FontColor = System.Drawing.Color.Gray
        Me.UltraChart1.Axis.X2.Labels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.UltraChart1.Axis.X2.Labels.ItemFormatString = "<ITEM_LABEL:MM-dd-yy>"
        Me.UltraChart1.Axis.X2.Labels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.UltraChart1.Axis.X2.Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.Horizontal
        Me.UltraChart1.Axis.X2.Labels.SeriesLabels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.UltraChart1.Axis.X2.Labels.SeriesLabels.FontColor = System.Drawing.Color.Gray
        Me.UltraChart1.Axis.X2.Labels.SeriesLabels.FormatString = ""
        Me.UltraChart1.Axis.X2.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.UltraChart1.Axis.X2.Labels.SeriesLabels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.UltraChart1.Axis.X2.Labels.SeriesLabels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.UltraChart1.Axis.X2.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.UltraChart1.Axis.X2.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.UltraChart1.Axis.X2.Labels.Visible = False
        Me.UltraChart1.Axis.X2.LineThickness = 1
        Me.UltraChart1.Axis.X2.MajorGridLines.AlphaLevel = CType(255, Byte)
        Me.UltraChart1.Axis.X2.MajorGridLines.Color = System.Drawing.Color.Gainsboro
        Me.UltraChart1.Axis.X2.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.UltraChart1.Axis.X2.MajorGridLines.Visible = True
        Me.UltraChart1.Axis.X2.MinorGridLines.AlphaLevel = CType(255, Byte)
        Me.UltraChart1.Axis.X2.MinorGridLines.Color = System.Drawing.Color.LightGray
        Me.UltraChart1.Axis.X2.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.UltraChart1.Axis.X2.MinorGridLines.Visible = False
        Me.UltraChart1.Axis.X2.TickmarkInterval = 50.0R
        Me.UltraChart1.Axis.X2.TickmarkIntervalType = Infragistics.UltraChart.Shared.Styles.AxisIntervalType.Months
        Me.UltraChart1.Axis.X2.TickmarkPercentage = 50.0R
        Me.UltraChart1.Axis.X2.Visible = False
        Me.UltraChart1.Axis.Y.Labels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.UltraChart1.Axis.Y.Labels.FontColor = System.Drawing.Color.DimGray
        Me.UltraChart1.Axis.Y.Labels.HorizontalAlign = System.Drawing.StringAlignment.Center
        Me.UltraChart1.Axis.Y.Labels.ItemFormatString = "<ITEM_LABEL>"
        Me.UltraChart1.Axis.Y.Labels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.UltraChart1.Axis.Y.Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.UltraChart1.Axis.Y.Labels.SeriesLabels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.UltraChart1.Axis.Y.Labels.SeriesLabels.FontColor = System.Drawing.Color.DimGray
        Me.UltraChart1.Axis.Y.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Center
        Me.UltraChart1.Axis.Y.Labels.SeriesLabels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.UltraChart1.Axis.Y.Labels.SeriesLabels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.Horizontal
        Me.UltraChart1.Axis.Y.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.UltraChart1.Axis.Y.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.UltraChart1.Axis.Y.LineThickness = 0
        Me.UltraChart1.Axis.Y.MajorGridLines.AlphaLevel = CType(255, Byte)
        Me.UltraChart1.Axis.Y.MajorGridLines.Color = System.Drawing.Color.Gainsboro
        Me.UltraChart1.Axis.Y.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.UltraChart1.Axis.Y.MajorGridLines.Visible = False
        Me.UltraChart1.Axis.Y.MinorGridLines.AlphaLevel = CType(255, Byte)
        Me.UltraChart1.Axis.Y.MinorGridLines.Color = System.Drawing.Color.LightGray
        Me.UltraChart1.Axis.Y.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.UltraChart1.Axis.Y.MinorGridLines.Visible = True
        Me.UltraChart1.Axis.Y.TickmarkInterval = 2.0R
        Me.UltraChart1.Axis.Y.TickmarkStyle = Infragistics.UltraChart.Shared.Styles.AxisTickStyle.Smart
        Me.UltraChart1.Axis.Y.Visible = True
        Me.UltraChart1.Axis.Y2.Labels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.UltraChart1.Axis.Y2.Labels.FontColor = System.Drawing.Color.Gray
        Me.UltraChart1.Axis.Y2.Labels.HorizontalAlign = System.Drawing.StringAlignment.Far
        Me.UltraChart1.Axis.Y2.Labels.ItemFormatString = "<ITEM_LABEL>"
        Me.UltraChart1.Axis.Y2.Labels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.UltraChart1.Axis.Y2.Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.UltraChart1.Axis.Y2.Labels.SeriesLabels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.UltraChart1.Axis.Y2.Labels.SeriesLabels.FontColor = System.Drawing.Color.Gray
        Me.UltraChart1.Axis.Y2.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Far
        Me.UltraChart1.Axis.Y2.Labels.SeriesLabels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.UltraChart1.Axis.Y2.Labels.SeriesLabels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.Horizontal
        Me.UltraChart1.Axis.Y2.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.UltraChart1.Axis.Y2.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.UltraChart1.Axis.Y2.Labels.Visible = False
        Me.UltraChart1.Axis.Y2.LineThickness = 1
        Me.UltraChart1.Axis.Y2.MajorGridLines.AlphaLevel = CType(255, Byte)
        Me.UltraChart1.Axis.Y2.MajorGridLines.Color = System.Drawing.Color.Gainsboro
        Me.UltraChart1.Axis.Y2.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.UltraChart1.Axis.Y2.MajorGridLines.Visible = True
        Me.UltraChart1.Axis.Y2.MinorGridLines.AlphaLevel = CType(255, Byte)
        Me.UltraChart1.Axis.Y2.MinorGridLines.Color = System.Drawing.Color.LightGray
        Me.UltraChart1.Axis.Y2.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.UltraChart1.Axis.Y2.MinorGridLines.Visible = False
        Me.UltraChart1.Axis.Y2.TickmarkInterval = 2.0R
        Me.UltraChart1.Axis.Y2.Visible = False
        Me.UltraChart1.Axis.Z.Labels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.UltraChart1.Axis.Z.Labels.FontColor = System.Drawing.Color.DimGray
        Me.UltraChart1.Axis.Z.Labels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.UltraChart1.Axis.Z.Labels.ItemFormatString = ""
        Me.UltraChart1.Axis.Z.Labels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.UltraChart1.Axis.Z.Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.UltraChart1.Axis.Z.Labels.SeriesLabels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.UltraChart1.Axis.Z.Labels.SeriesLabels.FontColor = System.Drawing.Color.DimGray
        Me.UltraChart1.Axis.Z.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.UltraChart1.Axis.Z.Labels.SeriesLabels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.UltraChart1.Axis.Z.Labels.SeriesLabels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.UltraChart1.Axis.Z.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.UltraChart1.Axis.Z.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.UltraChart1.Axis.Z.LineThickness = 1
        Me.UltraChart1.Axis.Z.MajorGridLines.AlphaLevel = CType(255, Byte)
        Me.UltraChart1.Axis.Z.MajorGridLines.Color = System.Drawing.Color.Gainsboro
        Me.UltraChart1.Axis.Z.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.UltraChart1.Axis.Z.MajorGridLines.Visible = True
        Me.UltraChart1.Axis.Z.MinorGridLines.AlphaLevel = CType(255, Byte)
        Me.UltraChart1.Axis.Z.MinorGridLines.Color = System.Drawing.Color.LightGray
        Me.UltraChart1.Axis.Z.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.UltraChart1.Axis.Z.MinorGridLines.Visible = False
        Me.UltraChart1.Axis.Z.Visible = False
        Me.UltraChart1.Axis.Z2.Labels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.UltraChart1.Axis.Z2.Labels.FontColor = System.Drawing.Color.Gray
        Me.UltraChart1.Axis.Z2.Labels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.UltraChart1.Axis.Z2.Labels.ItemFormatString = ""
        Me.UltraChart1.Axis.Z2.Labels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.UltraChart1.Axis.Z2.Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.UltraChart1.Axis.Z2.Labels.SeriesLabels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.UltraChart1.Axis.Z2.Labels.SeriesLabels.FontColor = System.Drawing.Color.Gray
        Me.UltraChart1.Axis.Z2.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.UltraChart1.Axis.Z2.Labels.SeriesLabels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.UltraChart1.Axis.Z2.Labels.SeriesLabels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.UltraChart1.Axis.Z2.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.UltraChart1.Axis.Z2.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.UltraChart1.Axis.Z2.Labels.Visible = False
        Me.UltraChart1.Axis.Z2.LineThickness = 1
        Me.UltraChart1.Axis.Z2.MajorGridLines.AlphaLevel = CType(255, Byte)
        Me.UltraChart1.Axis.Z2.MajorGridLines.Color = System.Drawing.Color.Gainsboro
        Me.UltraChart1.Axis.Z2.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.UltraChart1.Axis.Z2.MajorGridLines.Visible = True
        Me.UltraChart1.Axis.Z2.MinorGridLines.AlphaLevel = CType(255, Byte)
        Me.UltraChart1.Axis.Z2.MinorGridLines.Color = System.Drawing.Color.LightGray
        Me.UltraChart1.Axis.Z2.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.UltraChart1.Axis.Z2.MinorGridLines.Visible = False
        Me.UltraChart1.Axis.Z2.Visible = False
        Me.UltraChart1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.UltraChart1.ColorModel.AlphaLevel = CType(200, Byte)
        Me.UltraChart1.ColorModel.ColorBegin = System.Drawing.Color.Pink
        Me.UltraChart1.ColorModel.ColorEnd = System.Drawing.Color.DarkRed
        Me.UltraChart1.Effects.Effects.Add(GradientEffect1)
        Me.UltraChart1.EmptyChartText = ""
        PaintElement5.Fill = System.Drawing.Color.Yellow
        GanttChartAppearance1.CompletePercentagesPE = PaintElement5
        PaintElement6.Fill = System.Drawing.Color.White
        GanttChartAppearance1.EmptyPercentagesPE = PaintElement6
        GanttChartAppearance1.LinkLineStyle.EndStyle = Infragistics.UltraChart.Shared.Styles.LineCapStyle.OpenArrow
        GanttChartAppearance1.OwnersLabelStyle.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!)
        GanttChartAppearance1.SeriesSpacing = 0
        GanttChartAppearance1.ShowLinks = True
        Me.UltraChart1.GanttChart = GanttChartAppearance1
        Me.UltraChart1.Location = New System.Drawing.Point(8, 8)
        Me.UltraChart1.Name = "UltraChart1"
        Me.UltraChart1.Size = New System.Drawing.Size(544, 368)
        Me.UltraChart1.TabIndex = 0
        Me.UltraChart1.Tooltips.FormatString = "<GanttTimeEntryLabel>"
        Me.UltraChart1.Tooltips.HighlightFillColor = System.Drawing.Color.DimGray
        Me.UltraChart1.Tooltips.HighlightOutlineColor = System.Drawing.Color.DarkGray
        '
        'btnClose
        '
        Me.btnClose.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnClose.Image = My.Resources.Resources.CloseWindow
        Me.btnClose.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnClose.Location = New System.Drawing.Point(559, 8)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Padding = New System.Windows.Forms.Padding(6, 0, 0, 0)
        Me.btnClose.Size = New System.Drawing.Size(136, 39)
        Me.btnClose.TabIndex = 1
        Me.btnClose.Text = "Close"
        Me.btnClose.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.Controls.Add(Me.btnFill)
        Me.GroupBox1.Controls.Add(Me.nudTimesPerItem)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.nudItemsPerSeries)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.nudNumSeries)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Location = New System.Drawing.Point(559, 53)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(135, 172)
        Me.GroupBox1.TabIndex = 2
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Chart Data"
        '
        'btnFill
        '
        Me.btnFill.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnFill.Image = My.Resources.Resources.Go
        Me.btnFill.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnFill.Location = New System.Drawing.Point(9, 136)
        Me.btnFill.Name = "btnFill"
        Me.btnFill.Padding = New System.Windows.Forms.Padding(6, 0, 0, 0)
        Me.btnFill.Size = New System.Drawing.Size(122, 30)
        Me.btnFill.TabIndex = 6
        Me.btnFill.Text = "Fill"
        Me.btnFill.UseVisualStyleBackColor = True
        '
        'nudTimesPerItem
        '
        Me.nudTimesPerItem.Location = New System.Drawing.Point(93, 71)
        Me.nudTimesPerItem.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nudTimesPerItem.Name = "nudTimesPerItem"
        Me.nudTimesPerItem.Size = New System.Drawing.Size(35, 20)
        Me.nudTimesPerItem.TabIndex = 5
        Me.nudTimesPerItem.Value = New Decimal(New Integer() {5, 0, 0, 0})
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(6, 73)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(76, 13)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "Times per Item"
        '
        'nudItemsPerSeries
        '
        Me.nudItemsPerSeries.Location = New System.Drawing.Point(93, 46)
        Me.nudItemsPerSeries.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nudItemsPerSeries.Name = "nudItemsPerSeries"
        Me.nudItemsPerSeries.Size = New System.Drawing.Size(35, 20)
        Me.nudItemsPerSeries.TabIndex = 3
        Me.nudItemsPerSeries.Value = New Decimal(New Integer() {2, 0, 0, 0})
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(6, 48)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(82, 13)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Items per Series"
        '
        'nudNumSeries
        '
        Me.nudNumSeries.Location = New System.Drawing.Point(93, 20)
        Me.nudNumSeries.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nudNumSeries.Name = "nudNumSeries"
        Me.nudNumSeries.Size = New System.Drawing.Size(35, 20)
        Me.nudNumSeries.TabIndex = 1
        Me.nudNumSeries.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(6, 22)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(64, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Num. Series"
        '
        'Panel1
        '
        Me.Panel1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel1.BackColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.btnZoomRightIn)
        Me.Panel1.Controls.Add(Me.btnZoomRightOut)
        Me.Panel1.Controls.Add(Me.UltraScrollBar1)
        Me.Panel1.Controls.Add(Me.btnZoomLeftOut)
        Me.Panel1.Controls.Add(Me.btnZoomLeftIn)
        Me.Panel1.Location = New System.Drawing.Point(8, 380)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(544, 27)
        Me.Panel1.TabIndex = 3
        '
        'btnZoomRightIn
        '
        Me.btnZoomRightIn.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnZoomRightIn.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.btnZoomRightIn.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnZoomRightIn.Location = New System.Drawing.Point(520, 2)
        Me.btnZoomRightIn.Name = "btnZoomRightIn"
        Me.btnZoomRightIn.Size = New System.Drawing.Size(20, 21)
        Me.btnZoomRightIn.TabIndex = 4
        Me.btnZoomRightIn.Text = "+"
        Me.btnZoomRightIn.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnZoomRightIn.UseVisualStyleBackColor = False
        '
        'btnZoomRightOut
        '
        Me.btnZoomRightOut.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnZoomRightOut.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.btnZoomRightOut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnZoomRightOut.Location = New System.Drawing.Point(498, 2)
        Me.btnZoomRightOut.Name = "btnZoomRightOut"
        Me.btnZoomRightOut.Size = New System.Drawing.Size(20, 21)
        Me.btnZoomRightOut.TabIndex = 3
        Me.btnZoomRightOut.Text = "-"
        Me.btnZoomRightOut.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnZoomRightOut.UseVisualStyleBackColor = False
        '
        'UltraScrollBar1
        '
        Me.UltraScrollBar1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.UltraScrollBar1.Location = New System.Drawing.Point(47, 2)
        Me.UltraScrollBar1.Name = "UltraScrollBar1"
        Me.UltraScrollBar1.NonAutoSize = New System.Drawing.Size(80, 17)
        Me.UltraScrollBar1.ScrollBarInfo.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Borderless90
        Me.UltraScrollBar1.ScrollBarInfo.Enabled = True
        Appearance3.BorderColor = System.Drawing.Color.Black
        ScrollBarLook1.Appearance = Appearance3
        Me.UltraScrollBar1.ScrollBarInfo.ScrollBarLook = ScrollBarLook1
        Me.UltraScrollBar1.ScrollBarInfo.SetFocusOnClick = True
        Me.UltraScrollBar1.ScrollBarInfo.Value = 46
        Me.UltraScrollBar1.ScrollBarInfo.ViewStyle = Infragistics.Win.UltraWinScrollBar.ScrollBarViewStyle.XPExplorerBar
        Me.UltraScrollBar1.Size = New System.Drawing.Size(448, 21)
        Me.UltraScrollBar1.TabIndex = 2
        '
        'btnZoomLeftOut
        '
        Me.btnZoomLeftOut.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.btnZoomLeftOut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnZoomLeftOut.Location = New System.Drawing.Point(24, 2)
        Me.btnZoomLeftOut.Name = "btnZoomLeftOut"
        Me.btnZoomLeftOut.Size = New System.Drawing.Size(20, 21)
        Me.btnZoomLeftOut.TabIndex = 1
        Me.btnZoomLeftOut.Text = "-"
        Me.btnZoomLeftOut.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnZoomLeftOut.UseVisualStyleBackColor = False
        '
        'btnZoomLeftIn
        '
        Me.btnZoomLeftIn.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.btnZoomLeftIn.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnZoomLeftIn.Location = New System.Drawing.Point(2, 2)
        Me.btnZoomLeftIn.Name = "btnZoomLeftIn"
        Me.btnZoomLeftIn.Size = New System.Drawing.Size(20, 21)
        Me.btnZoomLeftIn.TabIndex = 0
        Me.btnZoomLeftIn.Text = "+"
        Me.btnZoomLeftIn.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnZoomLeftIn.UseVisualStyleBackColor = False
        '
        'UltraTabControl1
        '
        Me.UltraTabControl1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.UltraTabControl1.Controls.Add(Me.UltraTabSharedControlsPage1)
        Me.UltraTabControl1.Controls.Add(Me.UltraTabPageControl1)
        Me.UltraTabControl1.Controls.Add(Me.UltraTabPageControl2)
        Me.UltraTabControl1.Location = New System.Drawing.Point(9, 413)
        Me.UltraTabControl1.Name = "UltraTabControl1"
        Me.UltraTabControl1.SharedControlsPage = Me.UltraTabSharedControlsPage1
        Me.UltraTabControl1.Size = New System.Drawing.Size(685, 184)
        Me.UltraTabControl1.TabIndex = 6
        Appearance2.Image = My.Resources.Resources.GanttSchemePastel
        UltraTab3.Appearance = Appearance2
        UltraTab3.Key = "Primitives"
        UltraTab3.TabPage = Me.UltraTabPageControl1
        UltraTab3.Text = "Primitives"
        Appearance1.Image = My.Resources.Resources.Event16
        UltraTab4.Appearance = Appearance1
        UltraTab4.Key = "Events"
        UltraTab4.TabPage = Me.UltraTabPageControl2
        UltraTab4.Text = "Events"
        Me.UltraTabControl1.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab3, UltraTab4})
        '
        'UltraTabSharedControlsPage1
        '
        Me.UltraTabSharedControlsPage1.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage1.Name = "UltraTabSharedControlsPage1"
        Me.UltraTabSharedControlsPage1.Size = New System.Drawing.Size(681, 158)
        '
        'UltraToolTipManager1
        '
        Me.UltraToolTipManager1.ContainingControl = Me
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(702, 606)
        Me.Controls.Add(Me.UltraTabControl1)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.btnClose)
        Me.Controls.Add(Me.UltraChart1)
        Me.Name = "Form1"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Form1"
        Me.UltraTabPageControl1.ResumeLayout(False)
        CType(Me.ulvwPrimitives, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl2.ResumeLayout(False)
        CType(Me.ulvwEvents, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraChart1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.nudTimesPerItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudItemsPerSeries, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudNumSeries, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        CType(Me.UltraScrollBar1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraTabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabControl1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Private WithEvents UltraChart1 As Infragistics.Win.UltraWinChart.UltraChart
  Friend WithEvents btnClose As System.Windows.Forms.Button
  Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
  Friend WithEvents nudItemsPerSeries As System.Windows.Forms.NumericUpDown
  Friend WithEvents Label2 As System.Windows.Forms.Label
  Friend WithEvents nudNumSeries As System.Windows.Forms.NumericUpDown
  Friend WithEvents Label1 As System.Windows.Forms.Label
  Friend WithEvents nudTimesPerItem As System.Windows.Forms.NumericUpDown
  Friend WithEvents Label3 As System.Windows.Forms.Label
  Friend WithEvents btnFill As System.Windows.Forms.Button
  Friend WithEvents Panel1 As System.Windows.Forms.Panel
  Friend WithEvents btnZoomRightIn As System.Windows.Forms.Button
  Friend WithEvents btnZoomRightOut As System.Windows.Forms.Button
  Friend WithEvents UltraScrollBar1 As Infragistics.Win.UltraWinScrollBar.UltraScrollBar
    Friend WithEvents btnZoomLeftOut As System.Windows.Forms.Button
    Friend WithEvents btnZoomLeftIn As System.Windows.Forms.Button
    Friend WithEvents ulvwPrimitives As Infragistics.Win.UltraWinListView.UltraListView
    Friend WithEvents UltraTabControl1 As Infragistics.Win.UltraWinTabControl.UltraTabControl
    Friend WithEvents UltraTabSharedControlsPage1 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents UltraTabPageControl1 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraTabPageControl2 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents ulvwEvents As Infragistics.Win.UltraWinListView.UltraListView

    Friend WithEvents UltraToolTipManager1 As Infragistics.Win.UltraWinToolTip.UltraToolTipManager
End Class
