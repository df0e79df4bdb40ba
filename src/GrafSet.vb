''' <summary>
''' A settings window for graph display in which each button flips one flag held on DynoMonitor, or
''' steps one counter, and then relabels itself to show the new state. Nothing is redrawn here.
''' Button3 raises SetGraf so that a subscriber can apply the settings. Button4 and the close box
''' only hide the form, so the same instance and its captions persist between showings.
''' </summary>
Public Class GrafSet


    '======================EVENT========================================
    Public Event SetGraf()

    Private Sub Button3_Click(sender As System.Object, e As System.EventArgs) Handles Button3.Click
        ' Only raises the event. This form applies nothing itself, so if no handler is subscribed
        ' the click has no visible effect.
        RaiseEvent SetGraf()
    End Sub

    Private Sub Button4_Click(sender As System.Object, e As System.EventArgs) Handles Button4.Click
        Me.Hide()
    End Sub

    Private Sub Bgraf_Click(sender As System.Object, e As System.EventArgs) Handles Bgraf.Click
        ' The flag is toggled first and the caption is then read from the new value, so the text
        ' always names the state now in effect. Every toggle below follows this order.
        DynoMonitor.grafgrid = Not DynoMonitor.grafgrid
        If DynoMonitor.grafgrid Then
            Bgraf.Text = "FINE"
        Else
            Bgraf.Text = "CORSE"
        End If
    End Sub

    Private Sub ButAnaGraf_Click(sender As System.Object, e As System.EventArgs) Handles ButAnaGraf.Click
        DynoMonitor.AnaGrTop = Not DynoMonitor.AnaGrTop
        If DynoMonitor.AnaGrTop Then
            ButAnaGraf.Text = "COMBINED"
        Else
            ButAnaGraf.Text = "SEPERATE"
        End If

    End Sub

    Private Sub ButBS_Click(sender As System.Object, e As System.EventArgs) Handles ButBS.Click
        DynoMonitor.bigsum = Not DynoMonitor.bigsum
        If DynoMonitor.bigsum Then
            ButBS.Text = "ON"
        Else
            ButBS.Text = "OFF"
        End If
    End Sub

    Private Sub ButSame_Click(sender As System.Object, e As System.EventArgs) Handles ButSame.Click
        ' LB5 to LB8 turn light grey under SAME and white under DIFFERENT, so their colour tracks
        ' GAxSame.
        DynoMonitor.GAxSame = Not DynoMonitor.GAxSame
        If DynoMonitor.GAxSame Then
            ButSame.Text = "SAME"
            LB5.BackColor = Color.LightGray
            LB6.BackColor = Color.LightGray
            LB7.BackColor = Color.LightGray
            LB8.BackColor = Color.LightGray
        Else
            ButSame.Text = "DIFFERENT"
            LB5.BackColor = Color.White
            LB6.BackColor = Color.White
            LB7.BackColor = Color.White
            LB8.BackColor = Color.White

        End If

    End Sub

    Private Sub But2Last_Click(sender As System.Object, e As System.EventArgs) Handles But2Last.Click
        DynoMonitor.G2Last = Not DynoMonitor.G2Last
        If DynoMonitor.G2Last Then
            But2Last.Text = "YES"
        Else
            But2Last.Text = "NO"
        End If

    End Sub

    Private Sub ButXA_Click(sender As System.Object, e As System.EventArgs) Handles ButXA.Click
        ' Turning manual mode on shows the stored GRx1 and GRx2 in the boxes. Turning it off
        ' overwrites both boxes with AUTO, so whatever was typed there is not kept on screen.
        DynoMonitor.GManX = Not DynoMonitor.GManX
        If DynoMonitor.GManX Then
            TBX1.Text = DynoMonitor.GRx1
            TBX2.Text = DynoMonitor.GRx2
        Else
            TBX1.Text = "AUTO"
            TBX2.Text = "AUTO"
        End If

    End Sub

    Private Sub ButYA_Click(sender As System.Object, e As System.EventArgs) Handles ButYA.Click
        ' Only the upper Y box is refreshed here, unlike the X toggle, which sets both limits.
        DynoMonitor.GManY = Not DynoMonitor.GManY
        If DynoMonitor.GManY Then
            TBY2.Text = DynoMonitor.GRy2
        Else
            TBY2.Text = "AUTO"
        End If

    End Sub

    Private Sub ButY2A_Click(sender As System.Object, e As System.EventArgs) Handles ButY2A.Click
        DynoMonitor.GMan2Y = Not DynoMonitor.GMan2Y
        If DynoMonitor.GMan2Y Then
            TB2Y2.Text = DynoMonitor.GR2Y2
        Else
            TB2Y2.Text = "AUTO"
        End If
    End Sub

    Private Sub ButBaCol_Click(sender As System.Object, e As System.EventArgs) Handles ButBaCol.Click
        ' Cycles GBaCol through 0 to 4. From 4 the increment gives 5, which wraps to 0. ColGrafBak
        ' is therefore indexed only at 0 to 4 and needs at least five entries.
        DynoMonitor.GBaCol = DynoMonitor.GBaCol + 1
        If DynoMonitor.GBaCol >= 5 Then
            DynoMonitor.GBaCol = 0
        End If
        ButBaCol.BackColor = DynoMonitor.ColGrafBak(DynoMonitor.GBaCol)

    End Sub
    ''' <summary>
    ''' Closing is cancelled and the form only hidden, so this one instance and its control values
    ''' survive to be shown again.
    ''' </summary>
    Private Sub GrafSet_FormClosing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        e.Cancel = True
        Me.Hide()

    End Sub

    Private Sub BACGraf_Click(sender As System.Object, e As System.EventArgs) Handles BACGraf.Click
        DynoMonitor.AutoCloseGraf = Not DynoMonitor.AutoCloseGraf
        If DynoMonitor.AutoCloseGraf Then
            BACGraf.Text = "YES"
        Else
            BACGraf.Text = "NO"
        End If

    End Sub

End Class
