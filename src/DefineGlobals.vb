'''GLOBALS'''
Public Module DefineGlobals
    Public TFirst As Boolean
    Public Tacc As Boolean
    Public TuneCal As String
    Public Speed1 As Double
    Public speed2 As Double
    Public speedc2 As Double
    Public torque As Double
    Public gr As Double
    Public throttle As Single
    Public Dynoload As Single
    Public frav As Single
    ''' <summary>
    ''' Upper bound 30 gives indices 0 to 30; the gauge needles read it by channel number and scale
    ''' it against anamax.
    ''' </summary>
    Public analog(30) As Single
End Module
