''' <summary>
''' A form that turns the fields speed1, speedC2 and speedco into displayed values and a chosen
''' factor. Callers set those fields and then call main, which fills the text boxes. ButSet picks a
''' factor based on the checked radio button, stores it in grs, raises setgr and hides the form, so
''' setgr handlers should read grs.
''' </summary>
Public Class GearRatio

    Public Event setgr()
    Public grs As Double
    Public speed1 As Integer
    Public speedC2 As Integer
    Public speedco As Integer
    Public Sub main()
        ' Val returns 0 for non-numeric text, so the RPM box then shows 0.
        TBRPM.Text = Str(Int(speed1 * Val(TBFact.Text)))
        If speed1 > 1 Then
            If RadioButton1.Checked = True Then
                ' Int of the scaled quotient, divided by 100, truncates to two decimals, for
                ' example speed1 = 300 gives 333 / 100 = 3.33, matching ButSet's 1000 / speed1.
                TBRat.Text = Str(Int(100000 / speed1) / 100)
            End If
            If RadioButton2.Checked = True Then
                TBRat.Text = Str(Int(200000 / speed1) / 100)
            End If
            If RadioButton3.Checked = True Then
                TBRat.Text = Str(Int(400000 / speed1) / 100)
            End If
            If RadioButton4.Checked = True Then
                TBRat.Text = Str(Int(600000 / speed1) / 100)
            End If
            If RadioButton5.Checked = True Then
                TBRat.Text = Str(Int(800000 / speed1) / 100)
            End If
        End If
        If speedC2 <> 0 Then
            TBRPM2.Text = speedC2
            If speed1 <> 0 Then
                ' With speedC2 = 150 and speed1 = 300, this shows 0.5.
                TBF2.Text = Int(speedC2 * 100 / speed1) / 100
            End If
        End If
        If speedco <> 0 Then
            TbRPMo.Text = speedco
            If speed1 <> 0 Then
                TBFo.Text = Int(speedco * 100 / speed1) / 100
            End If
        End If
    End Sub
    Private Sub ButSet_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButSet.Click
        ' Raising speed1 to 1 prevents division by zero below and also changes the shared field
        ' that main reads.
        If speed1 < 1 Then
            speed1 = 1
        End If

        If RadioButton1.Checked = True Then
            gr = 1000 / speed1
        End If
        If RadioButton2.Checked = True Then
            gr = 2000 / speed1
        End If
        If RadioButton3.Checked = True Then
            gr = 4000 / speed1
        End If
        If RadioButton4.Checked = True Then
            gr = 6000 / speed1
        End If
        If RadioButton5.Checked = True Then
            gr = 8000 / speed1
        End If
        ' Options 6 to 8 read boxes that main fills, so main must run first. Each check overwrites
        ' gr, so the last checked option wins.
        If RadioButton6.Checked = True Then
            gr = Val(TBFact.Text)
        End If
        If RadioButton7.Checked = True Then
            gr = Val(TBF2.Text)
        End If
        If RadioButton8.Checked = True Then
            gr = Val(TBFo.Text)
        End If
        grs = gr
        RaiseEvent setgr()
        Me.Hide()
    End Sub


    Private Sub ButExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButExit.Click
        ' Hides without raising setgr, so grs keeps its earlier value.
        Me.Hide()
    End Sub
End Class
