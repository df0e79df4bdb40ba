''' <summary>
''' Records each control's layout as fractions of its parent, then rebuilds sizes, positions and
''' fonts from those fractions.
''' </summary>
Public Class Resizer
    Public Sub New()

    End Sub
    ' We need to lay the controls over the form background image
    ' Convert offsets and sizes to percent of form size for resizing.

    ' Added for upkeep of controls
    Private Structure ControlInfo
        Public name As String
        Public parentName As String
        Public leftOffsetPercent, topOffsetPercent, heightPercent As Double
        Public originalHeight As Integer
        Public originalWidth As Integer
        Public widthPercent As Double
        Public originalFontSize As Single
    End Structure

    Private ctrlDict As New Dictionary(Of String, ControlInfo)

    ''' <summary>
    ''' Call once at the designed size, before any resize; entries are keyed by Name alone, across
    ''' all nesting levels.
    ''' </summary>
    Public Sub FindAllControls(ByVal thisCtrl As Control)
        ' run through all controls and store their location and size data
        For Each ctl As Control In thisCtrl.Controls
            Try
                If Not IsNothing(ctl.Parent) Then
                    Dim parentHeight As Integer = ctl.Parent.Height
                    Dim parentWidth As Integer = ctl.Parent.Width
                    Dim ctlInf As New ControlInfo
                    ' do we need all this info? Maybe later.
                    ctlInf.name = ctl.Name
                    ctlInf.parentName = ctl.Parent.Name
                    ' Top 50 in a parent 400 high gives 0.125; at height 800 the control goes back
                    ' to Top 100.
                    ctlInf.topOffsetPercent = ctl.Top / parentHeight
                    ctlInf.leftOffsetPercent = ctl.Left / parentWidth
                    ctlInf.heightPercent = ctl.Height / parentHeight
                    ctlInf.widthPercent = ctl.Width / parentWidth
                    ctlInf.originalFontSize = ctl.Font.Size
                    ctlInf.originalHeight = ctl.Height
                    ctlInf.originalWidth = ctl.Width
                    ' A repeated name makes Add throw, so only the first control with that name is
                    ' recorded.
                    ctrlDict.Add(ctlInf.name, ctlInf)
                End If
            Catch ex As Exception
                '' needed for child classes that don't have parents
            End Try
            ' This sits outside the Try, so children of a skipped control are still recorded.
            If ctl.Controls.Count > 0 Then
                FindAllControls(ctl)
            End If
        Next
    End Sub
    Public Sub ResizeAllControls(ByVal thisCtrl As Control)
        ' resize all the forms based on original ratios of top, left, height, and width
        ' keep track of font sizes
        For Each ctl As Control In thisCtrl.Controls
            Try
                If Not IsNothing(ctl.Parent) Then
                    Dim parentHeight As Integer = ctl.Parent.Height
                    Dim parentWidth As Integer = ctl.Parent.Width
                    Dim ctlInf As New ControlInfo
                    Dim gotKey As Boolean = False
                    Try

                        ' An unrecorded name leaves gotKey False, and that control is left
                        ' untouched.
                        gotKey = ctrlDict.TryGetValue(ctl.Name, ctlInf)

                        Dim tmpF = ctl.Font
                        ' use original width 4 font rf - otherwise font not scaled
                        Dim wr As Single = ctl.Width / ctlInf.originalWidth
                        Dim hr As Single = ctl.Height / ctlInf.originalHeight
                        If gotKey Then

                            Dim ratioFactor = (wr + hr) / 2


                            ' the gauge labels follow the gauge ratios instead of the parent size
                            If ctl.Name = "LG1" Or ctl.Name = "LG2" Or ctl.Name = "LG3" Or ctl.Name = "LUG1" Or ctl.Name = "LUG2" Or ctl.Name = "LUG3" = True Then
                                ' LUG1 is left as it is
                                If ctl.Name <> "LUG1" Then


                                    ' The position comes from the fractions of the gauge that
                                    ' were recorded at the start; the font uses the ratios from
                                    ' the last Gage2 or Gage3 visit.
                                    ctl.Top = Int(parentHeight * ctlInf.topOffsetPercent)
                                    ctl.Left = Int(parentWidth * ctlInf.leftOffsetPercent)
                                    ctl.Font = New Font(tmpF.FontFamily, ctlInf.originalFontSize * (DynoMonitor.g1ratioW + DynoMonitor.g1ratioH) / 2.0!, tmpF.Style)
                                End If
                            Else
                                ctl.Width = Int(parentWidth * ctlInf.widthPercent)
                                ctl.Height = Int(parentHeight * ctlInf.heightPercent)
                                ctl.Top = Int(parentHeight * ctlInf.topOffsetPercent)
                                ctl.Left = Int(parentWidth * ctlInf.leftOffsetPercent)
                                tmpF = ctl.Font

                                wr = ctl.Width / ctlInf.originalWidth
                                hr = ctl.Height / ctlInf.originalHeight
                                ratioFactor = (wr + hr) / 2


                                ' Scaling from the original size keeps repeated resizes from
                                ' compounding: 200 to 300 wide and 100 to 120 high average 1.35,
                                ' so 10 pt becomes 13.5 pt.
                                ctl.Font = New Font(tmpF.FontFamily, ctlInf.originalFontSize * ratioFactor, tmpF.Style)
                                frav = ctl.Font.Size / ctlInf.originalFontSize

                            End If
                            If ctl.Name = "Gage3" Or ctl.Name = "Gage2" = True Then
                                ' Both gauges write the same ratios; the later one in the walk
                                ' wins.
                                DynoMonitor.g1ratioW = ctl.Width / DynoMonitor.XSG3
                                DynoMonitor.g1ratioH = ctl.Height / DynoMonitor.YSG3
                                Console.WriteLine("Got Gage 3/2 Ratios: " & Str(DynoMonitor.g1ratioH) & ", " & Str(DynoMonitor.g1ratioW))
                            End If
                        End If
                    Catch ex As Exception
                        ' do nothing
                    End Try
                End If
            Catch ex As Exception
                ' do nothing
            End Try
            ' Children are handled after their parent's resize, since their fractions apply to its
            ' new size.
            If ctl.Controls.Count > 0 Then
                ResizeAllControls(ctl)
            End If

        Next
    End Sub
End Class
