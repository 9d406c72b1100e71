''' <summary>
''' Drives the IDF curves tab of Main through adding and removing columns, clearing, loading sample
''' data by double-clicking the input grid, and calculating intensities with their average and
''' standard deviation. The last tests go on into DrawIDF, whose table gets one row per return
''' period T with its factor k and whose chart gets one curve per T. Each test builds a fresh Main
''' with the tab selected, so both grids start with only their first column.
''' </summary>
Public Class IDFCurvesTests
    Inherits FormDriver

    ''' <summary>
    ''' DoEvents lets the tab switch be processed before a test touches the grids.
    ''' </summary>
    Public Sub New()
        Form.Main_Tab_control.SelectedTab = Form.IDF_Curves_TabPage
        Application.DoEvents()
    End Sub

    Private ReadOnly Property Input As DataGridView
        Get
            Return Form.DataGridView_IDF_CURVES_INPUT
        End Get
    End Property

    Private Function ColumnCounts() As Integer()
        Return {Input.Columns.Count, Form.DataGridView_IDF_CURVES_INPUT_I.Columns.Count}
    End Function

    Private Function Texts(ByVal grid As DataGridView, ByVal row As Integer) As String()
        ' Trim turns a cell holding Nothing into an empty string, so the rows compare as plain
        ' text arrays.
        Return grid.Rows(row).Cells.Cast(Of DataGridViewCell).Select(Function(c) Trim(CStr(c.Value))).ToArray()
    End Function

    ' Two storms over the durations 1 and 2 h, as a user types them.
    Private Sub CalculateTwoStorms()
        Form.B_addCol_IDF_Cruves.PerformClick()
        Form.B_addCol_IDF_Cruves.PerformClick()
        ' Row 0 of the second grid holds the durations, 1 and 2 h, above the two new columns.
        Form.DataGridView_IDF_CURVES_INPUT_I.Rows(0).Cells(1).Value = "1"
        Form.DataGridView_IDF_CURVES_INPUT_I.Rows(0).Cells(2).Value = "2"
        Input.Rows.Add("", "10", "12")
        Input.Rows.Add("", "20", "30")
        Form.B_IDF_Curves_Calculate.PerformClick()
    End Sub

    Private Sub DoubleClickInput()
        ' OnMouseDoubleClick is protected, so reflection raises the double click: left button, two
        ' clicks, at (20, 20).
        Dim onDoubleClick = GetType(Control).GetMethod("OnMouseDoubleClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
        onDoubleClick.Invoke(Input, {New MouseEventArgs(MouseButtons.Left, 2, 20, 20, 0)})
    End Sub

    <Fact>
    Public Sub AddAndRemoveColumnChangeBothGridsAndKeepTheFirstColumn()
        Form.B_addCol_IDF_Cruves.PerformClick()
        Form.B_addCol_IDF_Cruves.PerformClick()
        Assert.Equal({3, 3}, ColumnCounts())
        ' The new-entry row, current since the tab was entered, has a cell in each column.
        Assert.Equal(3, Input.Rows(Input.Rows.Count - 1).Cells.Count)
        For i = 1 To 3
            ' The third click against only two added columns leaves the first column in place.
            Form.Button1.PerformClick()
        Next
        Assert.Equal({1, 1}, ColumnCounts())
    End Sub

    <Fact>
    Public Sub ClearTablesLeavesTheFirstColumnAndAddColumnWorksAgain()
        DoubleClickInput()
        Form.B_clearTables_IDF_Curves.PerformClick()
        Assert.Equal({1, 1}, ColumnCounts())
        Form.B_addCol_IDF_Cruves.PerformClick()
        Assert.Equal({2, 2}, ColumnCounts())
    End Sub

    <Fact>
    Public Sub DoubleClickLoadsTheSampleSplittingTabsAndRunsOfSpaces()
        DoubleClickInput()
        Assert.Equal(28, Input.Rows.Count)
        Assert.Equal({"T", "0.25", "0.5", "1", "3", "6", "12", "24"}, Texts(Form.DataGridView_IDF_CURVES_INPUT_I, 0))
        Assert.Equal({"", "3.7", "5.9", "10.7", "14.8", "19.3", "32.4", "35.2"}, Texts(Input, 0))
        Assert.Equal({"", "6.5", "7.3", "7.8", "16.4", "23.3", "25.3", "28.1"}, Texts(Input, 6))
        ' Tabs and runs of spaces both split values, and the result has eight slots, with the last
        ' one left Nothing.
        Assert.Equal({"10.6", "11.1", "5.3", "14.1", "21.5", "31.6", "29.5", Nothing}, Form.getval("10.6    11.1" & vbTab & "5.3  14.1 21.5" & vbTab & vbTab & "31.6    29.5"))
    End Sub

    <Fact>
    Public Sub CalculateFillsIntensitiesAverageAndStdDivAndClearResultsUndoesIt()
        CalculateTwoStorms()
        Dim output = Form.DataGridView_IDF_CURVES_OUTPUT
        Assert.Equal({"1", "2"}, Texts(output, 0))
        ' Intensity is depth over duration: 10/1 = 10 and 12/2 = 6.
        Assert.Equal({"10", "6"}, Texts(output, 1))
        Assert.Equal({"20", "15"}, Texts(output, 2))
        Assert.Equal({"15", "10.5"}, Texts(Form.DGV_IDF_Curves_Avg_STD, 1))
        ' These are sample standard deviations: 10 and 20 give √50 = 7.071, and 6 and 15 give 9/√2
        ' = 6.364.
        Assert.Equal({"7.071", "6.364"}, Texts(Form.DGV_IDF_Curves_Avg_STD, 2))
        Assert.True(Form.B_IDF_Curves_Draw_Curves.Enabled)
        Form.Button2.PerformClick()
        ' Button2 empties both result grids and disables drawing again.
        Assert.Equal(0, output.Rows.Count + Form.DGV_IDF_Curves_Avg_STD.Rows.Count)
        Assert.False(Form.B_IDF_Curves_Draw_Curves.Enabled)
    End Sub

    <Fact>
    Public Sub IDFCurvesOpensDrawIDFWithItsTDurationAndKTable()
        CalculateTwoStorms()
        Form.B_IDF_Curves_Draw_Curves.PerformClick()
        Assert.True(IDF.Visible)
        Assert.Equal({"T", "1", "2", "k"}, IDF.DataGridView_IT.Columns.Cast(Of DataGridViewColumn).Select(Function(c) Trim(c.HeaderText)))
        Assert.Equal({1000, 500, 100}, {0, 1, 2}.Select(Function(i) CInt(IDF.DataGridView_IT.Rows(i).Cells(0).Value)))
        Assert.Empty(IDF.Chart1.Series)
    End Sub

    <Fact>
    Public Sub DrawIDFCurvesOfTheSampleFillsKIntensitiesAndOneSeriesPerT()
        DoubleClickInput()
        Form.B_IDF_Curves_Calculate.PerformClick()
        Assert.Equal({"23.956", "13.682"}, {1, 2}.Select(Function(r) Trim(CStr(Form.DGV_IDF_Curves_Avg_STD.Rows(r).Cells(0).Value))))
        Form.B_IDF_Curves_Draw_Curves.PerformClick()
        ' Opening DrawIDF leaves its chart empty, as the previous test checks, so the series are
        ' checked only after this button.
        IDF.ToolStripButton3.PerformClick()
        Dim table = IDF.DataGridView_IT
        ' Column 8 is k, after T and seven durations; 3.137 for T 100 matches F_KT(100) in
        ' CalculationsTests.
        Assert.Equal({"4.936", "4.395", "3.137"}, {0, 1, 2}.Select(Function(i) CStr(table.Rows(i).Cells(8).Value)))
        ' 66.877 agrees, to rounding, with the 0.25 h average 23.956 plus k 3.137 times its
        ' deviation 13.682.
        Assert.Equal({"100", "66.877", "50.066", "22.502", "11.349", "7.399", "4.433", "2.993", "3.137"}, Texts(table, 2))
        ' In the same way, 23.956 + 4.936 × 13.682 ≈ 91.491 for T 1000.
        Assert.Equal("91.491", CStr(table.Rows(0).Cells(1).Value))
        Assert.Equal({"T 1000", "T 500", "T 100"}, IDF.Chart1.Series.Select(Function(s) s.Name))
        For Each series In IDF.Chart1.Series
            Assert.Equal({0.25, 0.5, 1, 3, 6, 12, 24}, series.Points.Select(Function(p) p.XValue))
        Next
        Assert.Equal(66.877, IDF.Chart1.Series("T 100").Points(0).YValues(0))
    End Sub

    <Fact>
    Public Sub OptionsLegendsAndColors()
        CalculateTwoStorms()
        Form.B_IDF_Curves_Draw_Curves.PerformClick()
        IDF.ToolStripButton3.PerformClick()
        IDF.LegendsToolStripMenuItem.PerformClick()
        Assert.False(IDF.Chart1.Legends(0).Enabled)
        ' The menu item toggles, so a second click turns the legend back on.
        IDF.LegendsToolStripMenuItem.PerformClick()
        Assert.True(IDF.Chart1.Legends(0).Enabled)
        IDF.ColorsToolStripMenuItem.PerformClick()
        Assert.Equal(Drawing.Color.Black, IDF.Chart1.Series(0).Color)
    End Sub
End Class
