<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FTun
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.LSpeed = New System.Windows.Forms.Label
        Me.TBSpeed = New System.Windows.Forms.TextBox
        Me.LTorq = New System.Windows.Forms.Label
        Me.TBTorq = New System.Windows.Forms.TextBox
        Me.LPow = New System.Windows.Forms.Label
        Me.TBPow = New System.Windows.Forms.TextBox
        Me.LLoad = New System.Windows.Forms.Label
        Me.TBLoad = New System.Windows.Forms.TextBox
        Me.LAFR = New System.Windows.Forms.Label
        Me.TBAFR = New System.Windows.Forms.TextBox
        Me.ButClose = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'LSpeed
        '
        Me.LSpeed.AutoSize = True
        Me.LSpeed.Location = New System.Drawing.Point(10, 13)
        Me.LSpeed.Name = "LSpeed"
        Me.LSpeed.TabIndex = 0
        Me.LSpeed.Text = "Engine Speed"
        '
        'TBSpeed
        '
        Me.TBSpeed.Location = New System.Drawing.Point(130, 10)
        Me.TBSpeed.Name = "TBSpeed"
        Me.TBSpeed.Size = New System.Drawing.Size(100, 20)
        Me.TBSpeed.TabIndex = 1
        '
        'LTorq
        '
        Me.LTorq.AutoSize = True
        Me.LTorq.Location = New System.Drawing.Point(10, 43)
        Me.LTorq.Name = "LTorq"
        Me.LTorq.TabIndex = 2
        Me.LTorq.Text = "Engine Torque"
        '
        'TBTorq
        '
        Me.TBTorq.Location = New System.Drawing.Point(130, 40)
        Me.TBTorq.Name = "TBTorq"
        Me.TBTorq.Size = New System.Drawing.Size(100, 20)
        Me.TBTorq.TabIndex = 3
        '
        'LPow
        '
        Me.LPow.AutoSize = True
        Me.LPow.Location = New System.Drawing.Point(10, 73)
        Me.LPow.Name = "LPow"
        Me.LPow.TabIndex = 4
        Me.LPow.Text = "Power"
        '
        'TBPow
        '
        Me.TBPow.Location = New System.Drawing.Point(130, 70)
        Me.TBPow.Name = "TBPow"
        Me.TBPow.Size = New System.Drawing.Size(100, 20)
        Me.TBPow.TabIndex = 5
        '
        'LLoad
        '
        Me.LLoad.AutoSize = True
        Me.LLoad.Location = New System.Drawing.Point(10, 103)
        Me.LLoad.Name = "LLoad"
        Me.LLoad.TabIndex = 6
        Me.LLoad.Text = "Load"
        '
        'TBLoad
        '
        Me.TBLoad.Location = New System.Drawing.Point(130, 100)
        Me.TBLoad.Name = "TBLoad"
        Me.TBLoad.Size = New System.Drawing.Size(100, 20)
        Me.TBLoad.TabIndex = 7
        '
        'LAFR
        '
        Me.LAFR.AutoSize = True
        Me.LAFR.Location = New System.Drawing.Point(10, 133)
        Me.LAFR.Name = "LAFR"
        Me.LAFR.TabIndex = 8
        Me.LAFR.Text = "AFR"
        '
        'TBAFR
        '
        Me.TBAFR.Location = New System.Drawing.Point(130, 130)
        Me.TBAFR.Name = "TBAFR"
        Me.TBAFR.Size = New System.Drawing.Size(100, 20)
        Me.TBAFR.TabIndex = 9
        '
        'ButClose
        '
        Me.ButClose.Location = New System.Drawing.Point(10, 160)
        Me.ButClose.Name = "ButClose"
        Me.ButClose.Size = New System.Drawing.Size(84, 26)
        Me.ButClose.TabIndex = 10
        Me.ButClose.Text = "CLOSE"
        Me.ButClose.UseVisualStyleBackColor = True
        '
        'FTun
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(250, 200)
        Me.Controls.Add(Me.ButClose)
        Me.Controls.Add(Me.TBAFR)
        Me.Controls.Add(Me.LAFR)
        Me.Controls.Add(Me.TBLoad)
        Me.Controls.Add(Me.LLoad)
        Me.Controls.Add(Me.TBPow)
        Me.Controls.Add(Me.LPow)
        Me.Controls.Add(Me.TBTorq)
        Me.Controls.Add(Me.LTorq)
        Me.Controls.Add(Me.TBSpeed)
        Me.Controls.Add(Me.LSpeed)
        Me.Name = "FTun"
        Me.Text = "Tune"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents LSpeed As System.Windows.Forms.Label
    Friend WithEvents TBSpeed As System.Windows.Forms.TextBox
    Friend WithEvents LTorq As System.Windows.Forms.Label
    Friend WithEvents TBTorq As System.Windows.Forms.TextBox
    Friend WithEvents LPow As System.Windows.Forms.Label
    Friend WithEvents TBPow As System.Windows.Forms.TextBox
    Friend WithEvents LLoad As System.Windows.Forms.Label
    Friend WithEvents TBLoad As System.Windows.Forms.TextBox
    Friend WithEvents LAFR As System.Windows.Forms.Label
    Friend WithEvents TBAFR As System.Windows.Forms.TextBox
    Friend WithEvents ButClose As System.Windows.Forms.Button
End Class
