<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ContCals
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
        Me.LTB1 = New System.Windows.Forms.Label
        Me.TextBox1 = New System.Windows.Forms.TextBox
        Me.LTB2 = New System.Windows.Forms.Label
        Me.TextBox2 = New System.Windows.Forms.TextBox
        Me.LTB23 = New System.Windows.Forms.Label
        Me.TextBox23 = New System.Windows.Forms.TextBox
        Me.LTB17 = New System.Windows.Forms.Label
        Me.TextBox17 = New System.Windows.Forms.TextBox
        Me.LTB19 = New System.Windows.Forms.Label
        Me.TextBox19 = New System.Windows.Forms.TextBox
        Me.LTB24 = New System.Windows.Forms.Label
        Me.TextBox24 = New System.Windows.Forms.TextBox
        Me.LTBMaxRPM = New System.Windows.Forms.Label
        Me.TBMaxRPM = New System.Windows.Forms.TextBox
        Me.LTBRPMAlarm = New System.Windows.Forms.Label
        Me.TBRPMAlarm = New System.Windows.Forms.TextBox
        Me.LTB6 = New System.Windows.Forms.Label
        Me.TextBox6 = New System.Windows.Forms.TextBox
        Me.LTB5 = New System.Windows.Forms.Label
        Me.TextBox5 = New System.Windows.Forms.TextBox
        Me.LTB8 = New System.Windows.Forms.Label
        Me.TextBox8 = New System.Windows.Forms.TextBox
        Me.LTB7 = New System.Windows.Forms.Label
        Me.TextBox7 = New System.Windows.Forms.TextBox
        Me.LTB10 = New System.Windows.Forms.Label
        Me.TextBox10 = New System.Windows.Forms.TextBox
        Me.LTB9 = New System.Windows.Forms.Label
        Me.TextBox9 = New System.Windows.Forms.TextBox
        Me.LTB16 = New System.Windows.Forms.Label
        Me.TextBox16 = New System.Windows.Forms.TextBox
        Me.LTB15 = New System.Windows.Forms.Label
        Me.TextBox15 = New System.Windows.Forms.TextBox
        Me.LTB14 = New System.Windows.Forms.Label
        Me.TextBox14 = New System.Windows.Forms.TextBox
        Me.LTB13 = New System.Windows.Forms.Label
        Me.TextBox13 = New System.Windows.Forms.TextBox
        Me.LTB12 = New System.Windows.Forms.Label
        Me.TextBox12 = New System.Windows.Forms.TextBox
        Me.LTB11 = New System.Windows.Forms.Label
        Me.TextBox11 = New System.Windows.Forms.TextBox
        Me.LTB22 = New System.Windows.Forms.Label
        Me.TextBox22 = New System.Windows.Forms.TextBox
        Me.LTB20 = New System.Windows.Forms.Label
        Me.TextBox20 = New System.Windows.Forms.TextBox
        Me.LTB18 = New System.Windows.Forms.Label
        Me.TextBox18 = New System.Windows.Forms.TextBox
        Me.LTBU1 = New System.Windows.Forms.Label
        Me.TBU1 = New System.Windows.Forms.TextBox
        Me.LTBL1 = New System.Windows.Forms.Label
        Me.TBL1 = New System.Windows.Forms.TextBox
        Me.LTBU2 = New System.Windows.Forms.Label
        Me.TBU2 = New System.Windows.Forms.TextBox
        Me.LTBL2 = New System.Windows.Forms.Label
        Me.TBL2 = New System.Windows.Forms.TextBox
        Me.LTBActNm = New System.Windows.Forms.Label
        Me.TBActNm = New System.Windows.Forms.TextBox
        Me.LTBRPM1 = New System.Windows.Forms.Label
        Me.TBRPM1 = New System.Windows.Forms.TextBox
        Me.LTBRPM2 = New System.Windows.Forms.Label
        Me.TBRPM2 = New System.Windows.Forms.TextBox
        Me.LTBTargNm = New System.Windows.Forms.Label
        Me.TBTargNm = New System.Windows.Forms.TextBox
        Me.CBTS = New System.Windows.Forms.CheckBox
        Me.CBPS = New System.Windows.Forms.CheckBox
        Me.ButSetCC = New System.Windows.Forms.Button
        Me.ButBurn = New System.Windows.Forms.Button
        Me.ButTare = New System.Windows.Forms.Button
        Me.ButCalSet = New System.Windows.Forms.Button
        Me.ButExit = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'LTB1
        '
        Me.LTB1.AutoSize = True
        Me.LTB1.Location = New System.Drawing.Point(10, 13)
        Me.LTB1.Name = "LTB1"
        Me.LTB1.TabIndex = 0
        Me.LTB1.Text = "Byte 1"
        '
        'TextBox1
        '
        Me.TextBox1.Location = New System.Drawing.Point(130, 10)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(90, 20)
        Me.TextBox1.TabIndex = 1
        '
        'LTB2
        '
        Me.LTB2.AutoSize = True
        Me.LTB2.Location = New System.Drawing.Point(240, 13)
        Me.LTB2.Name = "LTB2"
        Me.LTB2.TabIndex = 2
        Me.LTB2.Text = "Byte 2"
        '
        'TextBox2
        '
        Me.TextBox2.Location = New System.Drawing.Point(360, 10)
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New System.Drawing.Size(90, 20)
        Me.TextBox2.TabIndex = 3
        '
        'LTB23
        '
        Me.LTB23.AutoSize = True
        Me.LTB23.Location = New System.Drawing.Point(10, 39)
        Me.LTB23.Name = "LTB23"
        Me.LTB23.TabIndex = 4
        Me.LTB23.Text = "Torque Cal"
        '
        'TextBox23
        '
        Me.TextBox23.Location = New System.Drawing.Point(130, 36)
        Me.TextBox23.Name = "TextBox23"
        Me.TextBox23.Size = New System.Drawing.Size(90, 20)
        Me.TextBox23.TabIndex = 5
        '
        'LTB17
        '
        Me.LTB17.AutoSize = True
        Me.LTB17.Location = New System.Drawing.Point(240, 39)
        Me.LTB17.Name = "LTB17"
        Me.LTB17.TabIndex = 6
        Me.LTB17.Text = "Torque Decimals"
        '
        'TextBox17
        '
        Me.TextBox17.Location = New System.Drawing.Point(360, 36)
        Me.TextBox17.Name = "TextBox17"
        Me.TextBox17.Size = New System.Drawing.Size(90, 20)
        Me.TextBox17.TabIndex = 7
        '
        'LTB19
        '
        Me.LTB19.AutoSize = True
        Me.LTB19.Location = New System.Drawing.Point(10, 65)
        Me.LTB19.Name = "LTB19"
        Me.LTB19.TabIndex = 8
        Me.LTB19.Text = "Speed Constant"
        '
        'TextBox19
        '
        Me.TextBox19.Location = New System.Drawing.Point(130, 62)
        Me.TextBox19.Name = "TextBox19"
        Me.TextBox19.Size = New System.Drawing.Size(90, 20)
        Me.TextBox19.TabIndex = 9
        '
        'LTB24
        '
        Me.LTB24.AutoSize = True
        Me.LTB24.Location = New System.Drawing.Point(240, 65)
        Me.LTB24.Name = "LTB24"
        Me.LTB24.TabIndex = 10
        Me.LTB24.Text = "Byte 34"
        '
        'TextBox24
        '
        Me.TextBox24.Location = New System.Drawing.Point(360, 62)
        Me.TextBox24.Name = "TextBox24"
        Me.TextBox24.Size = New System.Drawing.Size(90, 20)
        Me.TextBox24.TabIndex = 11
        '
        'LTBMaxRPM
        '
        Me.LTBMaxRPM.AutoSize = True
        Me.LTBMaxRPM.Location = New System.Drawing.Point(10, 91)
        Me.LTBMaxRPM.Name = "LTBMaxRPM"
        Me.LTBMaxRPM.TabIndex = 12
        Me.LTBMaxRPM.Text = "Max RPM"
        '
        'TBMaxRPM
        '
        Me.TBMaxRPM.Location = New System.Drawing.Point(130, 88)
        Me.TBMaxRPM.Name = "TBMaxRPM"
        Me.TBMaxRPM.Size = New System.Drawing.Size(90, 20)
        Me.TBMaxRPM.TabIndex = 13
        '
        'LTBRPMAlarm
        '
        Me.LTBRPMAlarm.AutoSize = True
        Me.LTBRPMAlarm.Location = New System.Drawing.Point(240, 91)
        Me.LTBRPMAlarm.Name = "LTBRPMAlarm"
        Me.LTBRPMAlarm.TabIndex = 14
        Me.LTBRPMAlarm.Text = "Alarm RPM"
        '
        'TBRPMAlarm
        '
        Me.TBRPMAlarm.Location = New System.Drawing.Point(360, 88)
        Me.TBRPMAlarm.Name = "TBRPMAlarm"
        Me.TBRPMAlarm.Size = New System.Drawing.Size(90, 20)
        Me.TBRPMAlarm.TabIndex = 15
        '
        'LTB6
        '
        Me.LTB6.AutoSize = True
        Me.LTB6.Location = New System.Drawing.Point(10, 117)
        Me.LTB6.Name = "LTB6"
        Me.LTB6.TabIndex = 16
        Me.LTB6.Text = "A/D 1 Gain"
        '
        'TextBox6
        '
        Me.TextBox6.Location = New System.Drawing.Point(130, 114)
        Me.TextBox6.Name = "TextBox6"
        Me.TextBox6.Size = New System.Drawing.Size(90, 20)
        Me.TextBox6.TabIndex = 17
        '
        'LTB5
        '
        Me.LTB5.AutoSize = True
        Me.LTB5.Location = New System.Drawing.Point(240, 117)
        Me.LTB5.Name = "LTB5"
        Me.LTB5.TabIndex = 18
        Me.LTB5.Text = "A/D 1 Offset"
        '
        'TextBox5
        '
        Me.TextBox5.Location = New System.Drawing.Point(360, 114)
        Me.TextBox5.Name = "TextBox5"
        Me.TextBox5.Size = New System.Drawing.Size(90, 20)
        Me.TextBox5.TabIndex = 19
        '
        'LTB8
        '
        Me.LTB8.AutoSize = True
        Me.LTB8.Location = New System.Drawing.Point(10, 143)
        Me.LTB8.Name = "LTB8"
        Me.LTB8.TabIndex = 20
        Me.LTB8.Text = "A/D 2 Gain"
        '
        'TextBox8
        '
        Me.TextBox8.Location = New System.Drawing.Point(130, 140)
        Me.TextBox8.Name = "TextBox8"
        Me.TextBox8.Size = New System.Drawing.Size(90, 20)
        Me.TextBox8.TabIndex = 21
        '
        'LTB7
        '
        Me.LTB7.AutoSize = True
        Me.LTB7.Location = New System.Drawing.Point(240, 143)
        Me.LTB7.Name = "LTB7"
        Me.LTB7.TabIndex = 22
        Me.LTB7.Text = "A/D 2 Offset"
        '
        'TextBox7
        '
        Me.TextBox7.Location = New System.Drawing.Point(360, 140)
        Me.TextBox7.Name = "TextBox7"
        Me.TextBox7.Size = New System.Drawing.Size(90, 20)
        Me.TextBox7.TabIndex = 23
        '
        'LTB10
        '
        Me.LTB10.AutoSize = True
        Me.LTB10.Location = New System.Drawing.Point(10, 169)
        Me.LTB10.Name = "LTB10"
        Me.LTB10.TabIndex = 24
        Me.LTB10.Text = "A/D 3 Gain"
        '
        'TextBox10
        '
        Me.TextBox10.Location = New System.Drawing.Point(130, 166)
        Me.TextBox10.Name = "TextBox10"
        Me.TextBox10.Size = New System.Drawing.Size(90, 20)
        Me.TextBox10.TabIndex = 25
        '
        'LTB9
        '
        Me.LTB9.AutoSize = True
        Me.LTB9.Location = New System.Drawing.Point(240, 169)
        Me.LTB9.Name = "LTB9"
        Me.LTB9.TabIndex = 26
        Me.LTB9.Text = "A/D 3 Offset"
        '
        'TextBox9
        '
        Me.TextBox9.Location = New System.Drawing.Point(360, 166)
        Me.TextBox9.Name = "TextBox9"
        Me.TextBox9.Size = New System.Drawing.Size(90, 20)
        Me.TextBox9.TabIndex = 27
        '
        'LTB16
        '
        Me.LTB16.AutoSize = True
        Me.LTB16.Location = New System.Drawing.Point(10, 195)
        Me.LTB16.Name = "LTB16"
        Me.LTB16.TabIndex = 28
        Me.LTB16.Text = "A/D 4 Gain"
        '
        'TextBox16
        '
        Me.TextBox16.Location = New System.Drawing.Point(130, 192)
        Me.TextBox16.Name = "TextBox16"
        Me.TextBox16.Size = New System.Drawing.Size(90, 20)
        Me.TextBox16.TabIndex = 29
        '
        'LTB15
        '
        Me.LTB15.AutoSize = True
        Me.LTB15.Location = New System.Drawing.Point(240, 195)
        Me.LTB15.Name = "LTB15"
        Me.LTB15.TabIndex = 30
        Me.LTB15.Text = "A/D 4 Offset"
        '
        'TextBox15
        '
        Me.TextBox15.Location = New System.Drawing.Point(360, 192)
        Me.TextBox15.Name = "TextBox15"
        Me.TextBox15.Size = New System.Drawing.Size(90, 20)
        Me.TextBox15.TabIndex = 31
        '
        'LTB14
        '
        Me.LTB14.AutoSize = True
        Me.LTB14.Location = New System.Drawing.Point(10, 221)
        Me.LTB14.Name = "LTB14"
        Me.LTB14.TabIndex = 32
        Me.LTB14.Text = "A/D 5 Gain"
        '
        'TextBox14
        '
        Me.TextBox14.Location = New System.Drawing.Point(130, 218)
        Me.TextBox14.Name = "TextBox14"
        Me.TextBox14.Size = New System.Drawing.Size(90, 20)
        Me.TextBox14.TabIndex = 33
        '
        'LTB13
        '
        Me.LTB13.AutoSize = True
        Me.LTB13.Location = New System.Drawing.Point(240, 221)
        Me.LTB13.Name = "LTB13"
        Me.LTB13.TabIndex = 34
        Me.LTB13.Text = "A/D 5 Offset"
        '
        'TextBox13
        '
        Me.TextBox13.Location = New System.Drawing.Point(360, 218)
        Me.TextBox13.Name = "TextBox13"
        Me.TextBox13.Size = New System.Drawing.Size(90, 20)
        Me.TextBox13.TabIndex = 35
        '
        'LTB12
        '
        Me.LTB12.AutoSize = True
        Me.LTB12.Location = New System.Drawing.Point(10, 247)
        Me.LTB12.Name = "LTB12"
        Me.LTB12.TabIndex = 36
        Me.LTB12.Text = "A/D 6 Gain"
        '
        'TextBox12
        '
        Me.TextBox12.Location = New System.Drawing.Point(130, 244)
        Me.TextBox12.Name = "TextBox12"
        Me.TextBox12.Size = New System.Drawing.Size(90, 20)
        Me.TextBox12.TabIndex = 37
        '
        'LTB11
        '
        Me.LTB11.AutoSize = True
        Me.LTB11.Location = New System.Drawing.Point(240, 247)
        Me.LTB11.Name = "LTB11"
        Me.LTB11.TabIndex = 38
        Me.LTB11.Text = "A/D 6 Offset"
        '
        'TextBox11
        '
        Me.TextBox11.Location = New System.Drawing.Point(360, 244)
        Me.TextBox11.Name = "TextBox11"
        Me.TextBox11.Size = New System.Drawing.Size(90, 20)
        Me.TextBox11.TabIndex = 39
        '
        'LTB22
        '
        Me.LTB22.AutoSize = True
        Me.LTB22.Location = New System.Drawing.Point(10, 273)
        Me.LTB22.Name = "LTB22"
        Me.LTB22.TabIndex = 40
        Me.LTB22.Text = "Velocity 1"
        '
        'TextBox22
        '
        Me.TextBox22.Location = New System.Drawing.Point(130, 270)
        Me.TextBox22.Name = "TextBox22"
        Me.TextBox22.Size = New System.Drawing.Size(90, 20)
        Me.TextBox22.TabIndex = 41
        '
        'LTB20
        '
        Me.LTB20.AutoSize = True
        Me.LTB20.Location = New System.Drawing.Point(240, 273)
        Me.LTB20.Name = "LTB20"
        Me.LTB20.TabIndex = 42
        Me.LTB20.Text = "Velocity 2"
        '
        'TextBox20
        '
        Me.TextBox20.Location = New System.Drawing.Point(360, 270)
        Me.TextBox20.Name = "TextBox20"
        Me.TextBox20.Size = New System.Drawing.Size(90, 20)
        Me.TextBox20.TabIndex = 43
        '
        'LTB18
        '
        Me.LTB18.AutoSize = True
        Me.LTB18.Location = New System.Drawing.Point(10, 299)
        Me.LTB18.Name = "LTB18"
        Me.LTB18.TabIndex = 44
        Me.LTB18.Text = "Velocity 3"
        '
        'TextBox18
        '
        Me.TextBox18.Location = New System.Drawing.Point(130, 296)
        Me.TextBox18.Name = "TextBox18"
        Me.TextBox18.Size = New System.Drawing.Size(90, 20)
        Me.TextBox18.TabIndex = 45
        '
        'LTBU1
        '
        Me.LTBU1.AutoSize = True
        Me.LTBU1.Location = New System.Drawing.Point(240, 299)
        Me.LTBU1.Name = "LTBU1"
        Me.LTBU1.TabIndex = 46
        Me.LTBU1.Text = "Friction U1 (V)"
        '
        'TBU1
        '
        Me.TBU1.Location = New System.Drawing.Point(360, 296)
        Me.TBU1.Name = "TBU1"
        Me.TBU1.Size = New System.Drawing.Size(90, 20)
        Me.TBU1.TabIndex = 47
        '
        'LTBL1
        '
        Me.LTBL1.AutoSize = True
        Me.LTBL1.Location = New System.Drawing.Point(10, 325)
        Me.LTBL1.Name = "LTBL1"
        Me.LTBL1.TabIndex = 48
        Me.LTBL1.Text = "Friction L1 (V)"
        '
        'TBL1
        '
        Me.TBL1.Location = New System.Drawing.Point(130, 322)
        Me.TBL1.Name = "TBL1"
        Me.TBL1.Size = New System.Drawing.Size(90, 20)
        Me.TBL1.TabIndex = 49
        '
        'LTBU2
        '
        Me.LTBU2.AutoSize = True
        Me.LTBU2.Location = New System.Drawing.Point(240, 325)
        Me.LTBU2.Name = "LTBU2"
        Me.LTBU2.TabIndex = 50
        Me.LTBU2.Text = "Friction U2 (V)"
        '
        'TBU2
        '
        Me.TBU2.Location = New System.Drawing.Point(360, 322)
        Me.TBU2.Name = "TBU2"
        Me.TBU2.Size = New System.Drawing.Size(90, 20)
        Me.TBU2.TabIndex = 51
        '
        'LTBL2
        '
        Me.LTBL2.AutoSize = True
        Me.LTBL2.Location = New System.Drawing.Point(10, 351)
        Me.LTBL2.Name = "LTBL2"
        Me.LTBL2.TabIndex = 52
        Me.LTBL2.Text = "Friction L2 (V)"
        '
        'TBL2
        '
        Me.TBL2.Location = New System.Drawing.Point(130, 348)
        Me.TBL2.Name = "TBL2"
        Me.TBL2.Size = New System.Drawing.Size(90, 20)
        Me.TBL2.TabIndex = 53
        '
        'LTBActNm
        '
        Me.LTBActNm.AutoSize = True
        Me.LTBActNm.Location = New System.Drawing.Point(240, 351)
        Me.LTBActNm.Name = "LTBActNm"
        Me.LTBActNm.TabIndex = 54
        Me.LTBActNm.Text = "Actual Torque Nm"
        '
        'TBActNm
        '
        Me.TBActNm.Location = New System.Drawing.Point(360, 348)
        Me.TBActNm.Name = "TBActNm"
        Me.TBActNm.Size = New System.Drawing.Size(90, 20)
        Me.TBActNm.TabIndex = 55
        '
        'LTBRPM1
        '
        Me.LTBRPM1.AutoSize = True
        Me.LTBRPM1.Location = New System.Drawing.Point(10, 377)
        Me.LTBRPM1.Name = "LTBRPM1"
        Me.LTBRPM1.TabIndex = 56
        Me.LTBRPM1.Text = "RPM 1 (Dyno)"
        '
        'TBRPM1
        '
        Me.TBRPM1.Location = New System.Drawing.Point(130, 374)
        Me.TBRPM1.Name = "TBRPM1"
        Me.TBRPM1.Size = New System.Drawing.Size(90, 20)
        Me.TBRPM1.TabIndex = 57
        '
        'LTBRPM2
        '
        Me.LTBRPM2.AutoSize = True
        Me.LTBRPM2.Location = New System.Drawing.Point(240, 377)
        Me.LTBRPM2.Name = "LTBRPM2"
        Me.LTBRPM2.TabIndex = 58
        Me.LTBRPM2.Text = "RPM 2 (Engine)"
        '
        'TBRPM2
        '
        Me.TBRPM2.Location = New System.Drawing.Point(360, 374)
        Me.TBRPM2.Name = "TBRPM2"
        Me.TBRPM2.Size = New System.Drawing.Size(90, 20)
        Me.TBRPM2.TabIndex = 59
        '
        'LTBTargNm
        '
        Me.LTBTargNm.AutoSize = True
        Me.LTBTargNm.Location = New System.Drawing.Point(10, 403)
        Me.LTBTargNm.Name = "LTBTargNm"
        Me.LTBTargNm.TabIndex = 60
        Me.LTBTargNm.Text = "Target Torque Nm"
        '
        'TBTargNm
        '
        Me.TBTargNm.Location = New System.Drawing.Point(130, 400)
        Me.TBTargNm.Name = "TBTargNm"
        Me.TBTargNm.Size = New System.Drawing.Size(90, 20)
        Me.TBTargNm.TabIndex = 61
        '
        'CBTS
        '
        Me.CBTS.AutoSize = True
        Me.CBTS.Location = New System.Drawing.Point(10, 426)
        Me.CBTS.Name = "CBTS"
        Me.CBTS.TabIndex = 62
        Me.CBTS.Text = "TS (bit 3)"
        Me.CBTS.UseVisualStyleBackColor = True
        '
        'CBPS
        '
        Me.CBPS.AutoSize = True
        Me.CBPS.Location = New System.Drawing.Point(240, 426)
        Me.CBPS.Name = "CBPS"
        Me.CBPS.TabIndex = 63
        Me.CBPS.Text = "PS (bit 4)"
        Me.CBPS.UseVisualStyleBackColor = True
        '
        'ButSetCC
        '
        Me.ButSetCC.Location = New System.Drawing.Point(10, 456)
        Me.ButSetCC.Name = "ButSetCC"
        Me.ButSetCC.Size = New System.Drawing.Size(84, 26)
        Me.ButSetCC.TabIndex = 64
        Me.ButSetCC.Text = "WRITE"
        Me.ButSetCC.UseVisualStyleBackColor = True
        '
        'ButBurn
        '
        Me.ButBurn.Location = New System.Drawing.Point(100, 456)
        Me.ButBurn.Name = "ButBurn"
        Me.ButBurn.Size = New System.Drawing.Size(84, 26)
        Me.ButBurn.TabIndex = 65
        Me.ButBurn.Text = "BURN"
        Me.ButBurn.UseVisualStyleBackColor = True
        '
        'ButTare
        '
        Me.ButTare.Location = New System.Drawing.Point(190, 456)
        Me.ButTare.Name = "ButTare"
        Me.ButTare.Size = New System.Drawing.Size(84, 26)
        Me.ButTare.TabIndex = 66
        Me.ButTare.Text = "TARE"
        Me.ButTare.UseVisualStyleBackColor = True
        '
        'ButCalSet
        '
        Me.ButCalSet.Location = New System.Drawing.Point(280, 456)
        Me.ButCalSet.Name = "ButCalSet"
        Me.ButCalSet.Size = New System.Drawing.Size(84, 26)
        Me.ButCalSet.TabIndex = 67
        Me.ButCalSet.Text = "CAL TORQUE"
        Me.ButCalSet.UseVisualStyleBackColor = True
        '
        'ButExit
        '
        Me.ButExit.Location = New System.Drawing.Point(370, 456)
        Me.ButExit.Name = "ButExit"
        Me.ButExit.Size = New System.Drawing.Size(84, 26)
        Me.ButExit.TabIndex = 68
        Me.ButExit.Text = "EXIT"
        Me.ButExit.UseVisualStyleBackColor = True
        '
        'ContCals
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(460, 492)
        Me.Controls.Add(Me.ButExit)
        Me.Controls.Add(Me.ButCalSet)
        Me.Controls.Add(Me.ButTare)
        Me.Controls.Add(Me.ButBurn)
        Me.Controls.Add(Me.ButSetCC)
        Me.Controls.Add(Me.CBPS)
        Me.Controls.Add(Me.CBTS)
        Me.Controls.Add(Me.TBTargNm)
        Me.Controls.Add(Me.LTBTargNm)
        Me.Controls.Add(Me.TBRPM2)
        Me.Controls.Add(Me.LTBRPM2)
        Me.Controls.Add(Me.TBRPM1)
        Me.Controls.Add(Me.LTBRPM1)
        Me.Controls.Add(Me.TBActNm)
        Me.Controls.Add(Me.LTBActNm)
        Me.Controls.Add(Me.TBL2)
        Me.Controls.Add(Me.LTBL2)
        Me.Controls.Add(Me.TBU2)
        Me.Controls.Add(Me.LTBU2)
        Me.Controls.Add(Me.TBL1)
        Me.Controls.Add(Me.LTBL1)
        Me.Controls.Add(Me.TBU1)
        Me.Controls.Add(Me.LTBU1)
        Me.Controls.Add(Me.TextBox18)
        Me.Controls.Add(Me.LTB18)
        Me.Controls.Add(Me.TextBox20)
        Me.Controls.Add(Me.LTB20)
        Me.Controls.Add(Me.TextBox22)
        Me.Controls.Add(Me.LTB22)
        Me.Controls.Add(Me.TextBox11)
        Me.Controls.Add(Me.LTB11)
        Me.Controls.Add(Me.TextBox12)
        Me.Controls.Add(Me.LTB12)
        Me.Controls.Add(Me.TextBox13)
        Me.Controls.Add(Me.LTB13)
        Me.Controls.Add(Me.TextBox14)
        Me.Controls.Add(Me.LTB14)
        Me.Controls.Add(Me.TextBox15)
        Me.Controls.Add(Me.LTB15)
        Me.Controls.Add(Me.TextBox16)
        Me.Controls.Add(Me.LTB16)
        Me.Controls.Add(Me.TextBox9)
        Me.Controls.Add(Me.LTB9)
        Me.Controls.Add(Me.TextBox10)
        Me.Controls.Add(Me.LTB10)
        Me.Controls.Add(Me.TextBox7)
        Me.Controls.Add(Me.LTB7)
        Me.Controls.Add(Me.TextBox8)
        Me.Controls.Add(Me.LTB8)
        Me.Controls.Add(Me.TextBox5)
        Me.Controls.Add(Me.LTB5)
        Me.Controls.Add(Me.TextBox6)
        Me.Controls.Add(Me.LTB6)
        Me.Controls.Add(Me.TBRPMAlarm)
        Me.Controls.Add(Me.LTBRPMAlarm)
        Me.Controls.Add(Me.TBMaxRPM)
        Me.Controls.Add(Me.LTBMaxRPM)
        Me.Controls.Add(Me.TextBox24)
        Me.Controls.Add(Me.LTB24)
        Me.Controls.Add(Me.TextBox19)
        Me.Controls.Add(Me.LTB19)
        Me.Controls.Add(Me.TextBox17)
        Me.Controls.Add(Me.LTB17)
        Me.Controls.Add(Me.TextBox23)
        Me.Controls.Add(Me.LTB23)
        Me.Controls.Add(Me.TextBox2)
        Me.Controls.Add(Me.LTB2)
        Me.Controls.Add(Me.TextBox1)
        Me.Controls.Add(Me.LTB1)
        Me.Name = "ContCals"
        Me.Text = "Controller Calibrations"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents LTB1 As System.Windows.Forms.Label
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents LTB2 As System.Windows.Forms.Label
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents LTB23 As System.Windows.Forms.Label
    Friend WithEvents TextBox23 As System.Windows.Forms.TextBox
    Friend WithEvents LTB17 As System.Windows.Forms.Label
    Friend WithEvents TextBox17 As System.Windows.Forms.TextBox
    Friend WithEvents LTB19 As System.Windows.Forms.Label
    Friend WithEvents TextBox19 As System.Windows.Forms.TextBox
    Friend WithEvents LTB24 As System.Windows.Forms.Label
    Friend WithEvents TextBox24 As System.Windows.Forms.TextBox
    Friend WithEvents LTBMaxRPM As System.Windows.Forms.Label
    Friend WithEvents TBMaxRPM As System.Windows.Forms.TextBox
    Friend WithEvents LTBRPMAlarm As System.Windows.Forms.Label
    Friend WithEvents TBRPMAlarm As System.Windows.Forms.TextBox
    Friend WithEvents LTB6 As System.Windows.Forms.Label
    Friend WithEvents TextBox6 As System.Windows.Forms.TextBox
    Friend WithEvents LTB5 As System.Windows.Forms.Label
    Friend WithEvents TextBox5 As System.Windows.Forms.TextBox
    Friend WithEvents LTB8 As System.Windows.Forms.Label
    Friend WithEvents TextBox8 As System.Windows.Forms.TextBox
    Friend WithEvents LTB7 As System.Windows.Forms.Label
    Friend WithEvents TextBox7 As System.Windows.Forms.TextBox
    Friend WithEvents LTB10 As System.Windows.Forms.Label
    Friend WithEvents TextBox10 As System.Windows.Forms.TextBox
    Friend WithEvents LTB9 As System.Windows.Forms.Label
    Friend WithEvents TextBox9 As System.Windows.Forms.TextBox
    Friend WithEvents LTB16 As System.Windows.Forms.Label
    Friend WithEvents TextBox16 As System.Windows.Forms.TextBox
    Friend WithEvents LTB15 As System.Windows.Forms.Label
    Friend WithEvents TextBox15 As System.Windows.Forms.TextBox
    Friend WithEvents LTB14 As System.Windows.Forms.Label
    Friend WithEvents TextBox14 As System.Windows.Forms.TextBox
    Friend WithEvents LTB13 As System.Windows.Forms.Label
    Friend WithEvents TextBox13 As System.Windows.Forms.TextBox
    Friend WithEvents LTB12 As System.Windows.Forms.Label
    Friend WithEvents TextBox12 As System.Windows.Forms.TextBox
    Friend WithEvents LTB11 As System.Windows.Forms.Label
    Friend WithEvents TextBox11 As System.Windows.Forms.TextBox
    Friend WithEvents LTB22 As System.Windows.Forms.Label
    Friend WithEvents TextBox22 As System.Windows.Forms.TextBox
    Friend WithEvents LTB20 As System.Windows.Forms.Label
    Friend WithEvents TextBox20 As System.Windows.Forms.TextBox
    Friend WithEvents LTB18 As System.Windows.Forms.Label
    Friend WithEvents TextBox18 As System.Windows.Forms.TextBox
    Friend WithEvents LTBU1 As System.Windows.Forms.Label
    Friend WithEvents TBU1 As System.Windows.Forms.TextBox
    Friend WithEvents LTBL1 As System.Windows.Forms.Label
    Friend WithEvents TBL1 As System.Windows.Forms.TextBox
    Friend WithEvents LTBU2 As System.Windows.Forms.Label
    Friend WithEvents TBU2 As System.Windows.Forms.TextBox
    Friend WithEvents LTBL2 As System.Windows.Forms.Label
    Friend WithEvents TBL2 As System.Windows.Forms.TextBox
    Friend WithEvents LTBActNm As System.Windows.Forms.Label
    Friend WithEvents TBActNm As System.Windows.Forms.TextBox
    Friend WithEvents LTBRPM1 As System.Windows.Forms.Label
    Friend WithEvents TBRPM1 As System.Windows.Forms.TextBox
    Friend WithEvents LTBRPM2 As System.Windows.Forms.Label
    Friend WithEvents TBRPM2 As System.Windows.Forms.TextBox
    Friend WithEvents LTBTargNm As System.Windows.Forms.Label
    Friend WithEvents TBTargNm As System.Windows.Forms.TextBox
    Friend WithEvents CBTS As System.Windows.Forms.CheckBox
    Friend WithEvents CBPS As System.Windows.Forms.CheckBox
    Friend WithEvents ButSetCC As System.Windows.Forms.Button
    Friend WithEvents ButBurn As System.Windows.Forms.Button
    Friend WithEvents ButTare As System.Windows.Forms.Button
    Friend WithEvents ButCalSet As System.Windows.Forms.Button
    Friend WithEvents ButExit As System.Windows.Forms.Button
End Class
