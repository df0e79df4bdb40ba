Public Class FTun

    Public Event closeTune()

    ''' <summary>
    ''' Called on every controller frame while the window is shown: engine speed, engine torque,
    ''' power, load and AFR, each named by its channel label.
    ''' </summary>
    Public Sub main()
        Dim chans() As Integer = {2, 6, 7, 9, 10}
        Dim labs() As Label = {LSpeed, LTorq, LPow, LLoad, LAFR}
        Dim boxes() As TextBox = {TBSpeed, TBTorq, TBPow, TBLoad, TBAFR}
        For n = 0 To 4
            labs(n).Text = DynoMonitor.Analab(chans(n)) & " (" & DynoMonitor.Anaunit(chans(n)) & ")"
            boxes(n).Text = analog(chans(n)).ToString(DynoMonitor.anadec(chans(n)))
        Next
    End Sub

    Private Sub ButClose_Click(sender As System.Object, e As System.EventArgs) Handles ButClose.Click
        RaiseEvent closeTune()
    End Sub

End Class
