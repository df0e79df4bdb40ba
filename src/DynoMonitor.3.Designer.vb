Partial Class DynoMonitor
    Inherits System.Windows.Forms.Form

    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents BUTINSTA As System.Windows.Forms.Button
    Friend WithEvents BUTAG As System.Windows.Forms.Button
    Friend WithEvents BUTAS As System.Windows.Forms.Button
    Friend WithEvents BUTAL As System.Windows.Forms.Button
    Friend WithEvents ButBrek As System.Windows.Forms.Button
    Friend WithEvents ButPreset As System.Windows.Forms.Button
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents ButOBD As System.Windows.Forms.Button
    Friend WithEvents LSAE As System.Windows.Forms.Label
    Friend WithEvents BrollerBrek As System.Windows.Forms.Button

    Private WithEvents GearRatio As GearRatio
    Private WithEvents Ftune As FTun
    Private WithEvents Cals As Cals
    Private WithEvents fcomp As FComp
    Private WithEvents dispsel As Ldunno
    Private WithEvents fgraf As Fgraf
    Private WithEvents GrafSet As GrafSet
    Private WithEvents contcals As ContCals
    Private WithEvents FOBD As FOBD
    Private WithEvents Timer1 As System.Windows.Forms.Timer
    Private WithEvents Timer2 As System.Windows.Forms.Timer
    Private WithEvents COMport As System.IO.Ports.SerialPort
    Private WithEvents EMISport As System.IO.Ports.SerialPort
    Private WithEvents FSport As System.IO.Ports.SerialPort
    Private WithEvents DAQport As System.IO.Ports.SerialPort
    Private WithEvents OBDport As System.IO.Ports.SerialPort

End Class
