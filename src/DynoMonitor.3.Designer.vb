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


End Class
