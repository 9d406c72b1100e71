''' <summary>
''' Types heights and areas into the area-storage grid, presses Draw, and checks the computed
''' storage column, the status text and both charts; then checks the paths for a bad number and for
''' Clear All.
''' </summary>
Public Class AreaStorageTests
    Inherits FormDriver

    Private Sub Draw(ParamArray rows As String()())
        For Each row In rows
            Form.Area_Storage_Curves_DataGridView.Rows.Add(row)
        Next
        Form.Area_Storage_Diagrams_Draw_Button.PerformClick()
    End Sub

    <Fact>
    Public Sub DrawFillsStorageAndBothCharts()
        Draw({"100", "1"}, {"105", "2"}, {"110", "4"})
        Dim grid = Form.Area_Storage_Curves_DataGridView
        ' Storage builds up by trapezoids: (1+2)/2 × 5 = 7.5, then 7.5 + (2+4)/2 × 5 = 22.5.
        Assert.Equal({0.0, 7.5, 22.5}, {0, 1, 2}.Select(Function(i) CDbl(grid.Rows(i).Cells(2).Value)))
        Assert.Equal("Done", Form.StatusLabel.Text)
        Assert.True(Form.Chart_FA.Visible AndAlso Form.Chart_FS.Visible)
        Assert.Equal(3, Form.Chart_FA.Series("A=f(H)").Points.Count)
        Assert.Equal(22.5, Form.Chart_FS.Series("V=f(H,A)").Points.Last().XValue)
        ' 100 is the lowest height typed.
        Assert.Equal(100, Form.Chart_FA.ChartAreas(0).AxisY.Minimum)
    End Sub

    <Fact>
    Public Sub CellThatIsNotANumberEndsInTheErrorStatus()
        Draw({"100", "1"}, {"105", "two"})
        Assert.StartsWith("!!! Error", Form.StatusLabel.Text)
    End Sub

    <Fact>
    Public Sub ClearAllEmptiesTheTableAndHidesBothCharts()
        Draw({"100", "1"}, {"105", "2"})
        Form.Area_Storage_Clear_All_Button.PerformClick()
        ' The one row left is the grid's new-entry row.
        Assert.Equal(1, Form.Area_Storage_Curves_DataGridView.Rows.Count)
        Assert.False(Form.Chart_FA.Visible OrElse Form.Chart_FS.Visible)
        Assert.Empty(Form.Chart_FA.Series)
    End Sub
End Class
