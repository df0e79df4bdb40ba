''' <summary>
''' Turns each of its five button clicks into a matching parameterless event and does no other work.
''' The DynoMonitor form handles SetCC and Burn, reading this form's text boxes and check boxes
''' directly when it builds and sends the calibration block.
''' </summary>
Public Class ContCals

    Public Event CalSet()
    Public Event CTare()
    Public Event SetCC()
    Public Event Burn()
    Public Event CCExit()

    Private Sub ButCalSet_Click(sender As System.Object, e As System.EventArgs) Handles ButCalSet.Click
        RaiseEvent CalSet()
    End Sub

    Private Sub ButTare_Click(sender As System.Object, e As System.EventArgs) Handles ButTare.Click
        RaiseEvent CTare()
    End Sub

    Private Sub ButSetCC_Click(sender As System.Object, e As System.EventArgs) Handles ButSetCC.Click
        RaiseEvent SetCC()
    End Sub

    Private Sub ButBurn_Click(sender As System.Object, e As System.EventArgs) Handles ButBurn.Click
        RaiseEvent Burn()
    End Sub

    Private Sub ButExit_Click(sender As System.Object, e As System.EventArgs) Handles ButExit.Click
        RaiseEvent CCExit()
    End Sub

End Class
