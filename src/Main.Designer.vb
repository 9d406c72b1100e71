<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class Main
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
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
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim ChartArea1 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim Series1 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim DataPoint1 As System.Windows.Forms.DataVisualization.Charting.DataPoint = New System.Windows.Forms.DataVisualization.Charting.DataPoint(0.0R, 0.0R)
        Dim DataPoint2 As System.Windows.Forms.DataVisualization.Charting.DataPoint = New System.Windows.Forms.DataVisualization.Charting.DataPoint(1.0R, 2.0R)
        Dim DataPoint3 As System.Windows.Forms.DataVisualization.Charting.DataPoint = New System.Windows.Forms.DataVisualization.Charting.DataPoint(2.0R, 8.0R)
        Dim Title1 As System.Windows.Forms.DataVisualization.Charting.Title = New System.Windows.Forms.DataVisualization.Charting.Title()
        Dim Title2 As System.Windows.Forms.DataVisualization.Charting.Title = New System.Windows.Forms.DataVisualization.Charting.Title()
        Dim ChartArea2 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim Title3 As System.Windows.Forms.DataVisualization.Charting.Title = New System.Windows.Forms.DataVisualization.Charting.Title()
        Dim Title4 As System.Windows.Forms.DataVisualization.Charting.Title = New System.Windows.Forms.DataVisualization.Charting.Title()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.StatusLabel = New System.Windows.Forms.ToolStripStatusLabel()
        Me.Main_Group_Box = New System.Windows.Forms.GroupBox()
        Me.Main_Tab_control = New System.Windows.Forms.TabControl()
        Me.Area_Storage_Curves = New System.Windows.Forms.TabPage()
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer()
        Me.Area_Storage_Clear_All_Button = New System.Windows.Forms.Button()
        Me.Area_Storage_Diagrams_Draw_Button = New System.Windows.Forms.Button()
        Me.Area_Storage_Curves_DataGridView = New System.Windows.Forms.DataGridView()
        Me.H = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.A = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.V = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Chart_FA = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.Chart_FS = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.ShapeContainer1 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer()
        Me.LineShape1 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.LineShape3 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.LineShape2 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.IDF_Curves_TabPage = New System.Windows.Forms.TabPage()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.DGV_IDF_Curves_Avg_STD = New System.Windows.Forms.DataGridView()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.B_IDF_Curves_Draw_Curves = New System.Windows.Forms.Button()
        Me.B_IDF_Curves_Calculate = New System.Windows.Forms.Button()
        Me.CheckBox_IDF_AutoNo = New System.Windows.Forms.CheckBox()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.B_clearTables_IDF_Curves = New System.Windows.Forms.Button()
        Me.B_addCol_IDF_Cruves = New System.Windows.Forms.Button()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.DataGridView_IDF_CURVES_OUTPUT = New System.Windows.Forms.DataGridView()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.DataGridView_IDF_CURVES_INPUT_I = New System.Windows.Forms.DataGridView()
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridView_IDF_CURVES_INPUT = New System.Windows.Forms.DataGridView()
        Me.ID = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.StatusStrip1.SuspendLayout()
        Me.Main_Group_Box.SuspendLayout()
        Me.Main_Tab_control.SuspendLayout()
        Me.Area_Storage_Curves.SuspendLayout()
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        CType(Me.Area_Storage_Curves_DataGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Chart_FA, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Chart_FS, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.IDF_Curves_TabPage.SuspendLayout()
        CType(Me.DGV_IDF_Curves_Avg_STD, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        CType(Me.DataGridView_IDF_CURVES_OUTPUT, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        CType(Me.DataGridView_IDF_CURVES_INPUT_I, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataGridView_IDF_CURVES_INPUT, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(752, 25)
        Me.ToolStrip1.TabIndex = 1
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.StatusLabel})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 525)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(752, 22)
        Me.StatusStrip1.TabIndex = 2
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'StatusLabel
        '
        Me.StatusLabel.Name = "StatusLabel"
        Me.StatusLabel.Size = New System.Drawing.Size(57, 17)
        Me.StatusLabel.Text = "Welcome"
        '
        'Main_Group_Box
        '
        Me.Main_Group_Box.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.Main_Group_Box.Controls.Add(Me.Main_Tab_control)
        Me.Main_Group_Box.Location = New System.Drawing.Point(0, 28)
        Me.Main_Group_Box.Name = "Main_Group_Box"
        Me.Main_Group_Box.Size = New System.Drawing.Size(752, 497)
        Me.Main_Group_Box.TabIndex = 3
        Me.Main_Group_Box.TabStop = False
        '
        'Main_Tab_control
        '
        Me.Main_Tab_control.Controls.Add(Me.Area_Storage_Curves)
        Me.Main_Tab_control.Controls.Add(Me.IDF_Curves_TabPage)
        Me.Main_Tab_control.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Main_Tab_control.Location = New System.Drawing.Point(3, 16)
        Me.Main_Tab_control.Name = "Main_Tab_control"
        Me.Main_Tab_control.SelectedIndex = 0
        Me.Main_Tab_control.Size = New System.Drawing.Size(746, 478)
        Me.Main_Tab_control.TabIndex = 0
        '
        'Area_Storage_Curves
        '
        Me.Area_Storage_Curves.Controls.Add(Me.SplitContainer1)
        Me.Area_Storage_Curves.Controls.Add(Me.ShapeContainer1)
        Me.Area_Storage_Curves.Location = New System.Drawing.Point(4, 22)
        Me.Area_Storage_Curves.Name = "Area_Storage_Curves"
        Me.Area_Storage_Curves.Padding = New System.Windows.Forms.Padding(3)
        Me.Area_Storage_Curves.Size = New System.Drawing.Size(738, 452)
        Me.Area_Storage_Curves.TabIndex = 0
        Me.Area_Storage_Curves.Text = "Area&Storage Curves"
        Me.Area_Storage_Curves.UseVisualStyleBackColor = True
        '
        'SplitContainer1
        '
        Me.SplitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer1.Location = New System.Drawing.Point(3, 3)
        Me.SplitContainer1.Name = "SplitContainer1"
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.Controls.Add(Me.Area_Storage_Clear_All_Button)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Area_Storage_Diagrams_Draw_Button)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Area_Storage_Curves_DataGridView)
        Me.SplitContainer1.Panel1MinSize = 5
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.AutoScroll = True
        Me.SplitContainer1.Panel2.Controls.Add(Me.Chart_FA)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Chart_FS)
        Me.SplitContainer1.Panel2MinSize = 440
        Me.SplitContainer1.Size = New System.Drawing.Size(732, 446)
        Me.SplitContainer1.SplitterDistance = 287
        Me.SplitContainer1.TabIndex = 4
        '
        'Area_Storage_Clear_All_Button
        '
        Me.Area_Storage_Clear_All_Button.Location = New System.Drawing.Point(3, 419)
        Me.Area_Storage_Clear_All_Button.Name = "Area_Storage_Clear_All_Button"
        Me.Area_Storage_Clear_All_Button.Size = New System.Drawing.Size(58, 23)
        Me.Area_Storage_Clear_All_Button.TabIndex = 5
        Me.Area_Storage_Clear_All_Button.Text = "Clear All"
        Me.Area_Storage_Clear_All_Button.UseVisualStyleBackColor = True
        '
        'Area_Storage_Diagrams_Draw_Button
        '
        Me.Area_Storage_Diagrams_Draw_Button.Location = New System.Drawing.Point(183, 419)
        Me.Area_Storage_Diagrams_Draw_Button.Name = "Area_Storage_Diagrams_Draw_Button"
        Me.Area_Storage_Diagrams_Draw_Button.Size = New System.Drawing.Size(101, 23)
        Me.Area_Storage_Diagrams_Draw_Button.TabIndex = 4
        Me.Area_Storage_Diagrams_Draw_Button.Text = "Draw Digrams >>"
        Me.Area_Storage_Diagrams_Draw_Button.UseVisualStyleBackColor = True
        '
        'Area_Storage_Curves_DataGridView
        '
        Me.Area_Storage_Curves_DataGridView.AllowUserToResizeRows = False
        Me.Area_Storage_Curves_DataGridView.BackgroundColor = System.Drawing.SystemColors.ControlLightLight
        Me.Area_Storage_Curves_DataGridView.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.Area_Storage_Curves_DataGridView.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.H, Me.A, Me.V})
        Me.Area_Storage_Curves_DataGridView.Dock = System.Windows.Forms.DockStyle.Top
        Me.Area_Storage_Curves_DataGridView.GridColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Area_Storage_Curves_DataGridView.Location = New System.Drawing.Point(0, 0)
        Me.Area_Storage_Curves_DataGridView.Name = "Area_Storage_Curves_DataGridView"
        Me.Area_Storage_Curves_DataGridView.RowHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        Me.Area_Storage_Curves_DataGridView.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.Area_Storage_Curves_DataGridView.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.Area_Storage_Curves_DataGridView.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.CellSelect
        Me.Area_Storage_Curves_DataGridView.Size = New System.Drawing.Size(287, 413)
        Me.Area_Storage_Curves_DataGridView.TabIndex = 3
        '
        'H
        '
        Me.H.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.ColumnHeader
        Me.H.FillWeight = 50.0!
        Me.H.Frozen = True
        Me.H.HeaderText = "H (m)"
        Me.H.Name = "H"
        Me.H.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.H.Width = 57
        '
        'A
        '
        Me.A.Frozen = True
        Me.A.HeaderText = "A *10^6 (m^2)"
        Me.A.Name = "A"
        Me.A.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        '
        'V
        '
        Me.V.HeaderText = "V 10^6 (m^3)"
        Me.V.Name = "V"
        Me.V.ReadOnly = True
        Me.V.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        '
        'Chart_FA
        '
        Me.Chart_FA.BorderlineWidth = 3
        ChartArea1.Area3DStyle.IsClustered = True
        ChartArea1.Area3DStyle.Rotation = 20
        ChartArea1.CursorX.IntervalOffset = 1.0R
        ChartArea1.CursorX.IntervalOffsetType = System.Windows.Forms.DataVisualization.Charting.DateTimeIntervalType.Hours
        ChartArea1.CursorX.IntervalType = System.Windows.Forms.DataVisualization.Charting.DateTimeIntervalType.Hours
        ChartArea1.CursorX.IsUserEnabled = True
        ChartArea1.CursorX.IsUserSelectionEnabled = True
        ChartArea1.Name = "ChartArea1"
        Me.Chart_FA.ChartAreas.Add(ChartArea1)
        Me.Chart_FA.Dock = System.Windows.Forms.DockStyle.Top
        Me.Chart_FA.Location = New System.Drawing.Point(0, 0)
        Me.Chart_FA.Name = "Chart_FA"
        Series1.ChartArea = "ChartArea1"
        Series1.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Spline
        Series1.MarkerBorderWidth = 3
        Series1.MarkerStep = 3
        Series1.Name = "Series1"
        DataPoint1.BorderDashStyle = System.Windows.Forms.DataVisualization.Charting.ChartDashStyle.DashDot
        DataPoint1.MarkerColor = System.Drawing.Color.Red
        Series1.Points.Add(DataPoint1)
        Series1.Points.Add(DataPoint2)
        Series1.Points.Add(DataPoint3)
        Me.Chart_FA.Series.Add(Series1)
        Me.Chart_FA.Size = New System.Drawing.Size(441, 217)
        Me.Chart_FA.TabIndex = 2
        Title1.Docking = System.Windows.Forms.DataVisualization.Charting.Docking.Left
        Title1.Font = New System.Drawing.Font("Modern No. 20", 8.249999!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Title1.Name = "Title1"
        Title1.Text = "H (m)"
        Title2.Docking = System.Windows.Forms.DataVisualization.Charting.Docking.Bottom
        Title2.Font = New System.Drawing.Font("Modern No. 20", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Title2.Name = "Title2"
        Title2.Text = "A * 10^6 (m^2)"
        Me.Chart_FA.Titles.Add(Title1)
        Me.Chart_FA.Titles.Add(Title2)
        Me.Chart_FA.Visible = False
        '
        'Chart_FS
        '
        ChartArea2.Name = "ChartArea1"
        Me.Chart_FS.ChartAreas.Add(ChartArea2)
        Me.Chart_FS.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Chart_FS.Location = New System.Drawing.Point(0, 229)
        Me.Chart_FS.Name = "Chart_FS"
        Me.Chart_FS.Size = New System.Drawing.Size(441, 217)
        Me.Chart_FS.TabIndex = 3
        Title3.Docking = System.Windows.Forms.DataVisualization.Charting.Docking.Left
        Title3.Font = New System.Drawing.Font("Modern No. 20", 8.249999!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Title3.Name = "Title1"
        Title3.Text = "H (m)"
        Title4.Docking = System.Windows.Forms.DataVisualization.Charting.Docking.Bottom
        Title4.Font = New System.Drawing.Font("Modern No. 20", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Title4.Name = "Title2"
        Title4.Text = "V 10^6 (m^3)"
        Me.Chart_FS.Titles.Add(Title3)
        Me.Chart_FS.Titles.Add(Title4)
        Me.Chart_FS.Visible = False
        '
        'ShapeContainer1
        '
        Me.ShapeContainer1.Location = New System.Drawing.Point(3, 3)
        Me.ShapeContainer1.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer1.Name = "ShapeContainer1"
        Me.ShapeContainer1.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.LineShape1, Me.LineShape3, Me.LineShape2})
        Me.ShapeContainer1.Size = New System.Drawing.Size(732, 446)
        Me.ShapeContainer1.TabIndex = 3
        Me.ShapeContainer1.TabStop = False
        '
        'LineShape1
        '
        Me.LineShape1.Name = "LineShape1"
        Me.LineShape1.X1 = -3
        Me.LineShape1.X2 = 72
        Me.LineShape1.Y1 = -3
        Me.LineShape1.Y2 = 20
        '
        'LineShape3
        '
        Me.LineShape3.Name = "LineShape3"
        Me.LineShape3.X1 = 272
        Me.LineShape3.X2 = 734
        Me.LineShape3.Y1 = 214
        Me.LineShape3.Y2 = 213
        '
        'LineShape2
        '
        Me.LineShape2.Name = "LineShape2"
        Me.LineShape2.X1 = 733
        Me.LineShape2.X2 = 808
        Me.LineShape2.Y1 = 212
        Me.LineShape2.Y2 = 235
        '
        'IDF_Curves_TabPage
        '
        Me.IDF_Curves_TabPage.Controls.Add(Me.Label3)
        Me.IDF_Curves_TabPage.Controls.Add(Me.Label2)
        Me.IDF_Curves_TabPage.Controls.Add(Me.Label1)
        Me.IDF_Curves_TabPage.Controls.Add(Me.DGV_IDF_Curves_Avg_STD)
        Me.IDF_Curves_TabPage.Controls.Add(Me.Button2)
        Me.IDF_Curves_TabPage.Controls.Add(Me.B_IDF_Curves_Draw_Curves)
        Me.IDF_Curves_TabPage.Controls.Add(Me.B_IDF_Curves_Calculate)
        Me.IDF_Curves_TabPage.Controls.Add(Me.CheckBox_IDF_AutoNo)
        Me.IDF_Curves_TabPage.Controls.Add(Me.Button1)
        Me.IDF_Curves_TabPage.Controls.Add(Me.B_clearTables_IDF_Curves)
        Me.IDF_Curves_TabPage.Controls.Add(Me.B_addCol_IDF_Cruves)
        Me.IDF_Curves_TabPage.Controls.Add(Me.Panel2)
        Me.IDF_Curves_TabPage.Controls.Add(Me.Panel1)
        Me.IDF_Curves_TabPage.Location = New System.Drawing.Point(4, 22)
        Me.IDF_Curves_TabPage.Name = "IDF_Curves_TabPage"
        Me.IDF_Curves_TabPage.Padding = New System.Windows.Forms.Padding(3)
        Me.IDF_Curves_TabPage.Size = New System.Drawing.Size(738, 452)
        Me.IDF_Curves_TabPage.TabIndex = 1
        Me.IDF_Curves_TabPage.Text = "IDF Curves"
        Me.IDF_Curves_TabPage.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(335, 387)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(17, 13)
        Me.Label3.TabIndex = 13
        Me.Label3.Text = "T:"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(310, 427)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(42, 13)
        Me.Label2.TabIndex = 11
        Me.Label2.Text = "StdDiv:"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(304, 407)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(50, 13)
        Me.Label1.TabIndex = 10
        Me.Label1.Text = "Average:"
        '
        'DGV_IDF_Curves_Avg_STD
        '
        Me.DGV_IDF_Curves_Avg_STD.AllowUserToAddRows = False
        Me.DGV_IDF_Curves_Avg_STD.AllowUserToDeleteRows = False
        Me.DGV_IDF_Curves_Avg_STD.AllowUserToResizeRows = False
        Me.DGV_IDF_Curves_Avg_STD.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DGV_IDF_Curves_Avg_STD.ColumnHeadersVisible = False
        Me.DGV_IDF_Curves_Avg_STD.Location = New System.Drawing.Point(358, 380)
        Me.DGV_IDF_Curves_Avg_STD.Name = "DGV_IDF_Curves_Avg_STD"
        Me.DGV_IDF_Curves_Avg_STD.ReadOnly = True
        Me.DGV_IDF_Curves_Avg_STD.RowHeadersVisible = False
        Me.DGV_IDF_Curves_Avg_STD.ScrollBars = System.Windows.Forms.ScrollBars.Horizontal
        Me.DGV_IDF_Curves_Avg_STD.Size = New System.Drawing.Size(375, 69)
        Me.DGV_IDF_Curves_Avg_STD.TabIndex = 9
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(550, 0)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(98, 23)
        Me.Button2.TabIndex = 8
        Me.Button2.Text = "clear results table"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'B_IDF_Curves_Draw_Curves
        '
        Me.B_IDF_Curves_Draw_Curves.Enabled = False
        Me.B_IDF_Curves_Draw_Curves.Location = New System.Drawing.Point(654, 0)
        Me.B_IDF_Curves_Draw_Curves.Name = "B_IDF_Curves_Draw_Curves"
        Me.B_IDF_Curves_Draw_Curves.Size = New System.Drawing.Size(79, 23)
        Me.B_IDF_Curves_Draw_Curves.TabIndex = 7
        Me.B_IDF_Curves_Draw_Curves.Text = "IDF Curves"
        Me.B_IDF_Curves_Draw_Curves.UseVisualStyleBackColor = True
        '
        'B_IDF_Curves_Calculate
        '
        Me.B_IDF_Curves_Calculate.Location = New System.Drawing.Point(359, 0)
        Me.B_IDF_Curves_Calculate.Name = "B_IDF_Curves_Calculate"
        Me.B_IDF_Curves_Calculate.Size = New System.Drawing.Size(79, 23)
        Me.B_IDF_Curves_Calculate.TabIndex = 6
        Me.B_IDF_Curves_Calculate.Text = "Calculate"
        Me.B_IDF_Curves_Calculate.UseVisualStyleBackColor = True
        '
        'CheckBox_IDF_AutoNo
        '
        Me.CheckBox_IDF_AutoNo.AutoSize = True
        Me.CheckBox_IDF_AutoNo.Location = New System.Drawing.Point(195, 3)
        Me.CheckBox_IDF_AutoNo.Name = "CheckBox_IDF_AutoNo"
        Me.CheckBox_IDF_AutoNo.Size = New System.Drawing.Size(65, 17)
        Me.CheckBox_IDF_AutoNo.TabIndex = 5
        Me.CheckBox_IDF_AutoNo.Text = "Auto No"
        Me.CheckBox_IDF_AutoNo.UseVisualStyleBackColor = True
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(85, 0)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(104, 23)
        Me.Button1.TabIndex = 4
        Me.Button1.Text = "remove column"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'B_clearTables_IDF_Curves
        '
        Me.B_clearTables_IDF_Curves.Location = New System.Drawing.Point(266, 0)
        Me.B_clearTables_IDF_Curves.Name = "B_clearTables_IDF_Curves"
        Me.B_clearTables_IDF_Curves.Size = New System.Drawing.Size(79, 23)
        Me.B_clearTables_IDF_Curves.TabIndex = 3
        Me.B_clearTables_IDF_Curves.Text = "clear tables"
        Me.B_clearTables_IDF_Curves.UseVisualStyleBackColor = True
        '
        'B_addCol_IDF_Cruves
        '
        Me.B_addCol_IDF_Cruves.Location = New System.Drawing.Point(0, 0)
        Me.B_addCol_IDF_Cruves.Name = "B_addCol_IDF_Cruves"
        Me.B_addCol_IDF_Cruves.Size = New System.Drawing.Size(79, 23)
        Me.B_addCol_IDF_Cruves.TabIndex = 2
        Me.B_addCol_IDF_Cruves.Text = "add column"
        Me.B_addCol_IDF_Cruves.UseVisualStyleBackColor = True
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.DataGridView_IDF_CURVES_OUTPUT)
        Me.Panel2.Location = New System.Drawing.Point(359, 24)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(374, 356)
        Me.Panel2.TabIndex = 1
        '
        'DataGridView_IDF_CURVES_OUTPUT
        '
        Me.DataGridView_IDF_CURVES_OUTPUT.AllowUserToAddRows = False
        Me.DataGridView_IDF_CURVES_OUTPUT.AllowUserToDeleteRows = False
        Me.DataGridView_IDF_CURVES_OUTPUT.AllowUserToResizeRows = False
        Me.DataGridView_IDF_CURVES_OUTPUT.CausesValidation = False
        Me.DataGridView_IDF_CURVES_OUTPUT.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView_IDF_CURVES_OUTPUT.ColumnHeadersVisible = False
        Me.DataGridView_IDF_CURVES_OUTPUT.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataGridView_IDF_CURVES_OUTPUT.Location = New System.Drawing.Point(0, 0)
        Me.DataGridView_IDF_CURVES_OUTPUT.Name = "DataGridView_IDF_CURVES_OUTPUT"
        Me.DataGridView_IDF_CURVES_OUTPUT.ReadOnly = True
        Me.DataGridView_IDF_CURVES_OUTPUT.RowHeadersVisible = False
        Me.DataGridView_IDF_CURVES_OUTPUT.Size = New System.Drawing.Size(374, 356)
        Me.DataGridView_IDF_CURVES_OUTPUT.TabIndex = 1
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.DataGridView_IDF_CURVES_INPUT_I)
        Me.Panel1.Controls.Add(Me.DataGridView_IDF_CURVES_INPUT)
        Me.Panel1.Location = New System.Drawing.Point(0, 24)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(359, 356)
        Me.Panel1.TabIndex = 0
        '
        'DataGridView_IDF_CURVES_INPUT_I
        '
        Me.DataGridView_IDF_CURVES_INPUT_I.AllowUserToAddRows = False
        Me.DataGridView_IDF_CURVES_INPUT_I.AllowUserToDeleteRows = False
        Me.DataGridView_IDF_CURVES_INPUT_I.AllowUserToResizeColumns = False
        Me.DataGridView_IDF_CURVES_INPUT_I.AllowUserToResizeRows = False
        Me.DataGridView_IDF_CURVES_INPUT_I.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView_IDF_CURVES_INPUT_I.ColumnHeadersVisible = False
        Me.DataGridView_IDF_CURVES_INPUT_I.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn1})
        Me.DataGridView_IDF_CURVES_INPUT_I.Dock = System.Windows.Forms.DockStyle.Top
        Me.DataGridView_IDF_CURVES_INPUT_I.Location = New System.Drawing.Point(0, 0)
        Me.DataGridView_IDF_CURVES_INPUT_I.Name = "DataGridView_IDF_CURVES_INPUT_I"
        Me.DataGridView_IDF_CURVES_INPUT_I.RowHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.Sunken
        Me.DataGridView_IDF_CURVES_INPUT_I.RowHeadersVisible = False
        Me.DataGridView_IDF_CURVES_INPUT_I.RowHeadersWidth = 10
        Me.DataGridView_IDF_CURVES_INPUT_I.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.DataGridView_IDF_CURVES_INPUT_I.Size = New System.Drawing.Size(359, 21)
        Me.DataGridView_IDF_CURVES_INPUT_I.TabIndex = 1
        '
        'DataGridViewTextBoxColumn1
        '
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        DataGridViewCellStyle1.Format = "N0"
        DataGridViewCellStyle1.NullValue = Nothing
        Me.DataGridViewTextBoxColumn1.DefaultCellStyle = DataGridViewCellStyle1
        Me.DataGridViewTextBoxColumn1.HeaderText = ""
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.DataGridViewTextBoxColumn1.Width = 25
        '
        'DataGridView_IDF_CURVES_INPUT
        '
        Me.DataGridView_IDF_CURVES_INPUT.AllowUserToResizeColumns = False
        Me.DataGridView_IDF_CURVES_INPUT.AllowUserToResizeRows = False
        Me.DataGridView_IDF_CURVES_INPUT.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView_IDF_CURVES_INPUT.ColumnHeadersVisible = False
        Me.DataGridView_IDF_CURVES_INPUT.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.ID})
        Me.DataGridView_IDF_CURVES_INPUT.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.DataGridView_IDF_CURVES_INPUT.Location = New System.Drawing.Point(0, 20)
        Me.DataGridView_IDF_CURVES_INPUT.Name = "DataGridView_IDF_CURVES_INPUT"
        Me.DataGridView_IDF_CURVES_INPUT.RowHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        Me.DataGridView_IDF_CURVES_INPUT.RowHeadersVisible = False
        Me.DataGridView_IDF_CURVES_INPUT.RowHeadersWidth = 10
        Me.DataGridView_IDF_CURVES_INPUT.Size = New System.Drawing.Size(359, 336)
        Me.DataGridView_IDF_CURVES_INPUT.TabIndex = 0
        '
        'ID
        '
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        DataGridViewCellStyle2.Format = "N0"
        DataGridViewCellStyle2.NullValue = Nothing
        Me.ID.DefaultCellStyle = DataGridViewCellStyle2
        Me.ID.HeaderText = ""
        Me.ID.Name = "ID"
        Me.ID.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.ID.Width = 25
        '
        'Main
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(752, 547)
        Me.Controls.Add(Me.Main_Group_Box)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.ToolStrip1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "Main"
        Me.Text = "CPP_EDD_V0.0.0.2"
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.Main_Group_Box.ResumeLayout(False)
        Me.Main_Tab_control.ResumeLayout(False)
        Me.Area_Storage_Curves.ResumeLayout(False)
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer1.ResumeLayout(False)
        CType(Me.Area_Storage_Curves_DataGridView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Chart_FA, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Chart_FS, System.ComponentModel.ISupportInitialize).EndInit()
        Me.IDF_Curves_TabPage.ResumeLayout(False)
        Me.IDF_Curves_TabPage.PerformLayout()
        CType(Me.DGV_IDF_Curves_Avg_STD, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        CType(Me.DataGridView_IDF_CURVES_OUTPUT, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        CType(Me.DataGridView_IDF_CURVES_INPUT_I, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataGridView_IDF_CURVES_INPUT, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents Main_Group_Box As System.Windows.Forms.GroupBox
    Friend WithEvents Main_Tab_control As System.Windows.Forms.TabControl
    Friend WithEvents Area_Storage_Curves As System.Windows.Forms.TabPage
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Friend WithEvents ShapeContainer1 As Microsoft.VisualBasic.PowerPacks.ShapeContainer
    Friend WithEvents LineShape3 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents LineShape2 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents Area_Storage_Curves_DataGridView As System.Windows.Forms.DataGridView
    Friend WithEvents Chart_FA As System.Windows.Forms.DataVisualization.Charting.Chart
    Friend WithEvents Chart_FS As System.Windows.Forms.DataVisualization.Charting.Chart
    Friend WithEvents LineShape1 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents Area_Storage_Diagrams_Draw_Button As System.Windows.Forms.Button
    Friend WithEvents Area_Storage_Clear_All_Button As System.Windows.Forms.Button
    Friend WithEvents StatusLabel As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents H As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents A As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents V As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents IDF_Curves_TabPage As System.Windows.Forms.TabPage
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents DataGridView_IDF_CURVES_OUTPUT As System.Windows.Forms.DataGridView
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents DataGridView_IDF_CURVES_INPUT As System.Windows.Forms.DataGridView
    Friend WithEvents B_clearTables_IDF_Curves As System.Windows.Forms.Button
    Friend WithEvents B_addCol_IDF_Cruves As System.Windows.Forms.Button
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents CheckBox_IDF_AutoNo As System.Windows.Forms.CheckBox
    Friend WithEvents DataGridView_IDF_CURVES_INPUT_I As System.Windows.Forms.DataGridView
    Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ID As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents B_IDF_Curves_Calculate As System.Windows.Forms.Button
    Friend WithEvents B_IDF_Curves_Draw_Curves As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents DGV_IDF_Curves_Avg_STD As System.Windows.Forms.DataGridView
    Friend WithEvents Label3 As System.Windows.Forms.Label

End Class
