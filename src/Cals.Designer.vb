<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Cals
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
        Me.components = New System.ComponentModel.Container()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Tbtit = New System.Windows.Forms.TextBox()
        Me.TBDiam = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.TBMaxrpm = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.TBMaxTorq = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.TBInert = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.TBFquad = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.TBFfact = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.TBFofs = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.TBType = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.TBgr = New System.Windows.Forms.TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.TBEngInert = New System.Windows.Forms.TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.t1 = New System.Windows.Forms.TextBox()
        Me.t2 = New System.Windows.Forms.TextBox()
        Me.t3 = New System.Windows.Forms.TextBox()
        Me.t4 = New System.Windows.Forms.TextBox()
        Me.t5 = New System.Windows.Forms.TextBox()
        Me.t6 = New System.Windows.Forms.TextBox()
        Me.t7 = New System.Windows.Forms.TextBox()
        Me.t8 = New System.Windows.Forms.TextBox()
        Me.t9 = New System.Windows.Forms.TextBox()
        Me.t10 = New System.Windows.Forms.TextBox()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.LEngInertEquiv = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.ButAF = New System.Windows.Forms.Button()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.ChaName = New System.Windows.Forms.ComboBox()
        Me.LCurr = New System.Windows.Forms.Label()
        Me.ButCalEnab = New System.Windows.Forms.Button()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.TBRch = New System.Windows.Forms.TextBox()
        Me.CBRemote = New System.Windows.Forms.CheckBox()
        Me.CBStart = New System.Windows.Forms.CheckBox()
        Me.CBRamp = New System.Windows.Forms.CheckBox()
        Me.TBBLoad = New System.Windows.Forms.TextBox()
        Me.RB2PS = New System.Windows.Forms.RadioButton()
        Me.ButColSkin = New System.Windows.Forms.Button()
        Me.ButColGage = New System.Windows.Forms.Button()
        Me.CBSAEComp = New System.Windows.Forms.CheckBox()
        Me.CBSAEAuto = New System.Windows.Forms.CheckBox()
        Me.CBMax = New System.Windows.Forms.CheckBox()
        Me.CBMaxAv = New System.Windows.Forms.CheckBox()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.RBLoad = New System.Windows.Forms.RadioButton()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.LDT = New System.Windows.Forms.Label()
        Me.LRef = New System.Windows.Forms.Label()
        Me.LSAECF = New System.Windows.Forms.Label()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.TBSAEP = New System.Windows.Forms.TextBox()
        Me.TBSAET = New System.Windows.Forms.TextBox()
        Me.TBSAER = New System.Windows.Forms.TextBox()
        Me.LKp = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 7)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(202, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Title (Appears on Main Screen and Grafs)"
        '
        'Tbtit
        '
        Me.Tbtit.Location = New System.Drawing.Point(220, 4)
        Me.Tbtit.Name = "Tbtit"
        Me.Tbtit.Size = New System.Drawing.Size(425, 20)
        Me.Tbtit.TabIndex = 1
        '
        'TBDiam
        '
        Me.TBDiam.Location = New System.Drawing.Point(101, 53)
        Me.TBDiam.Name = "TBDiam"
        Me.TBDiam.Size = New System.Drawing.Size(45, 20)
        Me.TBDiam.TabIndex = 3
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(12, 56)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(78, 13)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Roller Diam (m)"
        '
        'TBMaxrpm
        '
        Me.TBMaxrpm.Location = New System.Drawing.Point(363, 80)
        Me.TBMaxrpm.Name = "TBMaxrpm"
        Me.TBMaxrpm.Size = New System.Drawing.Size(46, 20)
        Me.TBMaxrpm.TabIndex = 5
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(303, 83)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(54, 13)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "Max RPM"
        '
        'TBMaxTorq
        '
        Me.TBMaxTorq.Location = New System.Drawing.Point(363, 105)
        Me.TBMaxTorq.Name = "TBMaxTorq"
        Me.TBMaxTorq.Size = New System.Drawing.Size(45, 20)
        Me.TBMaxTorq.TabIndex = 7
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(272, 109)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(89, 13)
        Me.Label4.TabIndex = 6
        Me.Label4.Text = "Max Torque (Nm)"
        '
        'TBInert
        '
        Me.TBInert.Location = New System.Drawing.Point(569, 53)
        Me.TBInert.Name = "TBInert"
        Me.TBInert.Size = New System.Drawing.Size(45, 20)
        Me.TBInert.TabIndex = 9
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(431, 56)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(139, 13)
        Me.Label5.TabIndex = 8
        Me.Label5.Text = "Dynamometer Inertia (kg m²)"
        '
        'TBFquad
        '
        Me.TBFquad.Location = New System.Drawing.Point(95, 136)
        Me.TBFquad.Name = "TBFquad"
        Me.TBFquad.Size = New System.Drawing.Size(60, 20)
        Me.TBFquad.TabIndex = 15
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(7, 139)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(83, 13)
        Me.Label7.TabIndex = 14
        Me.Label7.Text = "Quad (Nm/rpm²)"
        '
        'TBFfact
        '
        Me.TBFfact.Location = New System.Drawing.Point(99, 110)
        Me.TBFfact.Name = "TBFfact"
        Me.TBFfact.Size = New System.Drawing.Size(50, 20)
        Me.TBFfact.TabIndex = 13
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(8, 113)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(84, 13)
        Me.Label8.TabIndex = 12
        Me.Label8.Text = "Factor (Nm/rpm)"
        '
        'TBFofs
        '
        Me.TBFofs.Location = New System.Drawing.Point(100, 84)
        Me.TBFofs.Name = "TBFofs"
        Me.TBFofs.Size = New System.Drawing.Size(45, 20)
        Me.TBFofs.TabIndex = 11
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(9, 87)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(86, 13)
        Me.Label9.TabIndex = 10
        Me.Label9.Text = "Frict. Offset (Nm)"
        '
        'TBType
        '
        Me.TBType.Location = New System.Drawing.Point(325, 51)
        Me.TBType.Name = "TBType"
        Me.TBType.Size = New System.Drawing.Size(84, 20)
        Me.TBType.TabIndex = 23
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(250, 54)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(59, 13)
        Me.Label11.TabIndex = 22
        Me.Label11.Text = "Dyno Type"
        '
        'TBgr
        '
        Me.TBgr.Location = New System.Drawing.Point(569, 132)
        Me.TBgr.Name = "TBgr"
        Me.TBgr.Size = New System.Drawing.Size(45, 20)
        Me.TBgr.TabIndex = 21
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(478, 135)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(58, 13)
        Me.Label12.TabIndex = 20
        Me.Label12.Text = "Gear Ratio"
        '
        'TBEngInert
        '
        Me.TBEngInert.Location = New System.Drawing.Point(569, 106)
        Me.TBEngInert.Name = "TBEngInert"
        Me.TBEngInert.Size = New System.Drawing.Size(45, 20)
        Me.TBEngInert.TabIndex = 19
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(481, 109)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(72, 13)
        Me.Label13.TabIndex = 18
        Me.Label13.Text = "Engine Inertia"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(458, 84)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(105, 13)
        Me.Label6.TabIndex = 26
        Me.Label6.Text = "Equiv Engine Inertia:"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(69, 415)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(35, 13)
        Me.Label14.TabIndex = 27
        Me.Label14.Text = "Name"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(160, 415)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(31, 13)
        Me.Label15.TabIndex = 28
        Me.Label15.Text = "Units"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(205, 415)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(35, 13)
        Me.Label16.TabIndex = 29
        Me.Label16.Text = "Offset"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(250, 415)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(37, 13)
        Me.Label17.TabIndex = 30
        Me.Label17.Text = "Factor"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(307, 415)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(24, 13)
        Me.Label18.TabIndex = 31
        Me.Label18.Text = "Min"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(348, 415)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(27, 13)
        Me.Label19.TabIndex = 32
        Me.Label19.Text = "Max"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(395, 415)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(29, 13)
        Me.Label20.TabIndex = 33
        Me.Label20.Text = "Filter"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(437, 415)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(50, 13)
        Me.Label21.TabIndex = 34
        Me.Label21.Text = "Major Tix"
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(492, 415)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(50, 13)
        Me.Label22.TabIndex = 35
        Me.Label22.Text = "Minor Tix"
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(545, 415)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(45, 13)
        Me.Label23.TabIndex = 36
        Me.Label23.Text = "Decimal"
        '
        't1
        '
        Me.t1.Location = New System.Drawing.Point(20, 431)
        Me.t1.Name = "t1"
        Me.t1.Size = New System.Drawing.Size(131, 20)
        Me.t1.TabIndex = 37
        '
        't2
        '
        Me.t2.Location = New System.Drawing.Point(157, 431)
        Me.t2.Name = "t2"
        Me.t2.Size = New System.Drawing.Size(34, 20)
        Me.t2.TabIndex = 39
        '
        't3
        '
        Me.t3.Location = New System.Drawing.Point(206, 431)
        Me.t3.Name = "t3"
        Me.t3.Size = New System.Drawing.Size(34, 20)
        Me.t3.TabIndex = 40
        '
        't4
        '
        Me.t4.Location = New System.Drawing.Point(251, 431)
        Me.t4.Name = "t4"
        Me.t4.Size = New System.Drawing.Size(34, 20)
        Me.t4.TabIndex = 41
        '
        't5
        '
        Me.t5.Location = New System.Drawing.Point(299, 431)
        Me.t5.Name = "t5"
        Me.t5.Size = New System.Drawing.Size(34, 20)
        Me.t5.TabIndex = 42
        '
        't6
        '
        Me.t6.Location = New System.Drawing.Point(343, 431)
        Me.t6.Name = "t6"
        Me.t6.Size = New System.Drawing.Size(34, 20)
        Me.t6.TabIndex = 43
        '
        't7
        '
        Me.t7.Location = New System.Drawing.Point(392, 431)
        Me.t7.Name = "t7"
        Me.t7.Size = New System.Drawing.Size(34, 20)
        Me.t7.TabIndex = 44
        '
        't8
        '
        Me.t8.Location = New System.Drawing.Point(444, 431)
        Me.t8.Name = "t8"
        Me.t8.Size = New System.Drawing.Size(34, 20)
        Me.t8.TabIndex = 45
        '
        't9
        '
        Me.t9.Location = New System.Drawing.Point(497, 431)
        Me.t9.Name = "t9"
        Me.t9.Size = New System.Drawing.Size(34, 20)
        Me.t9.TabIndex = 46
        '
        't10
        '
        Me.t10.Location = New System.Drawing.Point(550, 431)
        Me.t10.Name = "t10"
        Me.t10.Size = New System.Drawing.Size(34, 20)
        Me.t10.TabIndex = 47
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label37.Location = New System.Drawing.Point(265, 392)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(375, 13)
        Me.Label37.TabIndex = 180
        Me.Label37.Text = "Channel Name, Scaling, Filtering, Gage Tcks and Decimal Points"
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(12, 502)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(101, 23)
        Me.Button1.TabIndex = 191
        Me.Button1.Text = "Set Calibrations"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(567, 502)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(75, 23)
        Me.Button2.TabIndex = 192
        Me.Button2.Text = "Cancel"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'LEngInertEquiv
        '
        Me.LEngInertEquiv.AutoSize = True
        Me.LEngInertEquiv.Location = New System.Drawing.Point(575, 83)
        Me.LEngInertEquiv.Name = "LEngInertEquiv"
        Me.LEngInertEquiv.Size = New System.Drawing.Size(27, 13)
        Me.LEngInertEquiv.TabIndex = 183
        Me.LEngInertEquiv.Text = "N/A"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(133, 457)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(222, 13)
        Me.Label10.TabIndex = 184
        Me.Label10.Text = "Displayed value = Measured x Factor + Offset"
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Location = New System.Drawing.Point(385, 457)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(178, 13)
        Me.Label38.TabIndex = 185
        Me.Label38.Text = "Filter: 0 No Filter, 0.99 = Heavy Filter"
        '
        'Button3
        '
        Me.Button3.Location = New System.Drawing.Point(163, 208)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(109, 23)
        Me.Button3.TabIndex = 193
        Me.Button3.Text = "Controller Cals"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'ButAF
        '
        Me.ButAF.Location = New System.Drawing.Point(184, 107)
        Me.ButAF.Name = "ButAF"
        Me.ButAF.Size = New System.Drawing.Size(40, 23)
        Me.ButAF.TabIndex = 194
        Me.ButAF.Text = "Auto"
        Me.ButAF.UseVisualStyleBackColor = True
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.Font = New System.Drawing.Font("Microsoft Sans Serif", 48.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label40.Location = New System.Drawing.Point(144, 74)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(53, 73)
        Me.Label40.TabIndex = 195
        Me.Label40.Text = "}"
        '
        'ChaName
        '
        Me.ChaName.FormattingEnabled = True
        Me.ChaName.Location = New System.Drawing.Point(10, 390)
        Me.ChaName.MaxDropDownItems = 20
        Me.ChaName.Name = "ChaName"
        Me.ChaName.Size = New System.Drawing.Size(156, 21)
        Me.ChaName.TabIndex = 196
        '
        'LCurr
        '
        Me.LCurr.AutoSize = True
        Me.LCurr.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LCurr.Location = New System.Drawing.Point(172, 394)
        Me.LCurr.Name = "LCurr"
        Me.LCurr.Size = New System.Drawing.Size(55, 13)
        Me.LCurr.TabIndex = 197
        Me.LCurr.Text = "VALUE: "
        '
        'ButCalEnab
        '
        Me.ButCalEnab.Location = New System.Drawing.Point(46, 209)
        Me.ButCalEnab.Name = "ButCalEnab"
        Me.ButCalEnab.Size = New System.Drawing.Size(82, 23)
        Me.ButCalEnab.TabIndex = 198
        Me.ButCalEnab.Text = "Cal Enable"
        Me.ToolTip1.SetToolTip(Me.ButCalEnab, "Enter code to unlock calibrations" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Use only if calibrations are locked")
        Me.ButCalEnab.UseVisualStyleBackColor = True
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.Location = New System.Drawing.Point(104, 31)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(448, 16)
        Me.Label24.TabIndex = 199
        Me.Label24.Text = "Dynamometer Calibrations (critical for proper power calculation)"
        '
        'TBRch
        '
        Me.TBRch.Location = New System.Drawing.Point(203, 267)
        Me.TBRch.Name = "TBRch"
        Me.TBRch.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TBRch.Size = New System.Drawing.Size(36, 20)
        Me.TBRch.TabIndex = 262
        Me.ToolTip1.SetToolTip(Me.TBRch, "Analog Channel 1, 2, 3 or 4")
        '
        'CBRemote
        '
        Me.CBRemote.AutoSize = True
        Me.CBRemote.Location = New System.Drawing.Point(40, 267)
        Me.CBRemote.Name = "CBRemote"
        Me.CBRemote.Size = New System.Drawing.Size(162, 17)
        Me.CBRemote.TabIndex = 261
        Me.CBRemote.Text = " Remote on Analog Channel:"
        Me.ToolTip1.SetToolTip(Me.CBRemote, "Reads Remote Control on Analog Input spesified at right")
        Me.CBRemote.UseVisualStyleBackColor = True
        '
        'CBStart
        '
        Me.CBStart.AutoSize = True
        Me.CBStart.Location = New System.Drawing.Point(439, 347)
        Me.CBStart.Name = "CBStart"
        Me.CBStart.Size = New System.Drawing.Size(118, 17)
        Me.CBStart.TabIndex = 259
        Me.CBStart.Text = "Cutoff at Start RPM"
        Me.ToolTip1.SetToolTip(Me.CBStart, "Brakes to 0 rpm unless ticked")
        Me.CBStart.UseVisualStyleBackColor = True
        '
        'CBRamp
        '
        Me.CBRamp.AutoSize = True
        Me.CBRamp.Location = New System.Drawing.Point(440, 327)
        Me.CBRamp.Name = "CBRamp"
        Me.CBRamp.Size = New System.Drawing.Size(85, 17)
        Me.CBRamp.TabIndex = 258
        Me.CBRamp.Text = "Ramp Down"
        Me.ToolTip1.SetToolTip(Me.CBRamp, "Braking load is constant unless ticked")
        Me.CBRamp.UseVisualStyleBackColor = True
        '
        'TBBLoad
        '
        Me.TBBLoad.Location = New System.Drawing.Point(346, 325)
        Me.TBBLoad.Name = "TBBLoad"
        Me.TBBLoad.Size = New System.Drawing.Size(45, 20)
        Me.TBBLoad.TabIndex = 255
        Me.ToolTip1.SetToolTip(Me.TBBLoad, "Preferred Brake Load")
        '
        'RB2PS
        '
        Me.RB2PS.AutoSize = True
        Me.RB2PS.Location = New System.Drawing.Point(292, 348)
        Me.RB2PS.Name = "RB2PS"
        Me.RB2PS.Size = New System.Drawing.Size(107, 17)
        Me.RB2PS.TabIndex = 257
        Me.RB2PS.TabStop = True
        Me.RB2PS.Text = "Use Stop Load %"
        Me.ToolTip1.SetToolTip(Me.RB2PS, "Use STOP Load (from 2-point) for Braking")
        Me.RB2PS.UseVisualStyleBackColor = True
        '
        'ButColSkin
        '
        Me.ButColSkin.Location = New System.Drawing.Point(163, 502)
        Me.ButColSkin.Name = "ButColSkin"
        Me.ButColSkin.Size = New System.Drawing.Size(75, 23)
        Me.ButColSkin.TabIndex = 270
        Me.ButColSkin.Text = "Skin Color"
        Me.ToolTip1.SetToolTip(Me.ButColSkin, "Click to toggle")
        Me.ButColSkin.UseVisualStyleBackColor = True
        '
        'ButColGage
        '
        Me.ButColGage.Location = New System.Drawing.Point(286, 502)
        Me.ButColGage.Name = "ButColGage"
        Me.ButColGage.Size = New System.Drawing.Size(75, 23)
        Me.ButColGage.TabIndex = 271
        Me.ButColGage.Text = "Gage Color"
        Me.ToolTip1.SetToolTip(Me.ButColGage, "Click to toggle")
        Me.ButColGage.UseVisualStyleBackColor = True
        '
        'CBSAEComp
        '
        Me.CBSAEComp.AutoSize = True
        Me.CBSAEComp.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CBSAEComp.Location = New System.Drawing.Point(12, 171)
        Me.CBSAEComp.Name = "CBSAEComp"
        Me.CBSAEComp.Size = New System.Drawing.Size(142, 17)
        Me.CBSAEComp.TabIndex = 272
        Me.CBSAEComp.Text = "Use SAE Correction:"
        Me.ToolTip1.SetToolTip(Me.CBSAEComp, "Reads Remote Control on Analog Input spesified at right")
        Me.CBSAEComp.UseVisualStyleBackColor = True
        '
        'CBSAEAuto
        '
        Me.CBSAEAuto.AutoSize = True
        Me.CBSAEAuto.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CBSAEAuto.Location = New System.Drawing.Point(421, 173)
        Me.CBSAEAuto.Name = "CBSAEAuto"
        Me.CBSAEAuto.Size = New System.Drawing.Size(201, 17)
        Me.CBSAEAuto.TabIndex = 280
        Me.CBSAEAuto.Text = "Get Data from Weather Station"
        Me.ToolTip1.SetToolTip(Me.CBSAEAuto, "If a weather station is present")
        Me.CBSAEAuto.UseVisualStyleBackColor = True
        '
        'CBMax
        '
        Me.CBMax.AutoSize = True
        Me.CBMax.Location = New System.Drawing.Point(46, 479)
        Me.CBMax.Name = "CBMax"
        Me.CBMax.Size = New System.Drawing.Size(155, 17)
        Me.CBMax.TabIndex = 282
        Me.CBMax.Text = "Enable MAX/MIN Tracking"
        Me.ToolTip1.SetToolTip(Me.CBMax, "Reads Remote Control on Analog Input spesified at right")
        Me.CBMax.UseVisualStyleBackColor = True
        '
        'CBMaxAv
        '
        Me.CBMaxAv.AutoSize = True
        Me.CBMaxAv.Location = New System.Drawing.Point(222, 479)
        Me.CBMaxAv.Name = "CBMaxAv"
        Me.CBMaxAv.Size = New System.Drawing.Size(123, 17)
        Me.CBMaxAv.TabIndex = 283
        Me.CBMaxAv.Text = "Averaged MAX/MIN"
        Me.ToolTip1.SetToolTip(Me.CBMaxAv, "Reads Remote Control on Analog Input spesified at right")
        Me.CBMaxAv.UseVisualStyleBackColor = True
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label29.Location = New System.Drawing.Point(296, 203)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(300, 30)
        Me.Label29.TabIndex = 263
        Me.Label29.Text = "You can change controller cals like Torque Calibration" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Speed Pulses per" & _
    " Rev and PID and Alamr Limits "
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Location = New System.Drawing.Point(37, 318)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(216, 52)
        Me.Label28.TabIndex = 260
        Me.Label28.Text = "Breaking can be ramped down or continous" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Using a constant, or the 2-Point S" & _
    "top load%" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "and continue to 0 rpm, or the start speed" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Brak" & _
    "ing also used when BRAKE is activated" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'RBLoad
        '
        Me.RBLoad.AutoSize = True
        Me.RBLoad.Location = New System.Drawing.Point(292, 327)
        Me.RBLoad.Name = "RBLoad"
        Me.RBLoad.Size = New System.Drawing.Size(117, 17)
        Me.RBLoad.TabIndex = 256
        Me.RBLoad.TabStop = True
        Me.RBLoad.Text = "Load:                   %"
        Me.RBLoad.UseVisualStyleBackColor = True
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.Location = New System.Drawing.Point(23, 298)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(126, 16)
        Me.Label27.TabIndex = 254
        Me.Label27.Text = "Braking Controls:"
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.Location = New System.Drawing.Point(25, 244)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(179, 16)
        Me.Label25.TabIndex = 264
        Me.Label25.Text = "Remote Control Settings:"
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.Location = New System.Drawing.Point(290, 254)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(312, 30)
        Me.Label26.TabIndex = 265
        Me.Label26.Text = "Remote lets you push a button to: Enable/Dissable Load" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Enable/Dissable Br" & _
    "eak, and Save and Close Graf"
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label30.Location = New System.Drawing.Point(303, 307)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(93, 13)
        Me.Label30.TabIndex = 266
        Me.Label30.Text = "Breaking Load:"
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label31.Location = New System.Drawing.Point(436, 307)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(112, 13)
        Me.Label31.TabIndex = 267
        Me.Label31.Text = "Low Speed Cutoff:"
        '
        'LDT
        '
        Me.LDT.AutoSize = True
        Me.LDT.Location = New System.Drawing.Point(237, 133)
        Me.LDT.Name = "LDT"
        Me.LDT.Size = New System.Drawing.Size(54, 13)
        Me.LDT.TabIndex = 268
        Me.LDT.Text = "Ping: N/A"
        '
        'LRef
        '
        Me.LRef.AutoSize = True
        Me.LRef.Location = New System.Drawing.Point(309, 133)
        Me.LRef.Name = "LRef"
        Me.LRef.Size = New System.Drawing.Size(87, 13)
        Me.LRef.TabIndex = 269
        Me.LRef.Text = "Screen Ref: N/A"
        '
        'LSAECF
        '
        Me.LSAECF.AutoSize = True
        Me.LSAECF.Location = New System.Drawing.Point(154, 174)
        Me.LSAECF.Name = "LSAECF"
        Me.LSAECF.Size = New System.Drawing.Size(33, 13)
        Me.LSAECF.TabIndex = 273
        Me.LSAECF.Text = "100%"
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Location = New System.Drawing.Point(217, 158)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(56, 13)
        Me.Label32.TabIndex = 274
        Me.Label32.Text = "Pres (kPa)"
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Location = New System.Drawing.Point(289, 159)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(50, 13)
        Me.Label33.TabIndex = 275
        Me.Label33.Text = "Temp (C)"
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Location = New System.Drawing.Point(358, 159)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(40, 13)
        Me.Label34.TabIndex = 276
        Me.Label34.Text = "RH (%)"
        '
        'TBSAEP
        '
        Me.TBSAEP.Location = New System.Drawing.Point(220, 175)
        Me.TBSAEP.Name = "TBSAEP"
        Me.TBSAEP.Size = New System.Drawing.Size(45, 20)
        Me.TBSAEP.TabIndex = 277
        '
        'TBSAET
        '
        Me.TBSAET.Location = New System.Drawing.Point(292, 175)
        Me.TBSAET.Name = "TBSAET"
        Me.TBSAET.Size = New System.Drawing.Size(45, 20)
        Me.TBSAET.TabIndex = 278
        '
        'TBSAER
        '
        Me.TBSAER.Location = New System.Drawing.Point(353, 175)
        Me.TBSAER.Name = "TBSAER"
        Me.TBSAER.Size = New System.Drawing.Size(45, 20)
        Me.TBSAER.TabIndex = 279
        '
        'LKp
        '
        Me.LKp.AutoSize = True
        Me.LKp.Location = New System.Drawing.Point(405, 133)
        Me.LKp.Name = "LKp"
        Me.LKp.Size = New System.Drawing.Size(58, 13)
        Me.LKp.TabIndex = 281
        Me.LKp.Text = "Kp(a): N/A"
        '
        'Cals
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(651, 527)
        Me.ControlBox = False
        Me.Controls.Add(Me.CBMaxAv)
        Me.Controls.Add(Me.CBMax)
        Me.Controls.Add(Me.LKp)
        Me.Controls.Add(Me.CBSAEAuto)
        Me.Controls.Add(Me.TBSAER)
        Me.Controls.Add(Me.TBSAET)
        Me.Controls.Add(Me.TBSAEP)
        Me.Controls.Add(Me.Label34)
        Me.Controls.Add(Me.Label33)
        Me.Controls.Add(Me.Label32)
        Me.Controls.Add(Me.LSAECF)
        Me.Controls.Add(Me.CBSAEComp)
        Me.Controls.Add(Me.ButColGage)
        Me.Controls.Add(Me.ButColSkin)
        Me.Controls.Add(Me.LRef)
        Me.Controls.Add(Me.LDT)
        Me.Controls.Add(Me.Label31)
        Me.Controls.Add(Me.Label30)
        Me.Controls.Add(Me.Label26)
        Me.Controls.Add(Me.Label25)
        Me.Controls.Add(Me.Label29)
        Me.Controls.Add(Me.TBRch)
        Me.Controls.Add(Me.CBRemote)
        Me.Controls.Add(Me.Label28)
        Me.Controls.Add(Me.CBStart)
        Me.Controls.Add(Me.CBRamp)
        Me.Controls.Add(Me.TBBLoad)
        Me.Controls.Add(Me.RB2PS)
        Me.Controls.Add(Me.RBLoad)
        Me.Controls.Add(Me.Label27)
        Me.Controls.Add(Me.Label24)
        Me.Controls.Add(Me.ButCalEnab)
        Me.Controls.Add(Me.LCurr)
        Me.Controls.Add(Me.ChaName)
        Me.Controls.Add(Me.ButAF)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.Label38)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.LEngInertEquiv)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.Label37)
        Me.Controls.Add(Me.t10)
        Me.Controls.Add(Me.t9)
        Me.Controls.Add(Me.t8)
        Me.Controls.Add(Me.t7)
        Me.Controls.Add(Me.t6)
        Me.Controls.Add(Me.t5)
        Me.Controls.Add(Me.t4)
        Me.Controls.Add(Me.t3)
        Me.Controls.Add(Me.t2)
        Me.Controls.Add(Me.t1)
        Me.Controls.Add(Me.Label23)
        Me.Controls.Add(Me.Label22)
        Me.Controls.Add(Me.Label21)
        Me.Controls.Add(Me.Label20)
        Me.Controls.Add(Me.Label19)
        Me.Controls.Add(Me.Label18)
        Me.Controls.Add(Me.Label17)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.TBType)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.TBgr)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.TBEngInert)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.TBFquad)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.TBFfact)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.TBFofs)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.TBInert)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.TBMaxTorq)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.TBMaxrpm)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.TBDiam)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Tbtit)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Label40)
        Me.Name = "Cals"
        Me.Text = "Dynamometer and Vehicle Calibrations"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Tbtit As System.Windows.Forms.TextBox
    Friend WithEvents TBDiam As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents TBMaxrpm As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents TBMaxTorq As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents TBInert As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents TBFquad As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents TBFfact As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents TBFofs As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents TBType As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents TBgr As System.Windows.Forms.TextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents TBEngInert As System.Windows.Forms.TextBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents t1 As System.Windows.Forms.TextBox
    Friend WithEvents t2 As System.Windows.Forms.TextBox
    Friend WithEvents t3 As System.Windows.Forms.TextBox
    Friend WithEvents t4 As System.Windows.Forms.TextBox
    Friend WithEvents t5 As System.Windows.Forms.TextBox
    Friend WithEvents t6 As System.Windows.Forms.TextBox
    Friend WithEvents t7 As System.Windows.Forms.TextBox
    Friend WithEvents t8 As System.Windows.Forms.TextBox
    Friend WithEvents t9 As System.Windows.Forms.TextBox
    Friend WithEvents t10 As System.Windows.Forms.TextBox
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents LEngInertEquiv As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents ButAF As System.Windows.Forms.Button
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents ChaName As System.Windows.Forms.ComboBox
    Friend WithEvents LCurr As System.Windows.Forms.Label
    Friend WithEvents ButCalEnab As System.Windows.Forms.Button
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents TBRch As System.Windows.Forms.TextBox
    Friend WithEvents CBRemote As System.Windows.Forms.CheckBox
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents CBStart As System.Windows.Forms.CheckBox
    Friend WithEvents CBRamp As System.Windows.Forms.CheckBox
    Friend WithEvents TBBLoad As System.Windows.Forms.TextBox
    Friend WithEvents RB2PS As System.Windows.Forms.RadioButton
    Friend WithEvents RBLoad As System.Windows.Forms.RadioButton
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents LDT As System.Windows.Forms.Label
    Friend WithEvents LRef As System.Windows.Forms.Label
    Friend WithEvents ButColSkin As System.Windows.Forms.Button
    Friend WithEvents ButColGage As System.Windows.Forms.Button
    Friend WithEvents CBSAEComp As System.Windows.Forms.CheckBox
    Friend WithEvents LSAECF As System.Windows.Forms.Label
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents TBSAEP As System.Windows.Forms.TextBox
    Friend WithEvents TBSAET As System.Windows.Forms.TextBox
    Friend WithEvents TBSAER As System.Windows.Forms.TextBox
    Friend WithEvents CBSAEAuto As System.Windows.Forms.CheckBox
    Friend WithEvents LKp As System.Windows.Forms.Label
    Friend WithEvents CBMax As System.Windows.Forms.CheckBox
    Friend WithEvents CBMaxAv As System.Windows.Forms.CheckBox
End Class
