''' <summary>
''' A form whose buttons only report the user's choice: open and save raise events for whatever
''' handles them, and cancel just hides the form.
''' </summary>
Public Class FOBD

    ' Events 
    Public Event OBDOpen()
    Public Event OBDFoff()

    Private Sub Bopen_Click(sender As System.Object, e As System.EventArgs) Handles Bopen.Click
        RaiseEvent OBDOpen()
    End Sub

    '//////////////   Abort  ////////////////////////////////////////
    Private Sub Bcansel_Click(sender As System.Object, e As System.EventArgs) Handles Bcansel.Click
        ' Hide leaves the form undisposed and raises no event, so the owner can show it again.
        Me.Hide()
    End Sub

    '//////////////////////   Save   \\\\\\\\\\\\\\\\\\\\\\\\\\\\\
    Private Sub Bsave_Click(sender As System.Object, e As System.EventArgs) Handles Bsave.Click
        ' The form saves nothing itself; saving happens only where OBDFoff is handled.
        RaiseEvent OBDFoff()
    End Sub

End Class
