Imports System.Drawing.Printing

Partial Public Class FComp
    Inherits System.Windows.Forms.Form

#Region " Calibration Graph "

    ''' <summary>
    ''' Runs when the settings dialog raises SetGraf. List indexes are zero-based, so ind holds
    ''' 1-based choices, and only row 1 also goes to the shared X and Y1 to Y3 settings.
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
        ' Val gives 0 for non-numeric text, and the filter is then held to 0 through 10.
        DynoMonitor.GraFilt = Val(GrafSet.TBAnaTarg.Text)
        If DynoMonitor.GraFilt < 0 Then DynoMonitor.GraFilt = 0
        If DynoMonitor.GraFilt > 10 Then DynoMonitor.GraFilt = 10
        If DynoMonitor.GManX Then
            DynoMonitor.GRx1 = Val(GrafSet.TBX1.Text)
            DynoMonitor.GRx2 = Val(GrafSet.TBX2.Text)
            ' A manual X range must rise, so entering 50 and 40 gives 50 to 51.
            If DynoMonitor.GRx1 >= DynoMonitor.GRx2 Then DynoMonitor.GRx2 = DynoMonitor.GRx1 + 1
        End If
        If DynoMonitor.GManY Then
            DynoMonitor.GRy2 = Val(GrafSet.TBY2.Text)
        End If
        If DynoMonitor.GMan2Y Then
            DynoMonitor.GR2Y2 = Val(GrafSet.TB2Y2.Text)
        End If
        ' Plots are redrawn before line width and GrAnaTarg are read below, so those two take
        ' effect on a later plot. The second plot is drawn only once a comparison file has been
        ' loaded.
        If ready Then plot(1)
        If ready And on2 Then plot(2)
        DynoMonitor.GLineW = Val(GrafSet.TBLineThk.Text)
        If DynoMonitor.GLineW > 5 Then DynoMonitor.GLineW = 5
        If DynoMonitor.GLineW < 1 Then DynoMonitor.GLineW = 1
        DynoMonitor.GrAnaTarg = Val(GrafSet.TBAnaT.Text)
        GrafSet.Hide()
    End Sub
    Private Sub Button1_Click_1(sender As Object, e As EventArgs) Handles BtPrint.Click

        Dim printg As Graphics = Nothing
        Dim printb As Bitmap
        Dim printp As Point
        ' The capture is the form less 12 px wide and 24 px high, offset by the same amounts from
        ' its top-left corner, so a 1000x700 form gives 988x676.
        printb = New Bitmap(Me.Width - 12, Me.Height - 24)
        printp = Me.Bounds.Location
        printg = Graphics.FromImage(printb)
        printg.CopyFromScreen(printp.X + 12, printp.Y + 24, 0, 0, printb.Size)
        Dim myPrintDialog As New PrintDialog()
        ' Scaled to 88% for the landscape page, so 988x676 becomes 869x595. PrintPage reads
        ' prtfoto, so it must be set before Print.
        prtfoto = New Bitmap(printb, CInt(printb.Width * 0.88), CInt(printb.Height * 0.88))
        prntDoc.DefaultPageSettings.Landscape = True
        myPrintDialog.Document = prntDoc
        Dim result As DialogResult = myPrintDialog.ShowDialog()
        If result = result.OK Then
            prntDoc.Print()
        End If
    End Sub

    Private Sub prntDoc_PrintPage(sender As Object, e As PrintPageEventArgs) Handles prntDoc.PrintPage
        e.Graphics.DrawImage(prtfoto, 0, 0)
    End Sub

    ''' <summary>
    ''' Toggles the settings dialog. Hiding it here takes back only the filter and manual X range;
    ''' axis lists, Y limits and line width are applied only through SetGraf.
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
            ' With shared axes the second row of axis lists is greyed.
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


            ' Manual fields are read back only when the matching flag is set, so AUTO text is
            ' never parsed.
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
                ' Enables the second plot and keeps the file so the next dialog starts from it.
                ' This loads slot 3, ButG4 loads slot 4.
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


End Class
