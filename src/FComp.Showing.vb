' Each time the form is shown, it rebuilds a comparison view of the run currently held by
' DynoMonitor. The handler resets its flags and builds the chart series once, on the first showing
' only, which DynoMonitor.GraFirst tracks. It then refills the eight channel pick-lists in GrafSet
' and copies the run's data into slot 1 of FileDat, recording each channel's maximum, minimum and
' the row of the maximum. Finally it resets the axis ranges and plots slot 1 when there are enough
' points. The order matters: series must exist before their widths are set, and the lists must be
' filled before their selections are set.
Partial Public Class FComp
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' VisibleChanged fires on hide as well as show, so all work is guarded by Visible and hiding
    ''' the form leaves its state untouched.
    ''' </summary>
    Public Sub FComp_VisibleChanged(ByVal sender As Object, ByVal e As _
       System.EventArgs) Handles Me.VisibleChanged
        If Me.Visible Then
            xmark = 0.5
            on1 = False
            on2 = False
            ' ready stays False while everything below is rebuilt and is set True only as the
            ' final step.
            ready = False
            firstgraf2 = True
            Panel2.Hide()
            LBigMax2.Hide()
            Panel3.Hide()
            ' Series are created and styled only when GraFirst is still set, and the flag is
            ' cleared at once. Later showings reuse the same series objects and only refresh
            ' widths, lists, data and axes.
            If DynoMonitor.GraFirst Then
                DynoMonitor.GraFirst = False
                Chart1.Invalidate()
                ' Every series is later addressed by position, not by name, so each chart is
                ' emptied first so that the Add order alone fixes the indices.
                Chart1.Series.Clear()
                Chart2.Invalidate()
                Chart2.Series.Clear()
                Chart3.Invalidate()
                Chart3.Series.Clear()
                ' Chart2 ends up with AFR1 to AFR4 at indices 0 to 3 and TARGET at 4; TARGET is
                ' the only one given no tooltip.
                Chart2.Series.Add("AFR1")
                Chart2.Series(0).IsVisibleInLegend = False
                Chart2.Series(0).ToolTip = "#VAL{0.0} at #VALX{0}"
                Chart2.Series(0).ChartType = DataVisualization.Charting.SeriesChartType.FastLine
                Chart2.Series.Add("AFR2")
                ' Series for the later runs get a fixed width of 1, while the first run's width is
                ' set from GLineW on every showing further down.
                Chart2.Series(1).BorderWidth = 1
                Chart2.Series(1).IsVisibleInLegend = False
                Chart2.Series(1).ToolTip = "#VAL{0.0} at #VALX{0}"
                Chart2.Series(1).ChartType = DataVisualization.Charting.SeriesChartType.FastLine
                Chart2.Series.Add("AFR3")
                Chart2.Series(2).IsVisibleInLegend = False
                Chart2.Series(2).ToolTip = "#VAL{0.0} at #VALX{0}"
                Chart2.Series(2).ChartType = DataVisualization.Charting.SeriesChartType.FastLine
                Chart2.Series.Add("AFR4")
                Chart2.Series(3).BorderWidth = 1
                Chart2.Series(3).IsVisibleInLegend = False
                Chart2.Series(3).ToolTip = "#VAL{0.0} at #VALX{0}"
                Chart2.Series(3).ChartType = DataVisualization.Charting.SeriesChartType.FastLine
                Chart2.Series.Add("TARGET")
                Chart2.Series(4).BorderWidth = 1
                Chart2.Series(4).IsVisibleInLegend = False
                Chart2.Series(4).ChartType = DataVisualization.Charting.SeriesChartType.FastLine
                ' In Chart1, even indices hold torque on the primary Y axis and odd indices hold
                ' power on the secondary axis, one pair per run: run k is at 2(k-1) and 2(k-1)+1,
                ' so run 3 is at 4 and 5.
                Chart1.Series.Add("Torque1")
                Chart1.Series(0).IsVisibleInLegend = False
                Chart1.Series(0).ToolTip = "#VAL{0.0} at #VALX{0}"
                Chart1.Series(0).ChartType = DataVisualization.Charting.SeriesChartType.FastLine
                Chart1.Series.Add("Power1")
                Chart1.Series(1).YAxisType = DataVisualization.Charting.AxisType.Secondary
                Chart1.Series(1).IsVisibleInLegend = False
                Chart1.Series(1).ToolTip = "#VAL{0.0} at #VALX{0}"
                Chart1.Series(1).ChartType = DataVisualization.Charting.SeriesChartType.FastLine
                Chart1.Series.Add("Torque2")
                Chart1.Series(2).BorderWidth = 1
                Chart1.Series(2).IsVisibleInLegend = False
                Chart1.Series(2).ToolTip = "#VAL{0.0} at #VALX{0}"
                Chart1.Series(2).ChartType = DataVisualization.Charting.SeriesChartType.FastLine
                Chart1.Series.Add("Power2")
                Chart1.Series(3).BorderWidth = 1
                Chart1.Series(3).YAxisType = DataVisualization.Charting.AxisType.Secondary
                Chart1.Series(3).IsVisibleInLegend = False
                Chart1.Series(3).ToolTip = "#VAL{0.0} at #VALX{0}"
                Chart1.Series(3).ChartType = DataVisualization.Charting.SeriesChartType.FastLine
                Chart1.Series.Add("Torque3")
                Chart1.Series(4).BorderWidth = 1
                Chart1.Series(4).IsVisibleInLegend = False
                Chart1.Series(4).ToolTip = "#VAL{0.0} at #VALX{0}"
                Chart1.Series(4).ChartType = DataVisualization.Charting.SeriesChartType.FastLine
                Chart1.Series.Add("Power3")
                Chart1.Series(5).BorderWidth = 1
                Chart1.Series(5).YAxisType = DataVisualization.Charting.AxisType.Secondary
                Chart1.Series(5).IsVisibleInLegend = False
                Chart1.Series(5).ToolTip = "#VAL{0.0} at #VALX{0}"
                Chart1.Series(5).ChartType = DataVisualization.Charting.SeriesChartType.FastLine
                Chart1.Series.Add("Torque4")
                Chart1.Series(6).BorderWidth = 1
                Chart1.Series(6).IsVisibleInLegend = False
                Chart1.Series(6).ToolTip = "#VAL{0.0} at #VALX{0}"
                Chart1.Series(6).ChartType = DataVisualization.Charting.SeriesChartType.FastLine
                Chart1.Series.Add("Power4")
                Chart1.Series(7).BorderWidth = 1
                Chart1.Series(7).YAxisType = DataVisualization.Charting.AxisType.Secondary
                Chart1.Series(7).IsVisibleInLegend = False
                Chart1.Series(7).ToolTip = "#VAL{0.0} at #VALX{0}"
                Chart1.Series(7).ChartType = DataVisualization.Charting.SeriesChartType.FastLine
                ';------Chart3---------
                Chart3.Series.Add("Torque1")
                Chart3.Series(0).IsVisibleInLegend = False
                Chart3.Series(0).ToolTip = "#VAL{0.0} at #VALX{0}"
                Chart3.Series(0).ChartType = DataVisualization.Charting.SeriesChartType.FastLine
                Chart3.Series.Add("Power1")
                Chart3.Series(1).YAxisType = DataVisualization.Charting.AxisType.Secondary
                Chart3.Series(1).IsVisibleInLegend = False
                Chart3.Series(1).ToolTip = "#VAL{0.0} at #VALX{0}"
                Chart3.Series(1).ChartType = DataVisualization.Charting.SeriesChartType.FastLine
                Chart3.Series.Add("AFR1")
                Chart3.Series(2).YAxisType = DataVisualization.Charting.AxisType.Secondary
                Chart3.Series(2).IsVisibleInLegend = False
                Chart3.Series(2).ToolTip = "#VAL{0.0} at #VALX{0}"
                Chart3.Series(2).ChartType = DataVisualization.Charting.SeriesChartType.FastLine
                Chart3.Series.Add("Torque2")
                Chart3.Series(3).BorderWidth = 1
                Chart3.Series(3).IsVisibleInLegend = False
                Chart3.Series(3).ToolTip = "#VAL{0.0} at #VALX{0}"
                Chart3.Series(3).ChartType = DataVisualization.Charting.SeriesChartType.FastLine
                Chart3.Series.Add("Power2")
                Chart3.Series(4).BorderWidth = 1
                Chart3.Series(4).YAxisType = DataVisualization.Charting.AxisType.Secondary
                Chart3.Series(4).IsVisibleInLegend = False
                Chart3.Series(4).ToolTip = "#VAL{0.0} at #VALX{0}"
                Chart3.Series(4).ChartType = DataVisualization.Charting.SeriesChartType.FastLine
                Chart3.Series.Add("AFR2")
                Chart3.Series(5).BorderWidth = 1
                Chart3.Series(5).YAxisType = DataVisualization.Charting.AxisType.Secondary
                Chart3.Series(5).IsVisibleInLegend = False
                Chart3.Series(5).ToolTip = "#VAL{0.0} at #VALX{0}"
                Chart3.Series(5).ChartType = DataVisualization.Charting.SeriesChartType.FastLine
                Chart3.Series.Add("Torque3")
                Chart3.Series(6).BorderWidth = 1
                Chart3.Series(6).IsVisibleInLegend = False
                Chart3.Series(6).ToolTip = "#VAL{0.0} at #VALX{0}"
                Chart3.Series(6).ChartType = DataVisualization.Charting.SeriesChartType.FastLine
                Chart3.Series.Add("Power3")
                Chart3.Series(7).BorderWidth = 1
                Chart3.Series(7).YAxisType = DataVisualization.Charting.AxisType.Secondary
                Chart3.Series(7).IsVisibleInLegend = False
                Chart3.Series(7).ToolTip = "#VAL{0.0} at #VALX{0}"
                Chart3.Series(7).ChartType = DataVisualization.Charting.SeriesChartType.FastLine
                Chart3.Series.Add("AFR3")
                Chart3.Series(8).BorderWidth = 1
                Chart3.Series(8).YAxisType = DataVisualization.Charting.AxisType.Secondary
                Chart3.Series(8).IsVisibleInLegend = False
                Chart3.Series(8).ToolTip = "#VAL{0.0} at #VALX{0}"
                Chart3.Series(8).ChartType = DataVisualization.Charting.SeriesChartType.FastLine
                Chart3.Series.Add("Torque4")
                Chart3.Series(9).BorderWidth = 1
                Chart3.Series(9).IsVisibleInLegend = False
                Chart3.Series(9).ToolTip = "#VAL{0.0} at #VALX{0}"
                Chart3.Series(9).ChartType = DataVisualization.Charting.SeriesChartType.FastLine
                Chart3.Series.Add("Power4")
                Chart3.Series(10).BorderWidth = 1
                Chart3.Series(10).YAxisType = DataVisualization.Charting.AxisType.Secondary
                Chart3.Series(10).IsVisibleInLegend = False
                Chart3.Series(10).ToolTip = "#VAL{0.0} at #VALX{0}"
                Chart3.Series(10).ChartType = DataVisualization.Charting.SeriesChartType.FastLine
                Chart3.Series.Add("AFR4")
                Chart3.Series(11).BorderWidth = 1
                Chart3.Series(11).YAxisType = DataVisualization.Charting.AxisType.Secondary
                Chart3.Series(11).IsVisibleInLegend = False
                Chart3.Series(11).ToolTip = "#VAL{0.0} at #VALX{0}"
                Chart3.Series(11).ChartType = DataVisualization.Charting.SeriesChartType.FastLine
                Chart3.Series.Add("TARGET")
                Chart3.Series(12).BorderWidth = 1
                Chart3.Series(12).YAxisType = DataVisualization.Charting.AxisType.Secondary
                Chart3.Series(12).IsVisibleInLegend = False
                Chart3.Series(12).ChartType = DataVisualization.Charting.SeriesChartType.FastLine

                ' Colors are set per run and mirrored in Chart3 in the same order. Runs 1 and 2
                ' get identical colors, so they differ on screen only by line width, and only when
                ' GLineW is not 1.
                Chart1.Series(0).Color = System.Drawing.Color.Blue
                Chart1.Series(1).Color = System.Drawing.Color.DarkRed
                Chart2.Series(0).Color = System.Drawing.Color.Green
                Chart1.Series(2).Color = System.Drawing.Color.Blue
                Chart1.Series(3).Color = System.Drawing.Color.DarkRed
                Chart2.Series(1).Color = System.Drawing.Color.Green
                Chart1.Series(4).Color = System.Drawing.Color.Navy
                Chart1.Series(5).Color = System.Drawing.Color.Purple
                Chart2.Series(2).Color = System.Drawing.Color.DarkGreen
                Chart1.Series(6).Color = System.Drawing.Color.DodgerBlue
                Chart1.Series(7).Color = System.Drawing.Color.IndianRed
                Chart2.Series(3).Color = System.Drawing.Color.Lime

                Chart3.Series(0).Color = System.Drawing.Color.Blue
                Chart3.Series(1).Color = System.Drawing.Color.DarkRed
                Chart3.Series(2).Color = System.Drawing.Color.Green
                Chart3.Series(3).Color = System.Drawing.Color.Blue
                Chart3.Series(4).Color = System.Drawing.Color.DarkRed
                Chart3.Series(5).Color = System.Drawing.Color.Green
                Chart3.Series(6).Color = System.Drawing.Color.Navy
                Chart3.Series(7).Color = System.Drawing.Color.Purple
                Chart3.Series(8).Color = System.Drawing.Color.DarkGreen
                Chart3.Series(9).Color = System.Drawing.Color.DodgerBlue
                Chart3.Series(10).Color = System.Drawing.Color.IndianRed
                Chart3.Series(11).Color = System.Drawing.Color.Lime

                Chart2.Series(4).Color = System.Drawing.Color.DarkGoldenrod
                Chart3.Series(12).Color = System.Drawing.Color.DarkGoldenrod
                ' All three plot areas take their background from the ColGrafBak palette, indexed
                ' by GBaCol.
                Chart1.ChartAreas(0).BackColor = DynoMonitor.ColGrafBak(DynoMonitor.GBaCol)
                Chart2.ChartAreas(0).BackColor = DynoMonitor.ColGrafBak(DynoMonitor.GBaCol)
                Chart3.ChartAreas(0).BackColor = DynoMonitor.ColGrafBak(DynoMonitor.GBaCol)
            End If
            ' These widths are applied on every showing, so a changed GLineW takes effect without
            ' rebuilding. Only the first run's series are affected: Chart1 indices 0 and 1, Chart2
            ' index 0 and Chart3 indices 0 to 2. These lines need the series built by the block
            ' above on this or an earlier showing.
            Chart1.Series(1).BorderWidth = DynoMonitor.GLineW
            Chart1.Series(0).BorderWidth = DynoMonitor.GLineW
            Chart2.Series(0).BorderWidth = DynoMonitor.GLineW
            Chart3.Series(0).BorderWidth = DynoMonitor.GLineW
            Chart3.Series(1).BorderWidth = DynoMonitor.GLineW
            Chart3.Series(2).BorderWidth = DynoMonitor.GLineW
            Tbtit.Text = DynoMonitor.LTagline.Text
            TBM(1) = LM1
            PBM(1) = LY1
            ' All eight lists get the same entries in the same order: "Time" at index 0, then the
            ' nch analog labels, then the labels of the enabled OBD channels. LB1/LB5, LB2/LB6,
            ' LB3/LB7 and LB4/LB8 are paired and receive the same selections below.
            GrafSet.LB1.Items.Clear()
            GrafSet.LB1.Items.Add("Time")
            GrafSet.LB2.Items.Clear()
            GrafSet.LB2.Items.Add("Time")
            GrafSet.LB3.Items.Clear()
            GrafSet.LB3.Items.Add("Time")
            GrafSet.LB4.Items.Clear()
            GrafSet.LB4.Items.Add("Time")
            GrafSet.LB5.Items.Clear()
            GrafSet.LB5.Items.Add("Time")
            GrafSet.LB6.Items.Clear()
            GrafSet.LB6.Items.Add("Time")
            GrafSet.LB7.Items.Clear()
            GrafSet.LB7.Items.Add("Time")
            GrafSet.LB8.Items.Clear()
            GrafSet.LB8.Items.Add("Time")
            ' filab(1, j) labels column j of the slot-1 data: column 1 is Time and analog channel
            ' i is column i+1, which matches the list index i.
            filab(1, 1) = "Time"
            For i = 1 To DynoMonitor.nch
                Datmax(1, i + 1) = 0
                indmax(1, i + 1) = 0
                filab(1, i + 1) = DynoMonitor.Analab(i)
                GrafSet.LB1.Items.Add(DynoMonitor.Analab(i))
                GrafSet.LB5.Items.Add(DynoMonitor.Analab(i))
                GrafSet.LB2.Items.Add(DynoMonitor.Analab(i))
                GrafSet.LB6.Items.Add(DynoMonitor.Analab(i))
                GrafSet.LB3.Items.Add(DynoMonitor.Analab(i))
                GrafSet.LB7.Items.Add(DynoMonitor.Analab(i))
                GrafSet.LB4.Items.Add(DynoMonitor.Analab(i))
                GrafSet.LB8.Items.Add(DynoMonitor.Analab(i))
            Next
            ' Only enabled OBD channels are added, so their list positions shift with which ones
            ' are on. For example, with nch = 4 and OBD channels 2 and 5 enabled, OBD 2 lands at
            ' index 5 and OBD 5 at index 6.
            For i = 1 To 20
                If DynoMonitor.OBDchon(i) Then
                    GrafSet.LB1.Items.Add(DynoMonitor.OBDisLab(i))
                    GrafSet.LB5.Items.Add(DynoMonitor.OBDisLab(i))
                    GrafSet.LB2.Items.Add(DynoMonitor.OBDisLab(i))
                    GrafSet.LB6.Items.Add(DynoMonitor.OBDisLab(i))
                    GrafSet.LB3.Items.Add(DynoMonitor.OBDisLab(i))
                    GrafSet.LB7.Items.Add(DynoMonitor.OBDisLab(i))
                    GrafSet.LB4.Items.Add(DynoMonitor.OBDisLab(i))
                    GrafSet.LB8.Items.Add(DynoMonitor.OBDisLab(i))
                End If
            Next
            ' ind(1, k) stores 1-based channel numbers and each SelectedIndex is that number minus
            ' 1, so Xgraf = 1 selects "Time". A stored number larger than the list's entry count
            ' makes SelectedIndex throw ArgumentOutOfRangeException.
            ind(1, 1) = DynoMonitor.Xgraf
            GrafSet.LB1.SelectedIndex = ind(1, 1) - 1
            GrafSet.LB5.SelectedIndex = ind(1, 1) - 1
            ind(1, 2) = DynoMonitor.Y1Graf
            GrafSet.LB2.SelectedIndex = ind(1, 2) - 1
            GrafSet.LB6.SelectedIndex = ind(1, 2) - 1
            ind(1, 3) = DynoMonitor.Y2graf
            GrafSet.LB3.SelectedIndex = ind(1, 3) - 1
            GrafSet.LB7.SelectedIndex = ind(1, 3) - 1
            ind(1, 4) = DynoMonitor.Y3graf
            GrafSet.LB4.SelectedIndex = ind(1, 4) - 1
            GrafSet.LB8.SelectedIndex = ind(1, 4) - 1
            first = False
            ' The extremes are seeded so that any real reading replaces them: maximum at 0 and
            ' minimum at 1e9. A column whose values are all negative therefore keeps a maximum of
            ' 0.
            For i = 1 To 30
                Datmax(1, i) = 0
                datmin(1, i) = 1000000000
            Next
            ' With 2 or fewer points, nothing is copied, FileDat slot 1 keeps its earlier
            ' contents, and the extremes stay at their seeds.
            If DynoMonitor.points > 2 Then
                ' The whole 2000 by 30 grid is copied from pulldata for dataset dic, regardless of
                ' how many points are valid.
                For i = 1 To 2000
                    For j = 1 To 30
                        FileDat(1, i, j) = DynoMonitor.pulldata(DynoMonitor.dic, i, j)
                    Next
                Next

                ' Only the first points rows and columns 1 to nch+1 (Time plus the analog
                ' channels) are scanned, so OBD columns get no extremes. Because the test is a
                ' strict >, ties keep the earliest row. For example, values 3, 7, 7 give a maximum
                ' of 7 with indmax 2 and a minimum of 3.
                For i = 1 To DynoMonitor.points
                    For j = 1 To DynoMonitor.nch + 1
                        If FileDat(1, i, j) > Datmax(1, j) Then Datmax(1, j) = FileDat(1, i, j) : indmax(1, j) = i
                        If FileDat(1, i, j) < datmin(1, j) Then datmin(1, j) = FileDat(1, i, j)
                    Next
                Next
            End If

            ' Each X axis starts at 0 to 1 with whole-number labels. A NaN maximum lets the chart
            ' scale that Y axis automatically above a fixed zero floor.
            Chart1.ChartAreas(0).AxisX.LabelStyle.Format = "N0"
            Chart1.ChartAreas(0).AxisX.Minimum = 0 : Chart1.ChartAreas(0).AxisX.Maximum = 1
            Chart1.ChartAreas(0).AxisY.Minimum = 0 : Chart1.ChartAreas(0).AxisY.Maximum = Double.NaN
            Chart1.ChartAreas(0).AxisY2.Minimum = 0 : Chart1.ChartAreas(0).AxisY2.Maximum = Double.NaN

            Chart2.ChartAreas(0).AxisX.LabelStyle.Format = "N0"
            Chart2.ChartAreas(0).AxisX.Minimum = 0 : Chart2.ChartAreas(0).AxisX.Maximum = 1
            ' The AFR chart uses a fixed Y range taken from the configured limits of the channel
            ' selected as Y3graf, not from the data.
            Chart2.ChartAreas(0).AxisY.Minimum = DynoMonitor.anamin(DynoMonitor.Y3graf) : Chart2.ChartAreas(0).AxisY.Maximum = DynoMonitor.anamax(DynoMonitor.Y3graf)

            ' Chart3 sets only the secondary axis's minimum, so its AxisY2 maximum keeps whatever
            ' value it held before.
            Chart3.ChartAreas(0).AxisY.Maximum = Double.NaN
            Chart3.ChartAreas(0).AxisX.LabelStyle.Format = "N0"
            Chart3.ChartAreas(0).AxisX.Maximum = 1
            Chart3.ChartAreas(0).AxisY.Minimum = 0
            Chart3.ChartAreas(0).AxisX.Minimum = 0 : Chart3.ChartAreas(0).AxisY2.Minimum = 0
            ' Plotting needs more than 3 points, a stricter test than the copy above. With exactly
            ' 3 points, the data is copied and scanned but not drawn.
            If DynoMonitor.points > 3 Then on1 = True
            If on1 Then plot(1)
            ready = True
        End If
    End Sub
End Class
