' Loads comma-separated pull files into numbered run slots, plots the chosen columns on three
' charts, moves a shared cursor across them, and exports the view as a print, a JPG or a CSV
' report. LoadPulls fills FileDat, filab, Datmax, datmin and indmax for one slot and then calls
' plot. plot reads the column picks in ind through AxisRow and smooths every Y value through Filt.
' SetGrafParams copies the settings form's choices into ind and DynoMonitor and then replots.
' Chrt1Stats and ButRep_Click read the same arrays and runpts, so a slot's data must be loaded
' before it is plotted, read at the cursor or reported.
Imports System.Drawing.Printing

Partial Public Class FComp
    Inherits System.Windows.Forms.Form

#Region " Calibration Graph "

    ''' <summary>
    ''' Turns each list box pick into a 1-based column number (SelectedIndex 0 becomes column 1, no
    ''' selection becomes 0). Row 1 of ind is mirrored into DynoMonitor's axis fields, and row 2
    ''' holds the columns for the other runs.
    ''' </summary>
    Private Sub SetGrafParams() Handles GrafSet.SetGraf
        ind(1, 1) = GrafSet.LB1.SelectedIndex + 1
        DynoMonitor.Xgraf = ind(1, 1)
        ind(1, 2) = GrafSet.LB2.SelectedIndex + 1
        DynoMonitor.Y1Graf = ind(1, 2)
        ind(1, 3) = GrafSet.LB3.SelectedIndex + 1
        DynoMonitor.Y2graf = ind(1, 3)
        ind(1, 4) = GrafSet.LB4.SelectedIndex + 1
        DynoMonitor.Y3graf = ind(1, 4)
        ind(2, 1) = GrafSet.LB5.SelectedIndex + 1
        ind(2, 2) = GrafSet.LB6.SelectedIndex + 1
        ind(2, 3) = GrafSet.LB7.SelectedIndex + 1
        ind(2, 4) = GrafSet.LB8.SelectedIndex + 1
        ' Val gives 0 for text that is not a number, and Filt treats 0 as no smoothing; an entry
        ' of 15 is clamped to 10.
        DynoMonitor.GraFilt = Val(GrafSet.TBAnaTarg.Text)
        If DynoMonitor.GraFilt < 0 Then DynoMonitor.GraFilt = 0
        If DynoMonitor.GraFilt > 10 Then DynoMonitor.GraFilt = 10
        If DynoMonitor.GManX Then
            DynoMonitor.GRx1 = Val(GrafSet.TBX1.Text)
            DynoMonitor.GRx2 = Val(GrafSet.TBX2.Text)
            ' Keeps the manual X range non-empty: X1 500 with X2 400 gives X2 501.
            If DynoMonitor.GRx1 >= DynoMonitor.GRx2 Then DynoMonitor.GRx2 = DynoMonitor.GRx1 + 1
        End If
        If DynoMonitor.GManY Then
            DynoMonitor.GRy2 = Val(GrafSet.TBY2.Text)
        End If
        If DynoMonitor.GMan2Y Then
            DynoMonitor.GR2Y2 = Val(GrafSet.TB2Y2.Text)
        End If
        ' Run 2 is replotted only after a second file has been picked, which sets on2.
        If ready Then plot(1)
        If ready And on2 Then plot(2)
        DynoMonitor.GLineW = Val(GrafSet.TBLineThk.Text)
        If DynoMonitor.GLineW > 5 Then DynoMonitor.GLineW = 5
        If DynoMonitor.GLineW < 1 Then DynoMonitor.GLineW = 1
        DynoMonitor.GrAnaTarg = Val(GrafSet.TBAnaT.Text)
        GrafSet.Hide()
    End Sub
    ''' <summary>
    ''' Captures the screen under the form, skipping 12 pixels on the left and 24 on top, and scales
    ''' the picture to 88% of that size. It is kept in prtfoto for the PrintPage handler.
    ''' </summary>
    Private Sub BtPrint_Click(sender As Object, e As EventArgs) Handles BtPrint.Click

        Dim printg As Graphics = Nothing
        Dim printb As Bitmap
        Dim printp As Point
        printb = New Bitmap(Me.Width - 12, Me.Height - 24)
        printp = Me.Bounds.Location
        printg = Graphics.FromImage(printb)
        printg.CopyFromScreen(printp.X + 12, printp.Y + 24, 0, 0, printb.Size)
        printg.Dispose()
        Dim myPrintDialog As New PrintDialog()
        ' prtfoto must outlive this handler because PrintPage draws it during Print, so only the
        ' previous picture is disposed here.
        If prtfoto IsNot Nothing Then prtfoto.Dispose()
        prtfoto = New Bitmap(printb, CInt(printb.Width * 0.88), CInt(printb.Height * 0.88))
        printb.Dispose()
        prntDoc.DefaultPageSettings.Landscape = True
        myPrintDialog.Document = prntDoc
        Dim result As DialogResult = myPrintDialog.ShowDialog()
        If result = DialogResult.OK Then
            prntDoc.Print()
        End If
    End Sub

    ''' <summary>
    ''' HasMorePages is left False, so each print job is a single page with the picture at its
    ''' top-left corner.
    ''' </summary>
    Private Sub prntDoc_PrintPage(sender As Object, e As PrintPageEventArgs) Handles prntDoc.PrintPage
        e.Graphics.DrawImage(prtfoto, 0, 0)
    End Sub

    ''' <summary>
    ''' Toggles the settings form. Hiding it reads back only the filter width and the manual X
    ''' range, without replotting. Showing it first fills its controls from DynoMonitor's current
    ''' values.
    ''' </summary>
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click

        If GrafSet.Visible = True Then
            GrafSet.Hide()
            DynoMonitor.GraFilt = Val(GrafSet.TBAnaTarg.Text)
            If DynoMonitor.GraFilt < 0 Then DynoMonitor.GraFilt = 0
            If DynoMonitor.GraFilt > 10 Then DynoMonitor.GraFilt = 10
            If DynoMonitor.GManX Then
                DynoMonitor.GRx1 = Val(GrafSet.TBX1.Text)
                DynoMonitor.GRx2 = Val(GrafSet.TBX2.Text)
            End If
        Else                                              '  Return  and  Show
            GrafSet.Show()
            GrafSet.BACGraf.Text = "YES"
            If Not DynoMonitor.AutoCloseGraf Then GrafSet.BACGraf.Text = "NO"
            GrafSet.TBAnaT.Text = Str(DynoMonitor.GrAnaTarg)
            GrafSet.ButBaCol.BackColor = DynoMonitor.ColGrafBak(DynoMonitor.GBaCol)
            GrafSet.TBLineThk.Text = Str(DynoMonitor.GLineW)
            ' With GAxSame set, LB5 to LB8 (row 2 of ind) are greyed, because AxisRow then picks
            ' row 1 for every run.
            If DynoMonitor.GAxSame Then
                GrafSet.ButSame.Text = "SAME"
                GrafSet.LB5.BackColor = System.Drawing.Color.LightGray
                GrafSet.LB6.BackColor = System.Drawing.Color.LightGray
                GrafSet.LB7.BackColor = System.Drawing.Color.LightGray
                GrafSet.LB8.BackColor = System.Drawing.Color.LightGray
            Else
                GrafSet.LB5.BackColor = System.Drawing.Color.White
                GrafSet.LB6.BackColor = System.Drawing.Color.White
                GrafSet.LB7.BackColor = System.Drawing.Color.White
                GrafSet.LB8.BackColor = System.Drawing.Color.White
                GrafSet.ButSame.Text = "DIFFERENT"
            End If
            GrafSet.TBAnaTarg.Text = Str(DynoMonitor.GraFilt)
            If DynoMonitor.grafgrid Then GrafSet.Bgraf.Text = "FINE" Else GrafSet.Bgraf.Text = "CORSE"
            If DynoMonitor.AnaGrTop Then GrafSet.ButAnaGraf.Text = "COMBINED" Else GrafSet.ButAnaGraf.Text = "SEPERATE"
            If DynoMonitor.bigsum Then GrafSet.ButBS.Text = "ON" Else GrafSet.ButBS.Text = "OFF"
            If DynoMonitor.G2Last Then GrafSet.But2Last.Text = "YES" Else GrafSet.But2Last.Text = "NO"


            ' AUTO marks a limit that plot leaves to the chart. SetGrafParams reads these boxes
            ' only when the matching manual flag is set.
            If DynoMonitor.GManX Then
                GrafSet.TBX1.Text = DynoMonitor.GRx1
                GrafSet.TBX2.Text = DynoMonitor.GRx2
            Else
                GrafSet.TBX1.Text = "AUTO"
                GrafSet.TBX2.Text = "AUTO"
            End If
            If DynoMonitor.GManY Then
                GrafSet.TBY2.Text = DynoMonitor.GRy2
            Else
                GrafSet.TBY2.Text = "AUTO"
            End If
            If DynoMonitor.GMan2Y Then
                GrafSet.TB2Y2.Text = DynoMonitor.GR2Y2
            Else
                GrafSet.TB2Y2.Text = "AUTO"
            End If

        End If
    End Sub

    Private Sub ButG3_Click(sender As Object, e As EventArgs) Handles ButG3.Click
        Dim openDlg As New OpenFileDialog
        Dim dlgResult As DialogResult
        With openDlg
            .FileName = calfile
            .DefaultExt = "CSV"
            .Filter = "CSV|*.csv"
            .Title = "Pull Data File"
            dlgResult = .ShowDialog()
            If dlgResult = DialogResult.OK Then
                calfile = .FileName
                ButFile.Text = calfile
                ' on2 is set so that SetGrafParams also replots run 2.
                on2 = True
                LoadPulls(3)
            End If
        End With
    End Sub
    Private Sub ButG4_Click(sender As Object, e As EventArgs) Handles ButG4.Click
        Dim openDlg As New OpenFileDialog
        Dim dlgResult As DialogResult
        With openDlg
            .FileName = calfile
            .DefaultExt = "CSV"
            .Filter = "CSV|*.csv"
            .Title = "Pull Data File"
            dlgResult = .ShowDialog()
            If dlgResult = DialogResult.OK Then
                calfile = .FileName
                ButFile.Text = calfile
                on2 = True
                LoadPulls(4)
            End If
        End With
    End Sub

#End Region


#Region " Runs, Plot and Cursor "

    ''' <summary>
    ''' Points and run number of each run slot; slot 1 takes its count from DynoMonitor.points.
    ''' </summary>
    Private runpts(5) As Integer
    Private runnum(5) As String

    ''' <summary>
    ''' Reads the pull file named by calfile, as DynoMonitor writes it, into run slot n and plots it.
    ''' </summary>
    Public Sub LoadPulls(ByVal n As Integer)
        ' The whole file is read at once; a missing file throws here, before any slot data is
        ' changed.
        Dim lines() As String = IO.File.ReadAllLines(calfile)
        Dim row As Integer = 0
        For Each ln As String In lines
            ' Keeps the text after "Run #:" up to the next comma, trimmed; "Run #: 42, A" gives
            ' "42".
            If InStr(ln, "Run #:") Then runnum(n) = Trim(Split(Mid(ln, InStr(ln, "Run #:") + 6), ",")(0))
            If Mid(Trim(ln), 1, 3) = "END" Then Exit For
            Dim f() As String = Split(ln, ",")
            ' A header line starting with "Time," names up to 30 columns and resets their
            ' statistics and the row counter, so a later header restarts the slot's data.
            If Mid(ln, 1, 5) = "Time," Then
                For j = 1 To Math.Min(f.Length, 30)
                    filab(n, j) = Trim(f(j - 1))
                    ' datmin starts high so that any first value lowers it. Datmax starts at 0, so
                    ' a column holding only negative values keeps a maximum of 0 at row 1.
                    Datmax(n, j) = 0 : datmin(n, j) = 1000000000 : indmax(n, j) = 1
                Next
                row = 0
            ElseIf f.Length > 2 AndAlso IsNumeric(f(0)) AndAlso row < 3000 Then
                row += 1
                For j = 1 To Math.Min(f.Length, 30)
                    ' A blank field leaves whatever FileDat already held in that cell and does not
                    ' touch the statistics.
                    If Trim(f(j - 1)) = "" Then Continue For
                    FileDat(n, row, j) = Val(f(j - 1))
                    ' The comparison is strict, so indmax keeps the first row where the maximum
                    ' occurs.
                    If FileDat(n, row, j) > Datmax(n, j) Then Datmax(n, j) = FileDat(n, row, j) : indmax(n, j) = row
                    If FileDat(n, row, j) < datmin(n, j) Then datmin(n, j) = FileDat(n, row, j)
                Next
            End If
        Next
        runpts(n) = row
        Select Case n
            Case 1
                ' plot takes slot 1's count from DynoMonitor.points, so the value is stored there
                ' as well.
                DynoMonitor.points = row
                LData1.Text = calfile
                Lrun1.Text = runnum(1)
                on1 = True
            Case 2
                Lrun2.Text = runnum(2)
        End Select
        plot(n)
    End Sub

    ''' <summary>
    ''' Running average over GraFilt points ending at row i; GraFilt 0 leaves the value as it is.
    ''' </summary>
    Private Function Filt(ByVal n As Integer, ByVal i As Integer, ByVal c As Integer) As Double
        ' The window is GraFilt rows ending at row i, cut off at row 1, and a GraFilt of 0 counts
        ' as 1. With GraFilt 4 and i 2, first is 1, and the result averages rows 1 and 2.
        Dim first As Integer = Math.Max(1, i - Math.Max(DynoMonitor.GraFilt, 1) + 1)
        Dim sum As Double = 0
        For k = first To i
            sum += FileDat(n, k, c)
        Next
        ' For any i of 1 or more the divisor is at least 1, so the division never divides by zero.
        Return sum / (i - first + 1)
    End Function

    ''' <summary>
    ''' The row of ind that picks run n's columns: row 1 for the current run, row 2 for the others
    ''' unless GAxSame or row 2 was never set.
    ''' </summary>
    Private Function AxisRow(ByVal n As Integer) As Integer
        ' ind(2, 1) is 0 before SetGrafParams fills row 2, or when LB5 has no selection.
        Return If(n = 1 Or DynoMonitor.GAxSame Or ind(2, 1) = 0, 1, 2)
    End Function

    ''' <summary>
    ''' Draws run n with the columns chosen in ind: Y1 and Y2 on Chart1 (Y2 on the secondary axis),
    ''' Y3 on Chart2 with the TARGET line, all three on Chart3 when AnaGrTop.
    ''' </summary>
    Public Sub plot(ByVal n As Integer)
        Dim r As Integer = AxisRow(n)
        Dim cx As Integer = ind(r, 1), c1 As Integer = ind(r, 2), c2 As Integer = ind(r, 3), c3 As Integer = ind(r, 4)
        ' Slot 1's length comes from DynoMonitor.points, so a run that DynoMonitor fills directly
        ' plots at its own length; runpts(1) is then brought into line.
        Dim cnt As Integer = If(n = 1, DynoMonitor.points, runpts(n))
        runpts(n) = cnt
        ' Each slot owns fixed series. Slot 3, for example, uses Chart1 series 4 and 5, Chart2
        ' series 2, and Chart3 series 6 to 8. Chart2 series 4 and Chart3 series 12 are kept for
        ' the target line.
        Dim curves() As DataVisualization.Charting.Series = {Chart1.Series(2 * n - 2), Chart1.Series(2 * n - 1), Chart2.Series(n - 1),
            Chart3.Series(3 * n - 3), Chart3.Series(3 * n - 2), Chart3.Series(3 * n - 1)}
        For Each sr In curves
            sr.Points.Clear()
        Next
        For i = 1 To cnt
            Dim x As Double = FileDat(n, i, cx)
            ' Both the separate charts and the combined Chart3 are filled on every plot, so either
            ' layout shows current data.
            curves(0).Points.AddXY(x, Filt(n, i, c1)) : curves(3).Points.AddXY(x, Filt(n, i, c1))
            curves(1).Points.AddXY(x, Filt(n, i, c2)) : curves(4).Points.AddXY(x, Filt(n, i, c2))
            curves(2).Points.AddXY(x, Filt(n, i, c3)) : curves(5).Points.AddXY(x, Filt(n, i, c3))
        Next

        ' The X range follows the manual limits, or widens to hold every run plotted so far.
        Dim lo As Double = datmin(n, cx), hi As Double = Datmax(n, cx)
        ' A later run widens the range already on Chart1. The test Maximum > 1 skips an axis that
        ' still holds a 0 to 1 range.
        If n > 1 AndAlso Chart1.ChartAreas(0).AxisX.Maximum > 1 Then
            lo = Math.Min(lo, Chart1.ChartAreas(0).AxisX.Minimum) : hi = Math.Max(hi, Chart1.ChartAreas(0).AxisX.Maximum)
        End If
        If DynoMonitor.GManX Then lo = DynoMonitor.GRx1 : hi = DynoMonitor.GRx2
        ' An empty run or a flat X column gets a width of 1; lo 0 with hi 0 becomes 0 to 1.
        If cnt = 0 Or hi <= lo Then hi = lo + 1
        For Each ca In {Chart1.ChartAreas(0), Chart2.ChartAreas(0), Chart3.ChartAreas(0)}
            ca.AxisX.Minimum = lo : ca.AxisX.Maximum = hi
            ' Grid lines fall every 1/20 of the range when grafgrid is set, otherwise every 1/5; a
            ' 0 to 5000 range gives 250 or 1000.
            ca.AxisX.Interval = (hi - lo) / If(DynoMonitor.grafgrid, 20, 5)
            ' Setting the maximum to NaN hands it back to the chart's automatic scaling.
            ca.AxisY.Maximum = If(DynoMonitor.GManY, DynoMonitor.GRy2, Double.NaN)
            ca.AxisY2.Maximum = If(DynoMonitor.GMan2Y, DynoMonitor.GR2Y2, Double.NaN)
        Next
        ' The anamin and anamax arrays are indexed from 0, so column c3 uses entry c3-1.
        Chart2.ChartAreas(0).AxisY.Minimum = DynoMonitor.anamin(c3 - 1) : Chart2.ChartAreas(0).AxisY.Maximum = DynoMonitor.anamax(c3 - 1)
        For Each sr In {Chart2.Series(4), Chart3.Series(12)}
            sr.Points.Clear()
            ' The target line is drawn as two points spanning the current X range.
            sr.Points.AddXY(lo, DynoMonitor.GrAnaTarg) : sr.Points.AddXY(hi, DynoMonitor.GrAnaTarg)
        Next

        Chart3.Visible = DynoMonitor.AnaGrTop
        Chart1.Visible = Not DynoMonitor.AnaGrTop
        Chart2.Visible = Not DynoMonitor.AnaGrTop

        ' Axis names and the run's statistics: maximum of each curve and where it occurs.
        Dim m1 As String = Datmax(n, c1).ToString("N1"), a1 As String = FileDat(n, indmax(n, c1), cx).ToString("N0")
        Dim m2 As String = Datmax(n, c2).ToString("N1"), a2 As String = FileDat(n, indmax(n, c2), cx).ToString("N0")
        ' Slots 1 and 2 fill their own axis and peak labels. Slots 3 and 4 report only the peak of
        ' the second Y column, on Panel3.
        Select Case n
            Case 1
                Lax1.Text = filab(1, cx) : LAX13.Text = filab(1, cx)
                LaxY11.Text = filab(1, c1) : LAXY12.Text = filab(1, c1)
                LaxY21.Text = filab(1, c2) : LAXY22.Text = filab(1, c2)
                Lana1.Text = filab(1, c3)
                LLM1.Text = filab(1, c1) : LM1.Text = m1 : LY1.Text = a1
                LLM2.Text = filab(1, c2) : LM2.Text = m2 : LY2.Text = a2
                LBigMax1.Text = "Run " & Lrun1.Text & "  Max " & filab(1, c2) & ": " & m2
                LBigMax1.Visible = DynoMonitor.bigsum
            Case 2
                LAX2.Text = filab(2, cx) : LAX23.Text = filab(2, cx)
                Lana2.Text = filab(2, c3)
                LLM12.Text = filab(2, c1) : LM12.Text = m1 : LY12.Text = a1
                LLM22.Text = filab(2, c2) : LM22.Text = m2 : LY22.Text = a2
                LBigMax2.Text = "Run " & Lrun2.Text & "  Max " & filab(2, c2) & ": " & m2
                LBigMax2.Visible = DynoMonitor.bigsum
                Panel2.Show()
            Case 3
                llm123.Text = "Run " & runnum(3) & " " & filab(3, c2) : lm123.Text = m2 : ly123.Text = a2
                Panel3.Show()
            Case 4
                llm223.Text = "Run " & runnum(4) & " " & filab(4, c2) : lm223.Text = m2 : ly223.Text = a2
                Panel3.Show()
        End Select
    End Sub

    ''' <summary>
    ''' The cursor: a click sets xmark to its share of the X axis; Nothing keeps xmark. Each shown
    ''' run's X at the cursor and its averaged Y values go into the cursor labels.
    ''' </summary>
    Public Sub Chrt1Stats(ByVal e As MouseEventArgs)
        ' Uses the X axis of whichever layout is currently shown.
        Dim ax = If(DynoMonitor.AnaGrTop, Chart3, Chart1).ChartAreas(0).AxisX
        ' xmark is stored as a fraction of the axis, so the cursor keeps its share of the width
        ' when the range changes. A click at 3000 on a 1000 to 5000 axis gives 0.5.
        If e IsNot Nothing Then xmark = (ax.PixelPositionToValue(e.X) - ax.Minimum) / (ax.Maximum - ax.Minimum)
        If xmark < 0 Then xmark = 0
        If xmark > 1 Then xmark = 1
        Dim xv As Double = ax.Minimum + xmark * (ax.Maximum - ax.Minimum)
        For Each ca In {Chart1.ChartAreas(0), Chart2.ChartAreas(0), Chart3.ChartAreas(0)}
            ca.CursorX.Position = xv
        Next
        ' Invalidate repaints the charts so the moved cursor shows.
        Chart1.Invalidate() : Chart2.Invalidate() : Chart3.Invalidate()
        LabX.Text = filab(1, ind(1, 1)) : LabY1.Text = filab(1, ind(1, 2))
        Laby2.Text = filab(1, ind(1, 3)) : LaY3.Text = filab(1, ind(1, 4))
        Dim outs(,) As Label = {{LX1, Ly11, Lz1, Lw1}, {LX2, Ly21, Lz2, Lw2}}
        For n = 1 To 2
            ' Run 2 is read only when a second file is loaded; slots 3 and 4 get no cursor values.
            If n = 2 And (Not on2 Or runpts(2) = 0) Then Exit For
            Dim r As Integer = AxisRow(n)
            ' Finds the row whose X is nearest the cursor by a linear search, and a tie keeps the
            ' earlier row.
            Dim best As Integer = 1
            For i = 1 To runpts(n)
                If Math.Abs(FileDat(n, i, ind(r, 1)) - xv) < Math.Abs(FileDat(n, best, ind(r, 1)) - xv) Then best = i
            Next
            For c = 0 To 3
                ' Column 0 shows the raw X value, and the others show the same filtered Y values
                ' that plot drew.
                outs(n - 1, c).Text = If(c = 0, FileDat(n, best, ind(r, 1)), Filt(n, best, ind(r, c + 1))).ToString("N1")
            Next
        Next
    End Sub

    ''' <summary>
    ''' Hides the graph and keeps its place and size for the calibration file and the next start.
    ''' </summary>
    Public Sub exitgraf()
        DynoMonitor.GrafTop = Top
        DynoMonitor.GrafLeft = Left
        DynoMonitor.GrafWidth = Width
        DynoMonitor.GrafHeight = Height
        Hide()
    End Sub

    ''' <summary>
    ''' DynoMonitor keeps one instance of this form, so closing only hides it.
    ''' </summary>
    Private Sub FComp_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        ' Cancelling the close keeps the loaded runs and the chart series for the next Show.
        e.Cancel = True
        exitgraf()
    End Sub

    Private Sub ButGrafExit_Click(sender As Object, e As EventArgs) Handles ButGrafExit.Click
        exitgraf()
    End Sub

    Private Sub Chart1_MouseDown(sender As Object, e As MouseEventArgs) Handles Chart1.MouseDown, Chart3.MouseDown
        Chrt1Stats(e)
    End Sub

    ''' <summary>
    ''' Asks for a pull file as ButG3 does; returns False when the dialog is cancelled.
    ''' </summary>
    Private Function PickPull() As Boolean
        ' Using disposes the dialog, and calfile changes only on OK.
        Using openDlg As New OpenFileDialog With {.FileName = calfile, .DefaultExt = "CSV", .Filter = "CSV|*.csv", .Title = "Pull Data File"}
            If openDlg.ShowDialog() <> DialogResult.OK Then Return False
            calfile = openDlg.FileName
        End Using
        Return True
    End Function

    Private Sub ButFile_Click(sender As Object, e As EventArgs) Handles ButFile.Click
        If Not PickPull() Then Exit Sub
        ButFile.Text = calfile
        on2 = True
        ' On OK the file goes into slot 2, which on2 then lets SetGrafParams replot.
        LoadPulls(2)
    End Sub

    Private Sub LData1_Click(sender As Object, e As EventArgs) Handles LData1.Click
        ' Slot 1 loading also sets on1 and DynoMonitor.points inside LoadPulls.
        If PickPull() Then LoadPulls(1)
    End Sub

    ''' <summary>
    ''' The form as it shows on the screen, saved as a JPG where the dialog says; returns the file.
    ''' </summary>
    Private Function SaveJpg() As String
        ' Captures from the form's outer corner at its full size, so the title bar and borders are
        ' included, unlike the offset capture in BtPrint_Click.
        Dim bm As New Bitmap(Width, Height)
        Using g As Graphics = Graphics.FromImage(bm)
            g.CopyFromScreen(Bounds.Location.X, Bounds.Location.Y, 0, 0, bm.Size)
        End Using
        Using dlg As New SaveFileDialog With {.FileName = "DynoGraf.JPG", .DefaultExt = "JPG", .Filter = "JPG|*.jpg", .Title = "Save Graph Picture"}
            ' An empty string tells callers that the dialog was cancelled.
            If dlg.ShowDialog() <> DialogResult.OK Then Return ""
            bm.Save(dlg.FileName, Imaging.ImageFormat.Jpeg)
            Return dlg.FileName
        End Using
    End Function

    Private Sub ButPrint_Click(sender As Object, e As EventArgs) Handles ButPrint.Click
        SaveJpg()
    End Sub

    ''' <summary>
    ''' The report: the JPG of the form and, beside it, a CSV that Excel opens with each shown run's
    ''' statistics and its plotted columns.
    ''' </summary>
    Private Sub ButRep_Click(sender As Object, e As EventArgs) Handles ButRep.Click
        Dim jpg As String = SaveJpg()
        If jpg = "" Then Exit Sub
        ' The CSV takes the JPG's path with the extension changed, so Graf.jpg gives Graf.CSV
        ' beside it.
        Using rep As New IO.StreamWriter(IO.Path.ChangeExtension(jpg, "CSV"))
            rep.WriteLine(Tbtit.Text & "," & LID.Text & ",Picture: " & jpg)
            For n = 1 To 4
                ' Slots that were never loaded have 0 points and are left out.
                If runpts(n) = 0 Then Continue For
                Dim r As Integer = AxisRow(n)
                rep.WriteLine()
                rep.WriteLine("Run " & If(n = 1, Lrun1.Text, runnum(n)) & ",Points," & runpts(n))
                For c = 1 To 4
                    Dim col As Integer = ind(r, c)
                    ' Writes one line per plotted column, the X column included, giving its peak
                    ' and the X value at the peak's row.
                    rep.WriteLine("Max " & filab(n, col) & "," & Datmax(n, col) & ",at " & filab(n, ind(r, 1)) & "," & FileDat(n, indmax(n, col), ind(r, 1)))
                Next
                rep.WriteLine(filab(n, ind(r, 1)) & "," & filab(n, ind(r, 2)) & "," & filab(n, ind(r, 3)) & "," & filab(n, ind(r, 4)))
                For i = 1 To runpts(n)
                    ' Data rows hold the raw X value and the same filtered Y values that the
                    ' charts show.
                    rep.WriteLine(FileDat(n, i, ind(r, 1)) & "," & Filt(n, i, ind(r, 2)) & "," & Filt(n, i, ind(r, 3)) & "," & Filt(n, i, ind(r, 4)))
                Next
            Next
        End Using
    End Sub

#End Region

End Class
