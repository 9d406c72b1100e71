''' <summary>
''' Runs three hydrology tools from one form. The Calculations structure holds stand-alone formulas
''' for storage levels, wind setup, SCS runoff, Gumbel frequency factors and concentration time,
''' with a shared gravity constant. The area-storage tab reads height and area pairs from a grid,
''' builds cumulative storage by the trapezoid rule, writes it back into the grid and plots area and
''' storage against height. The IDF tab needs the "T" row that entering the tab adds to the duration
''' grid; sample data, Calculate and Draw then follow, passing per-duration mean and standard
''' deviation of intensities to the DrawIDF form.
''' </summary>
Public Class Main

#Region "module variable"
    ''' <summary>
    ''' Calculations is a Structure, so this field needs no New before its functions are called on
    ''' it.
    ''' </summary>
    Dim Calc As Calculations
    Dim IDFCurvesForm As New DrawIDF
   
#End Region
#Region "functions"

    ''' <summary>
    ''' Every function here computes its result from its arguments alone; the only state is the
    ''' shared C_g.
    ''' </summary>
    Public Structure Calculations
        'This structure have functions that used to do calculations
#Region "Variables"
        ''' <summary>
        ''' Gravity in m/s², used by F_R for the velocity head. It is Public Shared and not a
        ''' constant, so changing it affects every caller.
        ''' </summary>
        Public Shared C_g As Double = 9.81

#End Region
#Region "Functions"
#Region "Area&Storage Curves Functions"
        ''' <summary>
        ''' Adds the three parts of the storage level, for example R = 1.2, delat_h = 0.3 and a =
        ''' 0.6 give 2.1.
        ''' </summary>
        Function F_hs(ByVal R As Double, ByVal delat_h As Double, ByVal a As Double) As Double
            Return R + delat_h + a
            'This function calculates highest attainable storage level HS above lake outlet elevation (m)
        End Function
        Function F_R(ByVal Hw As Double, ByVal Vw As Double) As Double
            ' Three quarters of the wave height plus the velocity head Vw²/(2g); Hw = 1 with Vw =
            ' F_Vw(1) ≈ 2.167 gives 0.75 + 4.694/19.62 ≈ 0.989.
            Return 3 / 4 * Hw + Vw ^ 2 / (2 * C_g)
            'This function used to calculate R (maximum wind setup against the dike or steep slope on opposite side of lake)* in (m)
        End Function
        ''' <summary>
        ''' With U = 20 and L = 4: 0.75 + 0.032·√80 − 0.27·4^0.25 = 0.75 + 0.286 − 0.382 ≈ 0.654.
        ''' Units follow the caller.
        ''' </summary>
        Function F_Hw(ByVal U As Double, ByVal L As Double) As Double
            Return 0.75 + 0.032 * Math.Sqrt(U * L) - 0.27 * L ^ 0.25
            'This function used to calculate the wind effect  Hw, which is the per unit depth wave amplitude in the direction of wind measured from still water level in (m) 
        End Function
        ''' <summary>
        ''' Linear in Hw, so Hw = 0.654 gives 1.5 + 0.436 ≈ 1.936; the result feeds F_R.
        ''' </summary>
        Function F_Vw(ByVal Hw As Double) As Double
            Return 1.5 + 2 / 3 * Hw
            'This function calculates the maximum water velocity due to wind (V_w)[m/sec]
        End Function
        ''' <summary>
        ''' Returns ratio percent of Hd, 2% by default, so Hd = 500 gives 10. Hd is ByRef but not
        ''' changed, and the result comes back as a boxed Double typed Object.
        ''' </summary>
        Function F_delat_h(ByRef Hd As Double, Optional ByVal ratio As Double = 2) As Object
            Return ratio * Hd / 100
            'This function calculates the design digit see h [m]
        End Function
        ''' <summary>
        ''' Both bounds are inclusive: 0.5 and 0.75 pass, 0.8 fails.
        ''' </summary>
        Function F_V_a_value(ByVal a_m As Double) As Boolean
            Return (a_m >= 0.5 And a_m <= 0.75)
            'This is a helper function to validate s input (a_m)
        End Function
        ''' <summary>
        ''' The division by 3.6 converts intensity in mm/h times area in km² into m³/s; psi_t = 0.5,
        ''' I = 20, A = 10 give 100/3.6 ≈ 27.78.
        ''' </summary>
        Function F_Qt(ByVal psi_t As Double, ByVal I As Double, ByVal A As Double) As Double
            Return psi_t * I * A / 3.6
            'This function is used to calculate Q peak [m^3/sec]
        End Function
        ''' <summary>
        ''' The value equals F_h_eff(h, CN) / h for the same inputs. With h = 0 the denominator is
        ''' zero, so Double division returns Infinity instead of raising an error.
        ''' </summary>
        Function F_psi_t__CSC(ByVal h As Double, ByVal CN As Double) As Double
            ' psi_t is the runoff depth of F_h_eff over the storm depth h, both in mm: h = 254 and
            ' CN = 80 give about 191.0 / 254, 0.752.
            Return ((h / 25.4 - (200 / CN - 2)) * 25.4) ^ 2 / (h * ((h / 25.4 + (800 / CN - 8)) * 25.4))
            'This function calculates psi_t using Soil conservation curve equations
        End Function
        Function F_h_eff(ByVal h_24 As Double, ByVal CN As Double) As Double
            ' The SCS runoff equation worked in inches and returned in mm: h_24 = 254, CN = 80
            ' give (10 − 2.5 + 2)²·25.4 / (10 + 10 − 8) = 2292.35/12 ≈ 191.0.
            Return ((h_24 / 25.4 - (200 / CN) + 2) ^ 2 * 25.4) / (h_24 / 25.4 + (800 / CN) - 8)
            'This funciton calculates heff for SCS method []
        End Function
        ''' <summary>
        ''' Mean plus K_T standard deviations: with h_avg = 50, sigma = 15 and K_T = F_KT(100) ≈
        ''' 3.137 the result is about 97.05.
        ''' </summary>
        Function F_h_24(ByVal h_avg As Double, ByVal K_T As Double, ByVal sigma As Double) As Double
            Return h_avg + K_T * sigma
            'This function calculates Max Value of h for 24 hrs[mm]
        End Function
        ''' <summary>
        ''' The Gumbel frequency factor, with lamda as Euler's constant. T must exceed 1, since T =
        ''' 1 divides by zero inside the logarithm. T = 2 gives about −0.164 and T = 100 about
        ''' 3.137.
        ''' </summary>
        Function F_KT(ByVal T As Double, Optional ByVal lamda As Double = 0.5772) As Double
            Return (-1) * Math.Sqrt(6) / Math.PI * (lamda + Math.Log(Math.Log(T / (T - 1))))
            'This function calculates the K_T using T [#]
        End Function

#End Region
#Region "IDF Curves Functions"
        ''' <summary>
        ''' Mean intensity is depth over duration, so 60 over 2 gives 30; Tc = 0 yields Infinity.
        ''' </summary>
        Function F_IT(ByVal h_Tc As Double, ByVal Tc As Double) As Double
            Return h_Tc / Tc
            'This funciton calculates the average rainfall intensity over t_c for a storm with return period T_r
        End Function
        ''' <summary>
        ''' L = 10 and H = 100 give (0.868·1000/100)^0.385 = 8.68^0.385 ≈ 2.30.
        ''' </summary>
        Function F_Tc(ByVal L As Double, ByVal H As Double) As Double
            Return (0.868 * L ^ 3 / H) ^ 0.385
            'This function calculates lag time or catchment concentration time [hr]
        End Function

#End Region
#End Region


    End Structure
#End Region
#Region " Area_Storage_Curves"
    ''' <summary>
    ''' The message object is late bound. When it is Nothing, setting Text throws, and the empty
    ''' Catch swallows that, so clearing the rows still happens.
    ''' </summary>
    Public Sub Area_Storage_Clear_Table(ByRef GridView As DataGridView, Optional ByRef Form_object_to_display_message As Object = Nothing)
        Try : Form_object_to_display_message.Text = "clearing tables..." : Catch ex As Exception : End Try
        GridView.Rows.Clear()
    End Sub
    ''' <summary>
    ''' Unlike Area_Storage_Clear_Table, there is no Try around the message, so callers must pass a
    ''' message object. hide_chart = True leaves the chart invisible after its series are removed.
    ''' </summary>
    Public Sub Area_Storage_Clear_Chart(ByRef Chart As DataVisualization.Charting.Chart, Optional ByVal hide_chart As Boolean = True, Optional ByVal message_to_display As String = "", Optional ByRef Form_object_to_display_message As Object = Nothing)
        Form_object_to_display_message.Text = message_to_display
        Chart.Series.Clear()
        Chart.Visible = Not hide_chart
    End Sub

    ''' <summary>
    ''' Clears the grid first, then both charts, reporting each step through StatusLabel.
    ''' </summary>
    Private Sub Area_Storage_Clear_All_Button_Click(sender As Object, e As EventArgs) Handles Area_Storage_Clear_All_Button.Click
        Try
            Area_Storage_Clear_Table(Area_Storage_Curves_DataGridView, StatusLabel)
            Area_Storage_Clear_Chart(Chart_FA, True, "removing area chart...", StatusLabel)
            Area_Storage_Clear_Chart(Chart_FS, True, "removing Storage chart...", StatusLabel)
        Catch ex As Exception
            StatusLabel.Text = "!!!" + ex.Message
        End Try
        StatusLabel.Text = "Done"
    End Sub

    ''' <summary>
    ''' Both charts are emptied before the Try so the series names added below do not already exist.
    ''' Loops run to Rows.Count − 2, leaving out the grid's last row, which is the blank row for new
    ''' entries when users may add rows.
    ''' </summary>
    Private Sub Area_Storage_Diagrams_Draw_Button_Click(sender As Object, e As EventArgs) Handles Area_Storage_Diagrams_Draw_Button.Click

        Area_Storage_Clear_Chart(Chart_FA, True, "removing area chart...", StatusLabel)
        Area_Storage_Clear_Chart(Chart_FS, True, "removing Storage chart...", StatusLabel)

        Try
            StatusLabel.Text = "creating area and storage charts..." : Chart_FA.Visible = True : Chart_FS.Visible = True
            Dim LoopVariable As Double
            Dim NX As Double
            Dim NY As Double
            Dim V_st, H_st, A_st As ArrayList

            'Get H values from grid view
            H_st = New ArrayList(Area_Storage_Curves_DataGridView.Rows.Count - 2)
            ' LoopVariable is a Double used as a row index and is converted implicitly. CDbl turns
            ' an empty cell into 0, while non-numeric text throws and ends up in the Catch below.
            For LoopVariable = 0 To Area_Storage_Curves_DataGridView.Rows.Count - 2
                H_st.Add(CDbl(Area_Storage_Curves_DataGridView.Rows(LoopVariable).Cells.Item(0).Value))
            Next
            'Get A values from grid view
            A_st = New ArrayList(Area_Storage_Curves_DataGridView.Rows.Count - 2)
            For LoopVariable = 0 To Area_Storage_Curves_DataGridView.Rows.Count - 2
                A_st.Add(CDbl(Area_Storage_Curves_DataGridView.Rows(LoopVariable).Cells.Item(1).Value))
            Next
            'Set first storage =0-----------------
            V_st = New ArrayList(Area_Storage_Curves_DataGridView.Rows.Count)
            ' Storage at the lowest listed height is zero by definition, so V_st and column 2 of
            ' row 0 start at 0 before any increments are added.
            V_st.Add(0.0#)
            Area_Storage_Curves_DataGridView.Rows(0).Cells.Item(2).Value = 0

            'Calculate V----------

            For NY = 1 To Area_Storage_Curves_DataGridView.Rows.Count - 2
                ' The increment between rows NY − 1 and NY is the mean of the two areas times the
                ' absolute height difference (Max − Min), so the row order of heights does not
                ' change the sign. For H = 100, 105 and A = 2, 4 it gives 3·5 = 15. The items are
                ' Objects, so the arithmetic is late bound.
                V_st.Add(((A_st.Item(NY - 1) + A_st.Item(NY)) / 2) * (Math.Max(H_st(NY - 1), H_st(NY)) - Math.Min(H_st(NY), H_st(NY - 1))))
            Next

            StatusLabel.Text = "Calculating storage..."

            Dim LoopVariable1 As Double
            Dim ist As Integer
            Dim sumstrage As Double

            ' STOR_t(k) ends up as the sum of V_st(0) through V_st(k), recomputed from zero for
            ' each k. Increments 0, 15, 20 give storages 0, 15, 35.
            Dim STOR_t As New ArrayList(Area_Storage_Curves_DataGridView.Rows.Count - 2)
            STOR_t.Add(0.0#)
            'Calculate STORAGE
            For NX = 1 To Area_Storage_Curves_DataGridView.Rows.Count - 2
                sumstrage = 0
                For ist = 0 To NX
                    sumstrage = sumstrage + V_st(ist)
                Next
                STOR_t.Add(sumstrage)
            Next

            'Setting Area and Storge charts----------
            'Area H
            Chart_FA.Series.Add("A=f(H)")
            Chart_FA.Series("A=f(H)").MarkerStyle = DataVisualization.Charting.MarkerStyle.Square
            Chart_FA.Series("A=f(H)").MarkerSize = 4
            Chart_FA.Series("A=f(H)").MarkerColor = Color.Green
            Chart_FA.Series("A=f(H)").Color = Color.Green
            Chart_FA.Series("A=f(H)").ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Spline
            'setting Axis for the chart
            Chart_FA.ChartAreas.Item(0).AxisX.Minimum = A_st.ToArray.ToList.Min
            Chart_FA.ChartAreas.Item(0).AxisX.Maximum = A_st.ToArray.ToList.Max
            Chart_FA.ChartAreas.Item(0).AxisX.Interval = 0.5
            Chart_FA.ChartAreas.Item(0).AxisY.Minimum = H_st.ToArray.ToList.Min
            Chart_FA.ChartAreas.Item(0).AxisY.Maximum = H_st.ToArray.ToList.Max
            Chart_FA.ChartAreas.Item(0).AxisY.Interval = 10

            'Adding data

            For LoopVariable1 = 0 To Area_Storage_Curves_DataGridView.Rows.Count - 2
                ' Area goes on X and height on Y, so height reads vertically as on a storage
                ' curve.
                Chart_FA.Series("A=f(H)").Points.AddXY(A_st(LoopVariable1), H_st(LoopVariable1))
            Next

            'Setting the Storage chart-------------
            Chart_FS.Series.Add("V=f(H,A)")
            Chart_FS.Series("V=f(H,A)").MarkerStyle = DataVisualization.Charting.MarkerStyle.Square
            Chart_FS.Series("V=f(H,A)").MarkerSize = 4
            Chart_FS.Series("V=f(H,A)").MarkerColor = Color.Blue
            Chart_FS.Series("V=f(H,A)").Color = Color.Blue
            Chart_FS.Series("V=f(H,A)").ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Spline

            Chart_FS.ChartAreas.Item(0).AxisX.Minimum = STOR_t.ToArray.ToList.Min
            Chart_FS.ChartAreas.Item(0).AxisX.Maximum = STOR_t.ToArray.ToList.Max
            Chart_FS.ChartAreas.Item(0).AxisX.Interval = 20

            Chart_FS.ChartAreas.Item(0).AxisY.Minimum = H_st.ToArray.ToList.Min
            Chart_FS.ChartAreas.Item(0).AxisY.Maximum = H_st.ToArray.ToList.Max
            Chart_FS.ChartAreas.Item(0).AxisY.Interval = 5

            ' Anchors the storage curve at zero volume at the lowest height before the per-row
            ' points are added.
            Chart_FS.Series("V=f(H,A)").Points.AddXY(0.0#, H_st(0))


            For LoopVariable1 = 0 To Area_Storage_Curves_DataGridView.Rows.Count - 2
                ' Overwrites whatever the user typed in column 2 with the computed cumulative
                ' storage, row by row, alongside adding the chart point.
                Area_Storage_Curves_DataGridView.Rows(LoopVariable1).Cells.Item(2).Value = STOR_t(LoopVariable1)
                Chart_FS.Series("V=f(H,A)").Points.AddXY(STOR_t.Item(LoopVariable1), H_st.Item(LoopVariable1))
                'Adding data
            Next

            StatusLabel.Text = "Done"

        Catch ex As Exception
            ' Any failure above lands here, most often CDbl on text that does not parse as a
            ' number.
            StatusLabel.Text = "!!! Error: Please make sure to input numbers in the table and for floating sign use . (dot) not , (semicolon)"
        End Try


    End Sub

#End Region

    'Code of the TDF curves
#Region "IDF_Curves"

    ''' <summary>
    ''' Adds one column to both IDF grids together so that column k of the depth grid stays matched
    ''' with the duration in column k of row 0 of INPUT_I. Programmatic sort mode stops header
    ''' clicks from reordering rows.
    ''' </summary>
    Private Sub B_addCol_IDF_Cruves_Click(ByVal sender As Object, ByVal e As EventArgs) Handles B_addCol_IDF_Cruves.Click
        DataGridView_IDF_CURVES_INPUT.CancelEdit()
        DataGridView_IDF_CURVES_INPUT.Columns.Add("", "")
        DataGridView_IDF_CURVES_INPUT.Columns(DataGridView_IDF_CURVES_INPUT.Columns.Count - 1).SortMode = DataGridViewColumnSortMode.Programmatic
        DataGridView_IDF_CURVES_INPUT.Columns(DataGridView_IDF_CURVES_INPUT.Columns.Count - 1).Width = 35
        DataGridView_IDF_CURVES_INPUT_I.Columns.Add("", "")
        DataGridView_IDF_CURVES_INPUT_I.Columns(DataGridView_IDF_CURVES_INPUT_I.Columns.Count - 1).SortMode = DataGridViewColumnSortMode.Programmatic
        DataGridView_IDF_CURVES_INPUT_I.Columns(DataGridView_IDF_CURVES_INPUT_I.Columns.Count - 1).Width = 35


    End Sub

    ''' <summary>
    ''' Removes the last column from each grid but never column 0, which holds row labels.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        If DataGridView_IDF_CURVES_INPUT.Columns.Count > 1 Then
            DataGridView_IDF_CURVES_INPUT.Columns.Remove(DataGridView_IDF_CURVES_INPUT.Columns(DataGridView_IDF_CURVES_INPUT.Columns.Count - 1))
        End If
        If DataGridView_IDF_CURVES_INPUT_I.Columns.Count > 1 Then
            DataGridView_IDF_CURVES_INPUT_I.Columns.Remove(DataGridView_IDF_CURVES_INPUT_I.Columns(DataGridView_IDF_CURVES_INPUT_I.Columns.Count - 1))
        End If

    End Sub


    ''' <summary>
    ''' Loads a built-in 27-row by 7-duration sample after clearing existing rows. It writes
    ''' durations into cells 1–7 of INPUT_I row 0, so that row must already exist, which entering
    ''' the tab ensures. It also assumes each grid held only column 0 beforehand.
    ''' </summary>
    Private Sub DataGridView_IDF_CURVES_INPUT_MouseDoubleClick(sender As Object, e As MouseEventArgs) Handles DataGridView_IDF_CURVES_INPUT.MouseDoubleClick
        DataGridView_IDF_CURVES_INPUT.Rows.Clear()
        Dim Reader(26) As String
        Dim i As Integer
        Dim j As Integer
        Reader(0) = "3.7    5.9    10.7    14.8    19.3" & vbTab & "32.4" & vbTab & "35.2"
        Reader(1) = "2.4" & vbTab & "3.1" & vbTab & "5.7" & vbTab & "7.1" & vbTab & "13.1" & vbTab & "15.6" & vbTab & "23.8"
        Reader(2) = "3.7" & vbTab & "4.1" & vbTab & "6.2" & vbTab & "17.3" & vbTab & "21.9" & vbTab & "34.6" & vbTab & "42.7"
        Reader(3) = "4.7" & vbTab & "6" & vbTab & "7.5" & vbTab & "11.1" & vbTab & "19.8" & vbTab & "26.5" & vbTab & "34.1"
        Reader(4) = "6.3" & vbTab & "6.3" & vbTab & "11" & vbTab & "17.7" & vbTab & "24.9" & vbTab & "27.4" & vbTab & "25.9"
        Reader(5) = "5.4" & vbTab & "6.7" & vbTab & "8.3" & vbTab & "17.6" & vbTab & "21.9" & vbTab & "25.9" & vbTab & "33.2"
        Reader(6) = "6.5    7.3 7.8    16.4    23.3    25.3    28.1"
        Reader(7) = "2.4    5    5.7    9.4    12.7    21.5    31"
        Reader(8) = "10.4    12.7    15.3    21.3    22.9    23    58.7"
        Reader(9) = "5.8    7.5    13.7    21.4    33.4    51.5    71.2"
        Reader(10) = "9.3    11.6    12.7    16    21.5    34.3    27"
        Reader(11) = "5.8    7.6    7.6    11.8    20    32.6    42.5"
        Reader(12) = "2.9    4.8    5.9     10.4    14.2    17    31.4"
        Reader(13) = "4    6.2    7.5    13.3    15    23.3    26.5"
        Reader(14) = "11    17.9    18.2    9.8    18.2    20.7    33"
        Reader(15) = "4.7    6.5    8.5    12    14.4    16.4    37.3"
        Reader(16) = "5.2    9    12.2    13.8    20.5    24.8    25.4"
        Reader(17) = "6.6    12.2    10    10    25.3    28.2    28.5"
        Reader(18) = "2.5    5    10    20.8    33.7    28    54.8"
        Reader(19) = "4.1    5.2    6    10.3    18    27    21"
        Reader(20) = "17.7    28.8    17.7    38.3    44.2    44.2    44.2"
        Reader(21) = "8    12.7    18.8    9.5    10.7    16.2    21.3"
        Reader(22) = "6.5    6.6    8.3    11.1    23.7    27.3    22"
        Reader(23) = "4.7    7.2    4.3    10    11.6    18.5    27.5"
        Reader(24) = "3.8    5    7.7    11.6    13.2    19.3    32.6"
        Reader(25) = "3    4.2    9.5    6.9    11.3    14.8    20"
        Reader(26) = "10.6    11.1    5.3    14.1    21.5    31.6    29.5"
        Dim ReadVal() As String
        i = 0
        For j = 0 To 6
            DataGridView_IDF_CURVES_INPUT.Columns.Add("", "")
            DataGridView_IDF_CURVES_INPUT_I.Columns.Add("", "")
            DataGridView_IDF_CURVES_INPUT.Columns(DataGridView_IDF_CURVES_INPUT.Columns.Count - 1).Width = 35
            DataGridView_IDF_CURVES_INPUT_I.Columns(DataGridView_IDF_CURVES_INPUT.Columns.Count - 1).Width = 35

        Next
        DataGridView_IDF_CURVES_INPUT_I.Rows(0).Cells(1).Value = 0.25
        DataGridView_IDF_CURVES_INPUT_I.Rows(0).Cells(2).Value = 0.5
        DataGridView_IDF_CURVES_INPUT_I.Rows(0).Cells(3).Value = 1
        DataGridView_IDF_CURVES_INPUT_I.Rows(0).Cells(4).Value = 3
        DataGridView_IDF_CURVES_INPUT_I.Rows(0).Cells(5).Value = 6
        DataGridView_IDF_CURVES_INPUT_I.Rows(0).Cells(6).Value = 12
        DataGridView_IDF_CURVES_INPUT_I.Rows(0).Cells(7).Value = 24
        i = 0
        For Each line As String In Reader

            ' getval accepts lines separated by tabs, by runs of spaces or by both, which is how
            ' these sample lines are mixed. Its array has eight slots, so Length − 2 writes
            ' exactly seven values into cells 1–7.
            ReadVal = getval(line)
            ' Each Rows.Add raises RowsAdded, which numbers the row in column 0 when
            ' auto-numbering is checked.
            DataGridView_IDF_CURVES_INPUT.Rows.Add()

            For j = 0 To ReadVal.Length - 2

                DataGridView_IDF_CURVES_INPUT.Rows(i).Cells(j + 1).Value = ReadVal(j)

            Next

            i = i + 1

        Next

    End Sub


    ''' <summary>
    ''' Writes the row count into column 0 of the last row, not of e.RowIndex. Str puts a leading
    ''' space before positive numbers, so labels look like " 5".
    ''' </summary>
    Private Sub DataGridView_IDF_CURVES_INPUT_RowsAdded(ByVal sender As Object, ByVal e As DataGridViewRowsAddedEventArgs) Handles DataGridView_IDF_CURVES_INPUT.RowsAdded

        If CheckBox_IDF_AutoNo.Checked = True Then
            DataGridView_IDF_CURVES_INPUT.Rows(DataGridView_IDF_CURVES_INPUT.Rows.Count - 1).Cells(0).Value = Str(DataGridView_IDF_CURVES_INPUT.Rows.Count)
        End If

    End Sub

    ''' <summary>
    ''' The For bound is evaluated once, so the loop runs Count − 1 times, and removing index 1 each
    ''' time strips every column except column 0.
    ''' </summary>
    Private Sub B_clearTables_IDF_Curves_Click(ByVal sender As Object, ByVal e As EventArgs) Handles B_clearTables_IDF_Curves.Click
        Dim i As Integer
        Dim j As Integer

        If DataGridView_IDF_CURVES_INPUT.Columns.Count > 1 Then

            For i = 1 To DataGridView_IDF_CURVES_INPUT.Columns.Count - 1

                DataGridView_IDF_CURVES_INPUT.Columns.RemoveAt(1)

            Next
        End If

        If DataGridView_IDF_CURVES_INPUT_I.Columns.Count > 1 Then

            For j = 1 To DataGridView_IDF_CURVES_INPUT_I.Columns.Count - 1

                DataGridView_IDF_CURVES_INPUT_I.Columns.RemoveAt(1)

            Next
        End If


    End Sub

    ''' <summary>
    ''' Only the last row's label is set or blanked; earlier labels stay as they were.
    ''' </summary>
    Private Sub CheckBox_IDF_AutoNo_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles CheckBox_IDF_AutoNo.CheckedChanged

        If CheckBox_IDF_AutoNo.Checked = True Then
            DataGridView_IDF_CURVES_INPUT.Rows(DataGridView_IDF_CURVES_INPUT.Rows.Count - 1).Cells(0).Value = Str(DataGridView_IDF_CURVES_INPUT.Rows.Count)

        Else
            DataGridView_IDF_CURVES_INPUT.Rows(DataGridView_IDF_CURVES_INPUT.Rows.Count - 1).Cells(0).Value = ""
        End If
    End Sub

    ''' <summary>
    ''' Each entry to the tab adds a row to INPUT_I and marks row 0 read-only with "T"; row 0 is
    ''' where the sample loader and Calculate read durations.
    ''' </summary>
    Private Sub IDF_Curves_TabPage_Enter(ByVal sender As Object, ByVal e As EventArgs) Handles IDF_Curves_TabPage.Enter
        DataGridView_IDF_CURVES_INPUT_I.Rows.Add()
        DataGridView_IDF_CURVES_INPUT_I.Rows(0).Cells(0).Value = "T"
        DataGridView_IDF_CURVES_INPUT_I.Rows(0).Cells(0).ReadOnly = True
    End Sub

    ''' <summary>
    ''' Every result grid is cleared and rebuilt from the current durations on each run, so repeated
    ''' clicks start fresh.
    ''' </summary>
    Public Sub B_IDF_Curves_Calculate_Click(ByVal sender As Object, ByVal e As EventArgs) Handles B_IDF_Curves_Calculate.Click
        Try

            'This funciton is executed to calculate the data and fill in the table below
            'first clearing all rows inside the dataGridView_IDF_CURVES_TMAX table
            DGV_IDF_Curves_Avg_STD.Rows.Clear()
            DGV_IDF_Curves_Avg_STD.Columns.Clear()
            ' Columns are rebuilt from the current duration count on every run, so the old ones
            ' are removed first; DrawIDF's "T " column goes back in as its column 0.
            DataGridView_IDF_CURVES_OUTPUT.Rows.Clear()
            DataGridView_IDF_CURVES_OUTPUT.Columns.Clear()
            DrawIDF.DataGridView_IT.Rows.Clear()
            DrawIDF.DataGridView_IT.Columns.Clear()
            DrawIDF.DataGridView_IT.Columns.Add(DrawIDF.Column1)

            Dim i As Integer
            ' One output column per duration, that is one for each INPUT_I cell after the "T"
            ' label.
            For i = 0 To DataGridView_IDF_CURVES_INPUT_I.Rows(0).Cells.Count - 2
                DataGridView_IDF_CURVES_OUTPUT.Columns.Add("", "")
                DataGridView_IDF_CURVES_OUTPUT.Columns(DataGridView_IDF_CURVES_OUTPUT.Columns.Count - 1).Width = 35
            Next


            DataGridView_IDF_CURVES_OUTPUT.Rows.Add()

            For i = 0 To DataGridView_IDF_CURVES_INPUT_I.Rows(0).Cells.Count - 2
                DataGridView_IDF_CURVES_OUTPUT.Rows(0).Cells(i).Value = DataGridView_IDF_CURVES_INPUT_I.Rows(0).Cells(i + 1).Value
                DataGridView_IDF_CURVES_OUTPUT.Rows(0).Cells(i).Style.BackColor = Color.LightGray

            Next
            ' Upper bounds are inclusive, giving one slot per duration column by one per data row,
            ' excluding the label column and the grid's last row.
            Dim TEMP_ARR(DataGridView_IDF_CURVES_INPUT.Columns.Count - 2, DataGridView_IDF_CURVES_INPUT.Rows.Count - 2) As Double

            For i = 0 To DataGridView_IDF_CURVES_INPUT.Rows.Count - 2
                DataGridView_IDF_CURVES_OUTPUT.Rows.Add()
                Dim j As Integer
                For j = 0 To DataGridView_IDF_CURVES_INPUT.Columns.Count - 2
                    ' Intensity is depth divided by duration, rounded to three decimals; 3.7 over
                    ' 0.25 gives 14.8. TEMP_ARR then reads the rounded text back, so the
                    ' statistics use the rounded values. A zero duration gives Infinity.
                    DataGridView_IDF_CURVES_OUTPUT.Rows(i + 1).Cells(j).Value = Str(Math.Round(CDbl(DataGridView_IDF_CURVES_INPUT.Rows(i).Cells(j + 1).Value) / CDbl(DataGridView_IDF_CURVES_OUTPUT.Rows(0).Cells(j).Value), 3))
                    TEMP_ARR(j, i) = CDbl(DataGridView_IDF_CURVES_OUTPUT.Rows(i + 1).Cells(j).Value)

                Next
            Next

            Dim Avg(DataGridView_IDF_CURVES_INPUT.Columns.Count - 2) As Double
            Dim STD_DIV(DataGridView_IDF_CURVES_INPUT.Columns.Count - 2) As Double
            For i = 0 To DataGridView_IDF_CURVES_INPUT.Columns.Count - 2
                Dim j As Integer
                For j = 0 To DataGridView_IDF_CURVES_INPUT.Rows.Count - 2
                    Avg(i) = Avg(i) + TEMP_ARR(i, j)
                Next
                ' The mean divides by Rows.Count − 1, the number of data rows summed above; 14.8
                ' and 9.6 give 12.2.
                Avg(i) = Avg(i) / (DataGridView_IDF_CURVES_INPUT.Rows.Count - 1)
                StatusLabel.Text = "Calculating Average..." & Str(CInt(100 * i / Avg.Length)) & "%"
            Next
            StatusLabel.Text = "Calculating Average...100%"

            For i = 0 To DataGridView_IDF_CURVES_INPUT.Columns.Count - 2
                Dim j As Integer
                For j = 0 To DataGridView_IDF_CURVES_INPUT.Rows.Count - 2
                    STD_DIV(i) = STD_DIV(i) + (TEMP_ARR(i, j) - Avg(i)) ^ 2
                Next
                ' Dividing by one less than the data-row count gives the sample standard
                ' deviation: 14.8 and 9.6 around 12.2 give √(2·2.6²/1) ≈ 3.677. With a single data
                ' row this is 0/0, so the result is NaN.
                STD_DIV(i) = STD_DIV(i) / (DataGridView_IDF_CURVES_INPUT.Rows.Count - 2)
                STD_DIV(i) = Math.Sqrt(STD_DIV(i))
                StatusLabel.Text = "Calculating StdDiv..." & Str(CInt(100 * i / Avg.Length)) & "%"

            Next

            'Here we add data to the DGV_IDF_Curves_Avg_STD
            For i = 0 To DataGridView_IDF_CURVES_INPUT_I.Rows(0).Cells.Count - 2
                DGV_IDF_Curves_Avg_STD.Columns.Add("", "")
                DGV_IDF_Curves_Avg_STD.Columns(DGV_IDF_Curves_Avg_STD.Columns.Count - 1).Width = 35
            Next
            ' The three rows hold the durations (grey), the averages and the standard deviations,
            ' each column matching one duration.
            DGV_IDF_Curves_Avg_STD.Rows.Add()
            DGV_IDF_Curves_Avg_STD.Rows.Add()
            DGV_IDF_Curves_Avg_STD.Rows.Add()

            For i = 0 To DataGridView_IDF_CURVES_INPUT_I.Rows(0).Cells.Count - 2

                DGV_IDF_Curves_Avg_STD.Rows(0).Cells(i).Value = DataGridView_IDF_CURVES_INPUT_I.Rows(0).Cells(i + 1).Value
                DGV_IDF_Curves_Avg_STD.Rows(0).Cells(i).Style.BackColor = Color.LightGray

                DGV_IDF_Curves_Avg_STD.Rows(1).Cells(i).Value = Str(Math.Round(Avg(i), 3))
                DGV_IDF_Curves_Avg_STD.Rows(2).Cells(i).Value = Str(Math.Round(STD_DIV(i), 3))

            Next

            ' Enabled only after all statistics are filled, since an exception above skips this
            ' line.
            B_IDF_Curves_Draw_Curves.Enabled = True

            'Filling data in IDF Curve form
            'These ara T months and its coreponing ks
            For i = 0 To DataGridView_IDF_CURVES_INPUT_I.Rows(0).Cells.Count - 2
                ' DrawIDF's grid gets one column headed by each duration, after the column
                ' re-added at the start, plus a read-only "k" column.
                DrawIDF.DataGridView_IT.Columns.Add("", DataGridView_IDF_CURVES_INPUT_I.Rows(0).Cells(i + 1).Value)
            Next
            DrawIDF.DataGridView_IT.Columns.Add("", "k")
            DrawIDF.DataGridView_IT.Columns(DrawIDF.DataGridView_IT.Columns.Count - 1).ReadOnly = True
            DrawIDF.DataGridView_IT.Rows.Add()
            DrawIDF.DataGridView_IT.Rows.Add()
            DrawIDF.DataGridView_IT.Rows.Add()
            ' Column 0 of the three rows holds the return periods 1000, 500 and 100.
            DrawIDF.DataGridView_IT.Rows(0).Cells(0).Value = 1000
            DrawIDF.DataGridView_IT.Rows(1).Cells(0).Value = 500
            DrawIDF.DataGridView_IT.Rows(2).Cells(0).Value = 100
            ' The mean and standard deviation arrays are handed to the DrawIDF form, indexed by
            ' duration column like the grids here.
            DrawIDF.Avg = Avg
            DrawIDF.StdDiv = STD_DIV


        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Clears only the rows; columns and the data already passed to DrawIDF remain, and drawing
    ''' stays disabled until the next Calculate.
    ''' </summary>
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        DataGridView_IDF_CURVES_OUTPUT.Rows.Clear()
        DGV_IDF_Curves_Avg_STD.Rows.Clear()
        B_IDF_Curves_Draw_Curves.Enabled = False
    End Sub

    ''' <summary>
    ''' The chart is emptied before the form is shown; this method adds no points itself.
    ''' </summary>
    Private Sub B_IDF_Curves_Draw_Curves_Click(ByVal sender As Object, ByVal e As EventArgs) Handles B_IDF_Curves_Draw_Curves.Click

        DrawIDF.Chart1.Series.Clear()

        DrawIDF.Show()
    End Sub

    Private Sub DataGridView_IDF_CURVES_INPUT_CellContentClick(ByVal sender As Object, ByVal e As DataGridViewCellEventArgs) Handles DataGridView_IDF_CURVES_INPUT.CellContentClick

    End Sub

    ''' <summary>
    ''' Splits on tabs, then on single spaces, and keeps only tokens IsNumeric accepts, so the empty
    ''' tokens from repeated spaces are dropped. Results fill an eight-slot array in order, and
    ''' unused slots stay Nothing: "6.5    7.3 7.8" gives 6.5, 7.3, 7.8 and five Nothing. A ninth
    ''' number would overflow the array.
    ''' </summary>
    Public Function getval(ByVal str As String)

        Dim Vals As String() = str.Split(vbTab)
        Dim RetVals(7) As String
        Dim counter As Integer = 0
        Dim Val1 As String

        For Each Val1 In Vals
            Dim Val2 As String


            For Each Val2 In Val1.Split(" ")
                If IsNumeric(Val2) Then
                    RetVals(counter) = Val2
                    counter = counter + 1
                End If
            Next
        Next
        Return RetVals
    End Function
#End Region

End Class
