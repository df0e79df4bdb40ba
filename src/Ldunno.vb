''' <summary>
''' Cancel only hides the window, while Set raises setSel and leaves the response to subscribers.
''' </summary>
Public Class Ldunno
    Private Sub ButCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButCancel.Click
        Me.Hide()
    End Sub
    Public Event setSel()

    Private Sub BSet_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BSet.Click
        ' The window stays visible after raising setSel, since nothing here hides it.
        RaiseEvent setSel()
    End Sub
End Class
