''' <summary>
''' A chart form that raises QuitInst when either of its two charts is clicked, leaving the response
''' to whatever handles that event.
''' </summary>
Public Class Fgraf

    Public Event QuitInst()

    Private Sub Fgraf_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub
    Private Sub Chart1_Click(sender As Object, e As EventArgs) Handles Chart1.Click
        RaiseEvent QuitInst()
    End Sub
    Private Sub Chart2_Click(sender As Object, e As EventArgs) Handles Chart2.Click
        RaiseEvent QuitInst()
    End Sub
End Class
