''' <summary>
''' A form that passes its button clicks, its text edits and its channel selection to subscribing
''' code by raising parameterless events, and does none of that work itself. The TBEngInert and TBgr
''' text boxes both raise the same EIchanged event. Its two colour buttons step shared indices on
''' DynoMonitor and show the chosen colour on the button.
''' </summary>
Public Class Cals
    Event setcal()
    Event OpenCC()
    Event EIchanged()
    Event ChanChange()
    Event autofrict()
    Event Calcode()
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Me.Hide()
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        RaiseEvent setcal()
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        RaiseEvent OpenCC()
    End Sub

    Private Sub TBEngInert_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TBEngInert.TextChanged
        RaiseEvent EIchanged()
    End Sub

    Private Sub TBgr_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TBgr.TextChanged
        RaiseEvent EIchanged()
    End Sub

    Private Sub ButAF_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButAF.Click
        RaiseEvent autofrict()
    End Sub
    Private Sub Cals_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Cancelling the close and hiding the form keeps this instance alive, so event subscribers
        ' stay attached and the form can be shown again with its values intact.
        e.Cancel = True
        Me.Hide()
    End Sub
    Private Sub ChaName_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChaName.SelectedIndexChanged
        RaiseEvent ChanChange()
    End Sub


    Private Sub ButCalEnab_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButCalEnab.Click
        RaiseEvent Calcode()
    End Sub

    Private Sub ButColSkin_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButColSkin.Click
        DynoMonitor.Cskin = DynoMonitor.Cskin + 1
        ' The index cycles 0 to 4, provided it starts in that range: a click at 4 gives 5, which
        ' wraps to 0.
        If DynoMonitor.Cskin = 5 Then DynoMonitor.Cskin = 0
        ButColSkin.BackColor = DynoMonitor.ColSkin(DynoMonitor.Cskin)
    End Sub

    Private Sub ButColGage_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButColGage.Click
        DynoMonitor.cgage = DynoMonitor.cgage + 1
        ' The gauge colour index wraps from 4 back to 0 in the same way.
        If DynoMonitor.cgage = 5 Then DynoMonitor.cgage = 0
        ButColGage.BackColor = DynoMonitor.ColGage(DynoMonitor.cgage)
    End Sub
End Class
