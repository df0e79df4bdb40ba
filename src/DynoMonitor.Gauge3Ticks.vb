' Gage3's face is redrawn by swapping in a background image chosen by cgage, then painting minor
' and major ticks along a half-ellipse and labelling each major tick with a scaled value. The
' per-channel arrays are indexed by g3CH. The second routine writes "V" to the serial port when it
' is open, then calls Display.
Imports System.IO.Ports

Partial Public Class DynoMonitor
    Inherits System.Windows.Forms.Form

    '--------------Gage 2----------------

    Private Sub Gage3_Ticks()
        Dim gagecenter As Point 'gage 2
        Dim gagewidth As Integer
        Dim gageheight As Integer
        Dim MajTix As Pen

        Dim dy As Integer

        Dim cPoint As Point
        Dim lblsize As Integer
        Dim MajTLoc As Point
        Dim MajTLocI As Point

        gagewidth = Gage3.Width * 1.37
        gageheight = Gage3.Height * 2 * 1.37

        MajTix = New Pen(Brushes.Black, 3)

        ' These fixed sizes replace the values computed just above. The centre lands at X=279 and
        ' Y=287, since 0.77*373 is rounded to an integer.
        gagewidth = 279
        gageheight = 373

        gagecenter.X = gagewidth
        gagecenter.Y = 0.77 * gageheight

        Dim oldFace As Image = Gage3.Image
        Select Case cgage
            Case 0
                Gage3.Image = My.Resources.Gage_2
            Case 1
                Gage3.Image = My.Resources.Gage_2b
            Case 2
                Gage3.Image = My.Resources.Gage_2g
            Case 3
                Gage3.Image = My.Resources.Gage_2r
            Case 4
                Gage3.Image = My.Resources.Gage_2y
        End Select
        ' The old face is disposed only when a different image object was assigned, so the face
        ' being drawn on is never disposed.
        If oldFace IsNot Gage3.Image Then oldFace.Dispose()

        Using g As Graphics = Graphics.FromImage(Gage3.Image), lblFont As New Font("Arial", 20, FontStyle.Bold), lblBrush As New SolidBrush(Color.Black)
            'Minor Ticks
            For ix = 0 To 100 + 50 / (anaMajTix(g3CH) * anaMinTix(g3CH)) Step 100 / (anaMajTix(g3CH) * anaMinTix(g3CH))
                cPoint.X = gagecenter.X - 0.9 * gagewidth * Math.Cos(Math.PI * ix / 100)
                cPoint.Y = gagecenter.Y - 0.67 * gageheight * Math.Sin(Math.PI * ix / 100)
                MajTLoc.X = gagecenter.X - 0.95 * gagewidth * Math.Cos(Math.PI * ix / 100)
                MajTLoc.Y = gagecenter.Y - 0.72 * gageheight * Math.Sin(Math.PI * ix / 100)

                g.DrawLine(Pens.Black, cPoint, MajTLoc)

            Next

            For ix = 0 To 100 + 50 / anaMajTix(g3CH) Step 100 / anaMajTix(g3CH)

                ' The end labels are raised by 26 pixels (0.07*373). Testing ix > 99.5 catches the
                ' last tick despite rounding.
                If ix = 0 Or ix > 99.5 Then
                    dy = 0.07 * gageheight
                Else
                    dy = 0
                End If

                cPoint.X = gagecenter.X - 0.85 * gagewidth * Math.Cos(Math.PI * ix / 100)
                cPoint.Y = gagecenter.Y - 0.62 * gageheight * Math.Sin(Math.PI * ix / 100)
                MajTLoc.X = gagecenter.X - 0.95 * gagewidth * Math.Cos(Math.PI * ix / 100)
                MajTLoc.Y = gagecenter.Y - 0.72 * gageheight * Math.Sin(Math.PI * ix / 100)
                g.DrawLine(MajTix, cPoint, MajTLoc)

                ' The measured width shifts each label left so it sits roughly centred on its
                ' tick.
                lblsize = g.MeasureString(Str(ix * anamax(g3CH) / 100), lblFont).Width
                MajTLocI.X = gagecenter.X - 0.78 * gagewidth * Math.Cos(Math.PI * ix / 100) - 0.1 * gagewidth - lblsize * 0.92 * 0.28
                MajTLocI.Y = gagecenter.Y - 0.63 * gageheight * Math.Sin(Math.PI * ix / 100) - dy

                ' The label is ix*anamax/100, so ix 50 with an anamax of 200 shows 100.
                g.DrawString((ix * anamax(g3CH) / 100).ToString(anadec(g3CH)), lblFont, lblBrush, MajTLocI)
            Next

        End Using
        MajTix.Dispose()

    End Sub

    Private Sub timeout()

        ' Display runs even when nothing was sent.
        If COMport.IsOpen Then
            COMport.Write("V")
        End If

        Console.WriteLine("Senvding Verbose Comand.")

        Display()

    End Sub

End Class
