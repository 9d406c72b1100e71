' Builds rainfall-depth estimates for a grid of return periods and plots them. The first grid
' column holds the return period T. The last grid column receives the frequency factor from F_KT.
' Each column in between gets F_h_24 of the matching Avg and StdDiv entries, so both arrays must
' be filled before ToolStripButton3 is clicked. The menu items restyle the chart, and the toolbar
' save button exports it as PNG.
Imports System.Windows.Forms.DataVisualization.Charting
Imports System.Math
Public Class DrawIDF
    Public Avg() As Double
    Public StdDiv() As Double
    ''' <summary>
    ''' Gumbel-type factor KT = -(√6/π)(lamda + ln ln(T/(T-1))). For T=2, ln 2 = 0.693 and ln 0.693
    ''' = -0.366, so KT = -0.780 × 0.211 ≈ -0.164. A T of 1 or less gives an infinite or NaN result.
    ''' </summary>
    Function F_KT(ByVal T As Double, Optional ByVal lamda As Double = 0.5772) As Double
        F_KT = (-1 * Sqrt(6) / (Math.PI)) * (lamda + Log(Log(T / (T - 1))))

    End Function
    ''' <summary>
    ''' With h_avg 50, K_T -0.164 and sigma 10, the result is 48.36.
    ''' </summary>
    Function F_h_24(ByVal h_avg As Double, ByVal K_T As Double, ByVal sigma As Double) As Double

        '%---------------------------
        'The frequency factor Kt is used to calculate the expected value of the variate of interest:
        '5.10
        'where is the variate value for a specified return period, is the mean of the observed sample, Kt is the
        'frequency factor (discussed in a later paragraph), and is the standard deviation of the sample.
        '%--------------------------


        F_h_24 = h_avg + K_T * sigma


    End Function
    ''' <summary>
    ''' Choosing Retry calls SaveFile again, which reopens the dialog until a save succeeds or the
    ''' user cancels.
    ''' </summary>
    Sub SaveFile()
        SaveFileDialog1.Filter = "image|*.png"
        Try
            If SaveFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
                Chart1.SaveImage(SaveFileDialog1.FileName, Imaging.ImageFormat.Png)
            End If
        Catch ex As Exception
            If MessageBox.Show("Can not save the file: " & ex.Message, "Warning", MessageBoxButtons.RetryCancel, MessageBoxIcon.Exclamation) = Windows.Forms.DialogResult.Retry Then
                SaveFile()
            End If
        End Try
    End Sub
    Private Sub ToolStripButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton1.Click
        SaveFile()
    End Sub

    Private Sub LegendsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LegendsToolStripMenuItem.Click
        For i = 0 To Chart1.Legends.Count - 1
            Chart1.Legends(i).Enabled = LegendsToolStripMenuItem.Checked
        Next
    End Sub

  
    Private Sub Chart1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Chart1.Click

    End Sub   
    Private Sub ColorsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ColorsToolStripMenuItem.Click
        For i = 0 To Chart1.Series.Count - 1
            ' Color.Empty hands colouring back to the chart palette, while unchecked draws every
            ' series black.
            Chart1.Series(i).Color = If(ColorsToolStripMenuItem.Checked, Color.Empty, Color.Black)
            Chart1.Series(i).BackSecondaryColor = Color.White
        Next
    End Sub

    ''' <summary>
    ''' These styles apply only to the series present at load, because ToolStripButton3 replaces
    ''' them with size-4 markers.
    ''' </summary>
    Private Sub DrawIDF_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        For i = 0 To Chart1.Series.Count - 1
            Chart1.Series(i).BorderDashStyle = DataVisualization.Charting.ChartDashStyle.Solid
            Chart1.Series(i).MarkerStyle = DataVisualization.Charting.MarkerStyle.Square
            Chart1.Series(i).MarkerSize = 8
            Chart1.Series(i).ChartType = DataVisualization.Charting.SeriesChartType.Spline
        Next
    End Sub

    Private Sub ToolStripButton3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton3.Click
       
        For i = 0 To DataGridView_IT.Rows.Count - 1
            ' Column 0 must hold a numeric T, since CDbl throws on text.
            DataGridView_IT.Rows(i).Cells(DataGridView_IT.Columns.Count - 1).Value = Round(F_KT(CDbl(DataGridView_IT.Rows(i).Cells(0).Value), 0.5772), 3)
        Next

        For i = 0 To DataGridView_IT.Rows.Count - 1
            For j = 1 To DataGridView_IT.Columns.Count - 2
                ' Column j reads statistics at j-1, so Avg and StdDiv need at least
                ' Columns.Count-2 entries.
                DataGridView_IT.Rows(i).Cells(j).Value = Round(F_h_24(Avg(j - 1), CDbl(DataGridView_IT.Rows(i).Cells(DataGridView_IT.Columns.Count - 1).Value), StdDiv(j - 1)), 3)
            Next
        Next
        Chart1.Series.Clear()
        ' The loop stops at Rows.Count-2, so the last grid row gets no series.
        For i = 0 To DataGridView_IT.Rows.Count - 2
            Chart1.Series.Add("T" & Str(DataGridView_IT.Rows(i).Cells(0).Value))
        Next
        For i = 0 To DataGridView_IT.Rows.Count - 2
            Chart1.Series(i).ChartType = DataVisualization.Charting.SeriesChartType.Spline
            Chart1.Series(i).MarkerStyle = MarkerStyle.Square
            Chart1.Series(i).MarkerSize = 4
            For j = 1 To DataGridView_IT.Columns.Count - 2
                ' The X value comes from the column header text, which must therefore be numeric.
                Chart1.Series(i).Points.AddXY(CDbl(DataGridView_IT.Columns(j).HeaderCell.Value), CDbl(DataGridView_IT.Rows(i).Cells(j).Value))
            Next
        Next
    End Sub
End Class
