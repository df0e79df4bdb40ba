Partial Class DynoMonitor
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(DynoMonitor))
        Me.Label16 = New System.Windows.Forms.Label()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.TextBox2 = New System.Windows.Forms.TextBox()
        Me.TBG1 = New System.Windows.Forms.TextBox()
        Me.ButEx = New System.Windows.Forms.Button()
        Me.TimeBox = New System.Windows.Forms.TextBox()
        Me.TBD2 = New System.Windows.Forms.TextBox()
        Me.Logging = New System.Windows.Forms.CheckBox()
        Me.CalBut = New System.Windows.Forms.Button()
        Me.ButLog = New System.Windows.Forms.Button()
        Me.TBDynoType = New System.Windows.Forms.TextBox()
        Me.TBTarg = New System.Windows.Forms.TextBox()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.ButPreset = New System.Windows.Forms.Button()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.BUTINSTA = New System.Windows.Forms.Button()
        Me.BUTAG = New System.Windows.Forms.Button()
        Me.BUTAS = New System.Windows.Forms.Button()
        Me.BUTAL = New System.Windows.Forms.Button()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.TogRPM = New System.Windows.Forms.Button()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.TBLoad2 = New System.Windows.Forms.TextBox()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.TBLoad1 = New System.Windows.Forms.TextBox()
        Me.TBRPM2 = New System.Windows.Forms.TextBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.TBAcel = New System.Windows.Forms.TextBox()
        Me.Ltarg = New System.Windows.Forms.Label()
        Me.Ldyno2 = New System.Windows.Forms.Label()
        Me.Tbrpm1 = New System.Windows.Forms.TextBox()
        Me.ButDn = New System.Windows.Forms.Button()
        Me.ButUp = New System.Windows.Forms.Button()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.CBRoad = New System.Windows.Forms.RadioButton()
        Me.CBAcel = New System.Windows.Forms.RadioButton()
        Me.CB2Point = New System.Windows.Forms.RadioButton()
        Me.CBRPM = New System.Windows.Forms.RadioButton()
        Me.CBMan = New System.Windows.Forms.RadioButton()
        Me.EStop = New System.Windows.Forms.Button()
        Me.AlarmReset = New System.Windows.Forms.Button()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.LTagline = New System.Windows.Forms.Label()
        Me.ComBut = New System.Windows.Forms.Button()
        Me.Lpow = New System.Windows.Forms.Label()
        Me.BuTare = New System.Windows.Forms.Button()
        Me.ButSav = New System.Windows.Forms.Button()
        Me.BuTune = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.TBMode = New System.Windows.Forms.TextBox()
        Me.ButGraf = New System.Windows.Forms.Button()
        Me.ButRunFile = New System.Windows.Forms.Button()
        Me.TBRunFile = New System.Windows.Forms.TextBox()
        Me.TBD4 = New System.Windows.Forms.TextBox()
        Me.TBD1 = New System.Windows.Forms.TextBox()
        Me.TBD3 = New System.Windows.Forms.TextBox()
        Me.ButRun = New System.Windows.Forms.Button()
        Me.CBCN = New System.Windows.Forms.CheckBox()
        Me.TBPowMax = New System.Windows.Forms.TextBox()
        Me.ButBrek = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.ButOBD = New System.Windows.Forms.Button()
        Me.BrollerBrek = New System.Windows.Forms.Button()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.Gage3 = New System.Windows.Forms.PictureBox()
        Me.Gage2 = New System.Windows.Forms.PictureBox()
        Me.PrintBut = New System.Windows.Forms.Button()
        Me.Gage1 = New System.Windows.Forms.PictureBox()
        Me.PrintDialog1 = New System.Windows.Forms.PrintDialog()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.LUG1 = New System.Windows.Forms.Label()
        Me.LUG3 = New System.Windows.Forms.Label()
        Me.LUG2 = New System.Windows.Forms.Label()
        Me.LGR = New System.Windows.Forms.Label()
        Me.LG3 = New System.Windows.Forms.Label()
        Me.LG2 = New System.Windows.Forms.Label()
        Me.LG1 = New System.Windows.Forms.Label()
        Me.TBG3 = New System.Windows.Forms.TextBox()
        Me.TBG2 = New System.Windows.Forms.TextBox()
        Me.LVersion = New System.Windows.Forms.Label()
        Me.Lemin = New System.Windows.Forms.Label()
        Me.LD4 = New System.Windows.Forms.Label()
        Me.LD3 = New System.Windows.Forms.Label()
        Me.LD2 = New System.Windows.Forms.Label()
        Me.LD1 = New System.Windows.Forms.Label()
        Me.LSAE = New System.Windows.Forms.Label()
        Me.Panel1.SuspendLayout()
        Me.Panel3.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Gage3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Gage2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Gage1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label16
        '
        Me.Label16.Location = New System.Drawing.Point(762, 388)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(71, 13)
        Me.Label16.TabIndex = 15
        Me.Label16.Text = "Elapsed Time"
        '
        'TextBox1
        '
        Me.TextBox1.Location = New System.Drawing.Point(56, 402)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.ReadOnly = True
        Me.TextBox1.Size = New System.Drawing.Size(249, 20)
        Me.TextBox1.TabIndex = 16
        Me.ToolTip1.SetToolTip(Me.TextBox1, "Raw Serial Data from Controller")
        '
        'TextBox2
        '
        Me.TextBox2.Location = New System.Drawing.Point(453, 402)
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.ReadOnly = True
        Me.TextBox2.Size = New System.Drawing.Size(226, 20)
        Me.TextBox2.TabIndex = 17
        Me.ToolTip1.SetToolTip(Me.TextBox2, "Data Log Filename (all data saved)")
        '
        'TBG1
        '
        Me.TBG1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TBG1.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TBG1.Location = New System.Drawing.Point(394, 205)
        Me.TBG1.Name = "TBG1"
        Me.TBG1.ReadOnly = True
        Me.TBG1.Size = New System.Drawing.Size(99, 29)
        Me.TBG1.TabIndex = 21
        Me.TBG1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ButEx
        '
        Me.ButEx.Location = New System.Drawing.Point(865, 400)
        Me.ButEx.Name = "ButEx"
        Me.ButEx.Size = New System.Drawing.Size(44, 20)
        Me.ButEx.TabIndex = 30
        Me.ButEx.Text = "Exit"
        Me.ToolTip1.SetToolTip(Me.ButEx, "Saves Calibration Data" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "  and Quits program")
        Me.ButEx.UseVisualStyleBackColor = True
        '
        'TimeBox
        '
        Me.TimeBox.Location = New System.Drawing.Point(756, 402)
        Me.TimeBox.Name = "TimeBox"
        Me.TimeBox.ReadOnly = True
        Me.TimeBox.Size = New System.Drawing.Size(84, 20)
        Me.TimeBox.TabIndex = 31
        Me.TimeBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.TimeBox, "Total time since starting program")
        '
        'TBD2
        '
        Me.TBD2.BackColor = System.Drawing.SystemColors.ControlText
        Me.TBD2.Font = New System.Drawing.Font("Microsoft Sans Serif", 24.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TBD2.ForeColor = System.Drawing.Color.Lime
        Me.TBD2.Location = New System.Drawing.Point(150, 199)
        Me.TBD2.Name = "TBD2"
        Me.TBD2.ReadOnly = True
        Me.TBD2.Size = New System.Drawing.Size(127, 44)
        Me.TBD2.TabIndex = 41
        Me.TBD2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.TBD2, "Click to change parameter")
        '
        'Logging
        '
        Me.Logging.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Logging.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Logging.Location = New System.Drawing.Point(693, 402)
        Me.Logging.Name = "Logging"
        Me.Logging.Size = New System.Drawing.Size(57, 17)
        Me.Logging.TabIndex = 67
        Me.Logging.Text = "LOG"
        Me.ToolTip1.SetToolTip(Me.Logging, "Turn Loging ON/OFF")
        Me.Logging.UseVisualStyleBackColor = True
        '
        'CalBut
        '
        Me.CalBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CalBut.Location = New System.Drawing.Point(809, 337)
        Me.CalBut.Name = "CalBut"
        Me.CalBut.Size = New System.Drawing.Size(88, 23)
        Me.CalBut.TabIndex = 69
        Me.CalBut.Text = "Calibrations"
        Me.ToolTip1.SetToolTip(Me.CalBut, "Modifies Torque, Friction, Temp, Inertia, Roller" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Pressure, Humidit" & _
        "y and other Calibration Factors." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Calibrations and Filtering for all data chan" & _
        "nels. ")
        Me.CalBut.UseVisualStyleBackColor = True
        '
        'ButLog
        '
        Me.ButLog.Location = New System.Drawing.Point(375, 399)
        Me.ButLog.Name = "ButLog"
        Me.ButLog.Size = New System.Drawing.Size(55, 23)
        Me.ButLog.TabIndex = 80
        Me.ButLog.Text = "Log File"
        Me.ToolTip1.SetToolTip(Me.ButLog, "Change DataLoging File Name")
        Me.ButLog.UseVisualStyleBackColor = True
        '
        'TBDynoType
        '
        Me.TBDynoType.Location = New System.Drawing.Point(721, 340)
        Me.TBDynoType.Name = "TBDynoType"
        Me.TBDynoType.Size = New System.Drawing.Size(71, 20)
        Me.TBDynoType.TabIndex = 86
        Me.TBDynoType.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.TBDynoType, "Dyno Type. Set in Calibrations.")
        '
        'TBTarg
        '
        Me.TBTarg.AcceptsReturn = True
        Me.TBTarg.Location = New System.Drawing.Point(61, 61)
        Me.TBTarg.Name = "TBTarg"
        Me.TBTarg.Size = New System.Drawing.Size(64, 20)
        Me.TBTarg.TabIndex = 1
        Me.TBTarg.Text = "0"
        Me.TBTarg.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.TBTarg, "Target Tuning Load:" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "MAN: % Load" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "RPM: Speed (Dy" & _
        "no or Engine)" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "ROAD: % of Road Load")
        '
        'Panel1
        '
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel1.Controls.Add(Me.ButPreset)
        Me.Panel1.Controls.Add(Me.Label19)
        Me.Panel1.Controls.Add(Me.Label5)
        Me.Panel1.Controls.Add(Me.BUTINSTA)
        Me.Panel1.Controls.Add(Me.BUTAG)
        Me.Panel1.Controls.Add(Me.BUTAS)
        Me.Panel1.Controls.Add(Me.BUTAL)
        Me.Panel1.Controls.Add(Me.Label3)
        Me.Panel1.Controls.Add(Me.TogRPM)
        Me.Panel1.Controls.Add(Me.Label27)
        Me.Panel1.Controls.Add(Me.TBLoad2)
        Me.Panel1.Controls.Add(Me.Label26)
        Me.Panel1.Controls.Add(Me.TBLoad1)
        Me.Panel1.Controls.Add(Me.TBRPM2)
        Me.Panel1.Controls.Add(Me.Label21)
        Me.Panel1.Controls.Add(Me.TBAcel)
        Me.Panel1.Controls.Add(Me.Ltarg)
        Me.Panel1.Controls.Add(Me.Ldyno2)
        Me.Panel1.Controls.Add(Me.Tbrpm1)
        Me.Panel1.Controls.Add(Me.ButDn)
        Me.Panel1.Controls.Add(Me.ButUp)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Controls.Add(Me.TBTarg)
        Me.Panel1.Controls.Add(Me.Panel3)
        Me.Panel1.Location = New System.Drawing.Point(7, 247)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(472, 148)
        Me.Panel1.TabIndex = 117
        '
        'ButPreset
        '
        Me.ButPreset.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButPreset.Location = New System.Drawing.Point(61, 85)
        Me.ButPreset.Margin = New System.Windows.Forms.Padding(2)
        Me.ButPreset.Name = "ButPreset"
        Me.ButPreset.Size = New System.Drawing.Size(64, 22)
        Me.ButPreset.TabIndex = 189
        Me.ButPreset.Text = "CLAMP"
        Me.ButPreset.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.ToolTip1.SetToolTip(Me.ButPreset, "Set Target to this value")
        Me.ButPreset.UseCompatibleTextRendering = True
        Me.ButPreset.UseVisualStyleBackColor = True
        '
        'Label19
        '
        Me.Label19.Location = New System.Drawing.Point(202, 40)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(146, 14)
        Me.Label19.TabIndex = 161
        Me.Label19.Text = "Start                        Stop"
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(198, 107)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(136, 13)
        Me.Label5.TabIndex = 188
        Me.Label5.Text = "AUTOMATIC OPTIONS"
        '
        'BUTINSTA
        '
        Me.BUTINSTA.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BUTINSTA.Location = New System.Drawing.Point(368, 116)
        Me.BUTINSTA.Margin = New System.Windows.Forms.Padding(2)
        Me.BUTINSTA.Name = "BUTINSTA"
        Me.BUTINSTA.Size = New System.Drawing.Size(95, 20)
        Me.BUTINSTA.TabIndex = 187
        Me.BUTINSTA.Text = "INSTAGRAF"
        Me.BUTINSTA.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.ToolTip1.SetToolTip(Me.BUTINSTA, "Double CLick for ""TESTING"" mode" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Displays ""Instantanious"" graf during Pu" & _
        "ll" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "when ON (GREEN). Toggles ON/OFF" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Erases old pull data whe" & _
        "n switched OFF")
        Me.BUTINSTA.UseCompatibleTextRendering = True
        Me.BUTINSTA.UseVisualStyleBackColor = True
        '
        'BUTAG
        '
        Me.BUTAG.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BUTAG.Location = New System.Drawing.Point(292, 122)
        Me.BUTAG.Margin = New System.Windows.Forms.Padding(2)
        Me.BUTAG.Name = "BUTAG"
        Me.BUTAG.Size = New System.Drawing.Size(65, 20)
        Me.BUTAG.TabIndex = 186
        Me.BUTAG.Text = "GRAF"
        Me.BUTAG.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.ToolTip1.SetToolTip(Me.BUTAG, "Automotically opens comparison GRAF after Pull" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "when ON (GREEN). Togg" & _
        "les ON/OFF")
        Me.BUTAG.UseCompatibleTextRendering = True
        Me.BUTAG.UseVisualStyleBackColor = True
        '
        'BUTAS
        '
        Me.BUTAS.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BUTAS.Location = New System.Drawing.Point(222, 122)
        Me.BUTAS.Margin = New System.Windows.Forms.Padding(2)
        Me.BUTAS.Name = "BUTAS"
        Me.BUTAS.Size = New System.Drawing.Size(65, 20)
        Me.BUTAS.TabIndex = 185
        Me.BUTAS.Text = "SAVE"
        Me.BUTAS.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.ToolTip1.SetToolTip(Me.BUTAS, "Automotically savesPULL data after each run" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "when ON (GREEN). Toggles ON/" & _
        "OFF")
        Me.BUTAS.UseCompatibleTextRendering = True
        Me.BUTAS.UseVisualStyleBackColor = True
        '
        'BUTAL
        '
        Me.BUTAL.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BUTAL.Location = New System.Drawing.Point(152, 122)
        Me.BUTAL.Margin = New System.Windows.Forms.Padding(2)
        Me.BUTAL.Name = "BUTAL"
        Me.BUTAL.Size = New System.Drawing.Size(65, 20)
        Me.BUTAL.TabIndex = 184
        Me.BUTAL.Text = "LOAD"
        Me.BUTAL.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.ToolTip1.SetToolTip(Me.BUTAL, "Automotically adjusts %Load and Acelleration" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "when ON (GREEN). Toggles ON/OFF")
        Me.BUTAL.UseCompatibleTextRendering = True
        Me.BUTAL.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(250, 69)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(35, 18)
        Me.Label3.TabIndex = 179
        Me.Label3.Text = "rpm"
        '
        'TogRPM
        '
        Me.TogRPM.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TogRPM.Location = New System.Drawing.Point(51, 113)
        Me.TogRPM.Margin = New System.Windows.Forms.Padding(2)
        Me.TogRPM.Name = "TogRPM"
        Me.TogRPM.Size = New System.Drawing.Size(91, 26)
        Me.TogRPM.TabIndex = 178
        Me.TogRPM.Text = "DYNO"
        Me.TogRPM.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.ToolTip1.SetToolTip(Me.TogRPM, "Toggles between Engine and Dyno RPM")
        Me.TogRPM.UseCompatibleTextRendering = True
        Me.TogRPM.UseVisualStyleBackColor = True
        '
        'Label27
        '
        Me.Label27.Location = New System.Drawing.Point(339, 80)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(116, 26)
        Me.Label27.TabIndex = 174
        Me.Label27.Text = "Loading starts at " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "2-point Start RPM"
        Me.Label27.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TBLoad2
        '
        Me.TBLoad2.Location = New System.Drawing.Point(291, 84)
        Me.TBLoad2.Name = "TBLoad2"
        Me.TBLoad2.Size = New System.Drawing.Size(46, 20)
        Me.TBLoad2.TabIndex = 6
        Me.TBLoad2.Text = "0"
        Me.TBLoad2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.TBLoad2, "Load at End of Pull")
        '
        'Label26
        '
        Me.Label26.Location = New System.Drawing.Point(236, 85)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(57, 19)
        Me.Label26.TabIndex = 172
        Me.Label26.Text = "% Load"
        '
        'TBLoad1
        '
        Me.TBLoad1.Location = New System.Drawing.Point(188, 84)
        Me.TBLoad1.Name = "TBLoad1"
        Me.TBLoad1.Size = New System.Drawing.Size(47, 20)
        Me.TBLoad1.TabIndex = 5
        Me.TBLoad1.Text = "0"
        Me.TBLoad1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.TBLoad1, "Load at Start of Pull")
        '
        'TBRPM2
        '
        Me.TBRPM2.Location = New System.Drawing.Point(292, 57)
        Me.TBRPM2.Name = "TBRPM2"
        Me.TBRPM2.Size = New System.Drawing.Size(45, 20)
        Me.TBRPM2.TabIndex = 4
        Me.TBRPM2.Text = "0"
        Me.TBRPM2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.TBRPM2, "Pull Stop RPM")
        '
        'Label21
        '
        Me.Label21.Location = New System.Drawing.Point(358, 42)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(66, 17)
        Me.Label21.TabIndex = 167
        Me.Label21.Text = "Seconds"
        '
        'TBAcel
        '
        Me.TBAcel.Location = New System.Drawing.Point(361, 59)
        Me.TBAcel.Name = "TBAcel"
        Me.TBAcel.Size = New System.Drawing.Size(39, 20)
        Me.TBAcel.TabIndex = 7
        Me.TBAcel.Text = "0"
        Me.TBAcel.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.TBAcel, "Target Pull Duration: Typically 12-20 sec")
        '
        'Ltarg
        '
        Me.Ltarg.Location = New System.Drawing.Point(57, 45)
        Me.Ltarg.Name = "Ltarg"
        Me.Ltarg.Size = New System.Drawing.Size(73, 14)
        Me.Ltarg.TabIndex = 162
        Me.Ltarg.Text = "Target"
        Me.Ltarg.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Ldyno2
        '
        Me.Ldyno2.Location = New System.Drawing.Point(242, 47)
        Me.Ldyno2.Name = "Ldyno2"
        Me.Ldyno2.Size = New System.Drawing.Size(45, 24)
        Me.Ldyno2.TabIndex = 158
        Me.Ldyno2.Text = "Dyno"
        Me.Ldyno2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Tbrpm1
        '
        Me.Tbrpm1.Location = New System.Drawing.Point(188, 57)
        Me.Tbrpm1.Name = "Tbrpm1"
        Me.Tbrpm1.Size = New System.Drawing.Size(48, 20)
        Me.Tbrpm1.TabIndex = 3
        Me.Tbrpm1.Text = "0"
        Me.Tbrpm1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.Tbrpm1, "Pull Start RPM")
        '
        'ButDn
        '
        Me.ButDn.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButDn.Location = New System.Drawing.Point(22, 59)
        Me.ButDn.Margin = New System.Windows.Forms.Padding(2)
        Me.ButDn.Name = "ButDn"
        Me.ButDn.Size = New System.Drawing.Size(25, 28)
        Me.ButDn.TabIndex = 156
        Me.ButDn.Text = "-"
        Me.ButDn.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.ToolTip1.SetToolTip(Me.ButDn, "Decrease Target Load")
        Me.ButDn.UseCompatibleTextRendering = True
        Me.ButDn.UseVisualStyleBackColor = True
        '
        'ButUp
        '
        Me.ButUp.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButUp.Location = New System.Drawing.Point(141, 58)
        Me.ButUp.Margin = New System.Windows.Forms.Padding(2)
        Me.ButUp.Name = "ButUp"
        Me.ButUp.Size = New System.Drawing.Size(25, 28)
        Me.ButUp.TabIndex = 151
        Me.ButUp.Text = "+"
        Me.ButUp.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.ToolTip1.SetToolTip(Me.ButUp, "Increases Target Load")
        Me.ButUp.UseCompatibleTextRendering = True
        Me.ButUp.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(10, 1)
        Me.Label2.Name = "Label2"
        Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2.Size = New System.Drawing.Size(380, 20)
        Me.Label2.TabIndex = 151
        Me.Label2.Text = "TUNING LOADING                 PULL LOADING "
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.CBRoad)
        Me.Panel3.Controls.Add(Me.CBAcel)
        Me.Panel3.Controls.Add(Me.CB2Point)
        Me.Panel3.Controls.Add(Me.CBRPM)
        Me.Panel3.Controls.Add(Me.CBMan)
        Me.Panel3.Location = New System.Drawing.Point(0, 16)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(448, 29)
        Me.Panel3.TabIndex = 175
        '
        'CBRoad
        '
        Me.CBRoad.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CBRoad.Location = New System.Drawing.Point(138, 6)
        Me.CBRoad.Name = "CBRoad"
        Me.CBRoad.Size = New System.Drawing.Size(66, 17)
        Me.CBRoad.TabIndex = 167
        Me.CBRoad.TabStop = True
        Me.CBRoad.Text = "ROAD"
        Me.CBRoad.UseVisualStyleBackColor = True
        '
        'CBAcel
        '
        Me.CBAcel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CBAcel.Location = New System.Drawing.Point(335, 6)
        Me.CBAcel.Name = "CBAcel"
        Me.CBAcel.Size = New System.Drawing.Size(92, 17)
        Me.CBAcel.TabIndex = 166
        Me.CBAcel.TabStop = True
        Me.CBAcel.Text = "Acelleration"
        Me.CBAcel.UseVisualStyleBackColor = True
        '
        'CB2Point
        '
        Me.CB2Point.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CB2Point.Location = New System.Drawing.Point(228, 6)
        Me.CB2Point.Name = "CB2Point"
        Me.CB2Point.Size = New System.Drawing.Size(65, 17)
        Me.CB2Point.TabIndex = 165
        Me.CB2Point.TabStop = True
        Me.CB2Point.Text = "2-Point"
        Me.CB2Point.UseVisualStyleBackColor = True
        '
        'CBRPM
        '
        Me.CBRPM.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CBRPM.Location = New System.Drawing.Point(72, 6)
        Me.CBRPM.Name = "CBRPM"
        Me.CBRPM.Size = New System.Drawing.Size(66, 17)
        Me.CBRPM.TabIndex = 164
        Me.CBRPM.TabStop = True
        Me.CBRPM.Text = "RPM"
        Me.CBRPM.UseVisualStyleBackColor = True
        '
        'CBMan
        '
        Me.CBMan.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CBMan.Location = New System.Drawing.Point(4, 6)
        Me.CBMan.Name = "CBMan"
        Me.CBMan.Size = New System.Drawing.Size(76, 17)
        Me.CBMan.TabIndex = 164
        Me.CBMan.TabStop = True
        Me.CBMan.Text = "MAN"
        Me.CBMan.UseVisualStyleBackColor = True
        '
        'EStop
        '
        Me.EStop.BackColor = System.Drawing.Color.Tomato
        Me.EStop.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EStop.Location = New System.Drawing.Point(840, 35)
        Me.EStop.Name = "EStop"
        Me.EStop.Size = New System.Drawing.Size(80, 23)
        Me.EStop.TabIndex = 118
        Me.EStop.Text = "E-STOP"
        Me.ToolTip1.SetToolTip(Me.EStop, "Raise ALARM")
        Me.EStop.UseVisualStyleBackColor = False
        '
        'AlarmReset
        '
        Me.AlarmReset.AutoSize = True
        Me.AlarmReset.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AlarmReset.Location = New System.Drawing.Point(840, 61)
        Me.AlarmReset.Margin = New System.Windows.Forms.Padding(2)
        Me.AlarmReset.Name = "AlarmReset"
        Me.AlarmReset.Size = New System.Drawing.Size(80, 23)
        Me.AlarmReset.TabIndex = 120
        Me.AlarmReset.Text = "Reset"
        Me.ToolTip1.SetToolTip(Me.AlarmReset, "Click to RESET ALARM" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Clear alarm condition first")
        Me.AlarmReset.UseVisualStyleBackColor = True
        '
        'LTagline
        '
        Me.LTagline.BackColor = System.Drawing.Color.Black
        Me.LTagline.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LTagline.ForeColor = System.Drawing.Color.Gold
        Me.LTagline.Location = New System.Drawing.Point(351, 5)
        Me.LTagline.Name = "LTagline"
        Me.LTagline.Size = New System.Drawing.Size(360, 25)
        Me.LTagline.TabIndex = 130
        Me.LTagline.Text = "NO Comunications with Dyno Controller. Power on, connect and click COM button to " & _
    "select port. "
        Me.LTagline.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolTip1.SetToolTip(Me.LTagline, "Resetable Tagline. Set in Calibrations")
        '
        'ComBut
        '
        Me.ComBut.Location = New System.Drawing.Point(5, 399)
        Me.ComBut.Name = "ComBut"
        Me.ComBut.Size = New System.Drawing.Size(45, 23)
        Me.ComBut.TabIndex = 132
        Me.ComBut.Text = "COM:"
        Me.ToolTip1.SetToolTip(Me.ComBut, "GREEN if comunications OK" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "RED if no coms" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Click t" & _
        "o change COM port/Baud")
        Me.ComBut.UseVisualStyleBackColor = True
        '
        'Lpow
        '
        Me.Lpow.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lpow.Location = New System.Drawing.Point(891, 368)
        Me.Lpow.Name = "Lpow"
        Me.Lpow.Size = New System.Drawing.Size(28, 13)
        Me.Lpow.TabIndex = 131
        Me.Lpow.Text = "kW"
        Me.ToolTip1.SetToolTip(Me.Lpow, "Click to toggle kW/hp")
        '
        'BuTare
        '
        Me.BuTare.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BuTare.Location = New System.Drawing.Point(712, 366)
        Me.BuTare.Margin = New System.Windows.Forms.Padding(2)
        Me.BuTare.Name = "BuTare"
        Me.BuTare.Size = New System.Drawing.Size(54, 20)
        Me.BuTare.TabIndex = 135
        Me.BuTare.Text = "TARE"
        Me.ToolTip1.SetToolTip(Me.BuTare, "Zeros the Torque reading" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Double Click to auto TARE:" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "When RPM =" & _
        " 0 & Load = 0")
        Me.BuTare.UseVisualStyleBackColor = True
        '
        'ButSav
        '
        Me.ButSav.Location = New System.Drawing.Point(308, 399)
        Me.ButSav.Name = "ButSav"
        Me.ButSav.Size = New System.Drawing.Size(45, 23)
        Me.ButSav.TabIndex = 143
        Me.ButSav.Text = "SAVE"
        Me.ToolTip1.SetToolTip(Me.ButSav, "Save Current Data to a File" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10))
        Me.ButSav.UseVisualStyleBackColor = True
        '
        'BuTune
        '
        Me.BuTune.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BuTune.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.BuTune.Location = New System.Drawing.Point(488, 374)
        Me.BuTune.Margin = New System.Windows.Forms.Padding(0)
        Me.BuTune.Name = "BuTune"
        Me.BuTune.Size = New System.Drawing.Size(50, 20)
        Me.BuTune.TabIndex = 150
        Me.BuTune.Text = "TUNE"
        Me.BuTune.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.ToolTip1.SetToolTip(Me.BuTune, "Opens Tune Assist screen" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10))
        Me.BuTune.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button2.Location = New System.Drawing.Point(488, 326)
        Me.Button2.Margin = New System.Windows.Forms.Padding(2)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(60, 22)
        Me.Button2.TabIndex = 152
        Me.Button2.Text = "RATIO"
        Me.ToolTip1.SetToolTip(Me.Button2, "Sets the Gear Ratio" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Engine/Dyno.")
        Me.Button2.UseVisualStyleBackColor = True
        '
        'TBMode
        '
        Me.TBMode.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TBMode.ForeColor = System.Drawing.Color.Red
        Me.TBMode.Location = New System.Drawing.Point(485, 247)
        Me.TBMode.Name = "TBMode"
        Me.TBMode.ReadOnly = True
        Me.TBMode.Size = New System.Drawing.Size(432, 31)
        Me.TBMode.TabIndex = 163
        Me.TBMode.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.TBMode, "Dyno Type. Set in Calibrations.")
        '
        'ButGraf
        '
        Me.ButGraf.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButGraf.Location = New System.Drawing.Point(488, 291)
        Me.ButGraf.Margin = New System.Windows.Forms.Padding(2)
        Me.ButGraf.Name = "ButGraf"
        Me.ButGraf.Size = New System.Drawing.Size(50, 22)
        Me.ButGraf.TabIndex = 171
        Me.ButGraf.Text = "GRAF"
        Me.ToolTip1.SetToolTip(Me.ButGraf, "Display Graph of data and " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "overlay data from file.")
        Me.ButGraf.UseVisualStyleBackColor = True
        '
        'ButRunFile
        '
        Me.ButRunFile.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButRunFile.Location = New System.Drawing.Point(592, 286)
        Me.ButRunFile.Margin = New System.Windows.Forms.Padding(2)
        Me.ButRunFile.Name = "ButRunFile"
        Me.ButRunFile.Size = New System.Drawing.Size(110, 22)
        Me.ButRunFile.TabIndex = 173
        Me.ButRunFile.Text = "Vehicle ID"
        Me.ToolTip1.SetToolTip(Me.ButRunFile, "Change the file name for saving pull data")
        Me.ButRunFile.UseVisualStyleBackColor = True
        '
        'TBRunFile
        '
        Me.TBRunFile.Location = New System.Drawing.Point(592, 311)
        Me.TBRunFile.Name = "TBRunFile"
        Me.TBRunFile.ReadOnly = True
        Me.TBRunFile.Size = New System.Drawing.Size(185, 20)
        Me.TBRunFile.TabIndex = 175
        Me.TBRunFile.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.TBRunFile, "Data File Path and Name")
        '
        'TBD4
        '
        Me.TBD4.BackColor = System.Drawing.SystemColors.ControlText
        Me.TBD4.Font = New System.Drawing.Font("Microsoft Sans Serif", 24.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TBD4.ForeColor = System.Drawing.Color.Lime
        Me.TBD4.Location = New System.Drawing.Point(751, 200)
        Me.TBD4.Name = "TBD4"
        Me.TBD4.ReadOnly = True
        Me.TBD4.Size = New System.Drawing.Size(131, 44)
        Me.TBD4.TabIndex = 162
        Me.TBD4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.TBD4, "Click to change parameter")
        '
        'TBD1
        '
        Me.TBD1.BackColor = System.Drawing.SystemColors.ControlText
        Me.TBD1.Font = New System.Drawing.Font("Microsoft Sans Serif", 24.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TBD1.ForeColor = System.Drawing.Color.Lime
        Me.TBD1.Location = New System.Drawing.Point(9, 199)
        Me.TBD1.Name = "TBD1"
        Me.TBD1.ReadOnly = True
        Me.TBD1.Size = New System.Drawing.Size(127, 44)
        Me.TBD1.TabIndex = 159
        Me.TBD1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.TBD1, "Click to change parameter")
        '
        'TBD3
        '
        Me.TBD3.BackColor = System.Drawing.SystemColors.ControlText
        Me.TBD3.Font = New System.Drawing.Font("Microsoft Sans Serif", 24.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TBD3.ForeColor = System.Drawing.Color.Lime
        Me.TBD3.Location = New System.Drawing.Point(608, 200)
        Me.TBD3.Name = "TBD3"
        Me.TBD3.ReadOnly = True
        Me.TBD3.Size = New System.Drawing.Size(131, 44)
        Me.TBD3.TabIndex = 151
        Me.TBD3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.TBD3, "Click to change parameter")
        '
        'ButRun
        '
        Me.ButRun.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButRun.Location = New System.Drawing.Point(712, 285)
        Me.ButRun.Margin = New System.Windows.Forms.Padding(2)
        Me.ButRun.Name = "ButRun"
        Me.ButRun.Size = New System.Drawing.Size(61, 22)
        Me.ButRun.TabIndex = 188
        Me.ButRun.Text = "RUN: 0"
        Me.ToolTip1.SetToolTip(Me.ButRun, "Click to Rest Run #")
        Me.ButRun.UseVisualStyleBackColor = True
        '
        'CBCN
        '
        Me.CBCN.Location = New System.Drawing.Point(863, 175)
        Me.CBCN.Name = "CBCN"
        Me.CBCN.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.CBCN.Size = New System.Drawing.Size(54, 20)
        Me.CBCN.TabIndex = 190
        Me.CBCN.Text = "中文"
        Me.CBCN.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolTip1.SetToolTip(Me.CBCN, "点击这里使用中文")
        Me.CBCN.UseVisualStyleBackColor = True
        '
        'TBPowMax
        '
        Me.TBPowMax.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TBPowMax.Location = New System.Drawing.Point(819, 366)
        Me.TBPowMax.Name = "TBPowMax"
        Me.TBPowMax.ReadOnly = True
        Me.TBPowMax.Size = New System.Drawing.Size(68, 22)
        Me.TBPowMax.TabIndex = 128
        Me.TBPowMax.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.TBPowMax, "MAX Power" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Click to Reset")
        '
        'ButBrek
        '
        Me.ButBrek.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButBrek.Location = New System.Drawing.Point(554, 372)
        Me.ButBrek.Margin = New System.Windows.Forms.Padding(2)
        Me.ButBrek.Name = "ButBrek"
        Me.ButBrek.Size = New System.Drawing.Size(59, 22)
        Me.ButBrek.TabIndex = 231
        Me.ButBrek.Text = "BRAKE"
        Me.ToolTip1.SetToolTip(Me.ButBrek, "Click to actuate BRAKING during spin down" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "BRAKE parameters are set in Cal" & _
        "ibrations")
        Me.ButBrek.UseVisualStyleBackColor = True
        '
        'Button1
        '
        Me.Button1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.Location = New System.Drawing.Point(628, 372)
        Me.Button1.Margin = New System.Windows.Forms.Padding(2)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(59, 22)
        Me.Button1.TabIndex = 232
        Me.Button1.Text = "LOAD"
        Me.ToolTip1.SetToolTip(Me.Button1, "Click to turn LOAD ON/OFF" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10))
        Me.Button1.UseVisualStyleBackColor = True
        '
        'ButOBD
        '
        Me.ButOBD.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButOBD.Location = New System.Drawing.Point(593, 341)
        Me.ButOBD.Margin = New System.Windows.Forms.Padding(2)
        Me.ButOBD.Name = "ButOBD"
        Me.ButOBD.Size = New System.Drawing.Size(42, 22)
        Me.ButOBD.TabIndex = 233
        Me.ButOBD.Text = "OBD"
        Me.ToolTip1.SetToolTip(Me.ButOBD, "Click to turn OBD ON/OFF" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "and manage OBD Data" & Global.Microsoft.VisualBasic.ChrW(13) & _
        Global.Microsoft.VisualBasic.ChrW(10))
        Me.ButOBD.UseVisualStyleBackColor = True
        '
        'BrollerBrek
        '
        Me.BrollerBrek.BackgroundImage = My.Resources.Resources.BrekOFF
        Me.BrollerBrek.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.BrollerBrek.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BrollerBrek.Location = New System.Drawing.Point(652, 336)
        Me.BrollerBrek.Margin = New System.Windows.Forms.Padding(2)
        Me.BrollerBrek.Name = "BrollerBrek"
        Me.BrollerBrek.Size = New System.Drawing.Size(50, 29)
        Me.BrollerBrek.TabIndex = 235
        Me.BrollerBrek.Text = "4"
        Me.ToolTip1.SetToolTip(Me.BrollerBrek, "Freez Rollers 5 sec")
        Me.BrollerBrek.UseVisualStyleBackColor = True
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = My.Resources.Resources.FAT_Power
        Me.PictureBox1.InitialImage = My.Resources.Resources.FAT_Power
        Me.PictureBox1.Location = New System.Drawing.Point(837, 88)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(84, 85)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 186
        Me.PictureBox1.TabStop = False
        Me.ToolTip1.SetToolTip(Me.PictureBox1, "Click to print this screen")
        '
        'Gage3
        '
        Me.Gage3.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Gage3.Image = CType(resources.GetObject("Gage3.Image"), System.Drawing.Image)
        Me.Gage3.Location = New System.Drawing.Point(612, 35)
        Me.Gage3.Name = "Gage3"
        Me.Gage3.Size = New System.Drawing.Size(222, 147)
        Me.Gage3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Gage3.TabIndex = 156
        Me.Gage3.TabStop = False
        Me.ToolTip1.SetToolTip(Me.Gage3, "Click to change parameter" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Right click to reset MAX")
        '
        'Gage2
        '
        Me.Gage2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Gage2.Image = CType(resources.GetObject("Gage2.Image"), System.Drawing.Image)
        Me.Gage2.Location = New System.Drawing.Point(49, 33)
        Me.Gage2.Name = "Gage2"
        Me.Gage2.Size = New System.Drawing.Size(222, 147)
        Me.Gage2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Gage2.TabIndex = 153
        Me.Gage2.TabStop = False
        Me.ToolTip1.SetToolTip(Me.Gage2, "Click to change parameter" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Right click to reset MAX")
        '
        'PrintBut
        '
        Me.PrintBut.BackgroundImage = My.Resources.Resources.JO1
        Me.PrintBut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PrintBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PrintBut.Location = New System.Drawing.Point(783, 278)
        Me.PrintBut.Name = "PrintBut"
        Me.PrintBut.Size = New System.Drawing.Size(134, 53)
        Me.PrintBut.TabIndex = 133
        Me.PrintBut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.ToolTip1.SetToolTip(Me.PrintBut, "Want to change this icon?" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "   Click to discover more!")
        Me.PrintBut.UseVisualStyleBackColor = True
        '
        'Gage1
        '
        Me.Gage1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Gage1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Gage1.Image = CType(resources.GetObject("Gage1.Image"), System.Drawing.Image)
        Me.Gage1.Location = New System.Drawing.Point(291, 34)
        Me.Gage1.Name = "Gage1"
        Me.Gage1.Size = New System.Drawing.Size(302, 207)
        Me.Gage1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Gage1.TabIndex = 78
        Me.Gage1.TabStop = False
        Me.ToolTip1.SetToolTip(Me.Gage1, "Click to change parameter" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Right click to reset MAX")
        '
        'PrintDialog1
        '
        Me.PrintDialog1.UseEXDialog = True
        '
        'Panel2
        '
        Me.Panel2.AutoSize = True
        Me.Panel2.BackColor = System.Drawing.Color.Silver
        Me.Panel2.Controls.Add(Me.BrollerBrek)
        Me.Panel2.Controls.Add(Me.ButOBD)
        Me.Panel2.Controls.Add(Me.Button1)
        Me.Panel2.Controls.Add(Me.Button2)
        Me.Panel2.Controls.Add(Me.ButBrek)
        Me.Panel2.Controls.Add(Me.TBD4)
        Me.Panel2.Controls.Add(Me.TBD1)
        Me.Panel2.Controls.Add(Me.TBD3)
        Me.Panel2.Controls.Add(Me.TBD2)
        Me.Panel2.Controls.Add(Me.CBCN)
        Me.Panel2.Controls.Add(Me.Label4)
        Me.Panel2.Controls.Add(Me.ButRun)
        Me.Panel2.Controls.Add(Me.PictureBox1)
        Me.Panel2.Controls.Add(Me.LTagline)
        Me.Panel2.Controls.Add(Me.Label1)
        Me.Panel2.Controls.Add(Me.LUG1)
        Me.Panel2.Controls.Add(Me.LUG3)
        Me.Panel2.Controls.Add(Me.LUG2)
        Me.Panel2.Controls.Add(Me.TBRunFile)
        Me.Panel2.Controls.Add(Me.ButRunFile)
        Me.Panel2.Controls.Add(Me.LGR)
        Me.Panel2.Controls.Add(Me.ButGraf)
        Me.Panel2.Controls.Add(Me.LG3)
        Me.Panel2.Controls.Add(Me.LG2)
        Me.Panel2.Controls.Add(Me.LG1)
        Me.Panel2.Controls.Add(Me.TBMode)
        Me.Panel2.Controls.Add(Me.TBG3)
        Me.Panel2.Controls.Add(Me.Gage3)
        Me.Panel2.Controls.Add(Me.TBG2)
        Me.Panel2.Controls.Add(Me.Gage2)
        Me.Panel2.Controls.Add(Me.ButSav)
        Me.Panel2.Controls.Add(Me.ComBut)
        Me.Panel2.Controls.Add(Me.TextBox1)
        Me.Panel2.Controls.Add(Me.BuTune)
        Me.Panel2.Controls.Add(Me.LVersion)
        Me.Panel2.Controls.Add(Me.Lemin)
        Me.Panel2.Controls.Add(Me.BuTare)
        Me.Panel2.Controls.Add(Me.PrintBut)
        Me.Panel2.Controls.Add(Me.Lpow)
        Me.Panel2.Controls.Add(Me.Panel1)
        Me.Panel2.Controls.Add(Me.TBPowMax)
        Me.Panel2.Controls.Add(Me.AlarmReset)
        Me.Panel2.Controls.Add(Me.EStop)
        Me.Panel2.Controls.Add(Me.ButEx)
        Me.Panel2.Controls.Add(Me.TimeBox)
        Me.Panel2.Controls.Add(Me.Label16)
        Me.Panel2.Controls.Add(Me.Logging)
        Me.Panel2.Controls.Add(Me.ButLog)
        Me.Panel2.Controls.Add(Me.TBDynoType)
        Me.Panel2.Controls.Add(Me.TextBox2)
        Me.Panel2.Controls.Add(Me.CalBut)
        Me.Panel2.Controls.Add(Me.TBG1)
        Me.Panel2.Controls.Add(Me.Gage1)
        Me.Panel2.Controls.Add(Me.LD4)
        Me.Panel2.Controls.Add(Me.LD3)
        Me.Panel2.Controls.Add(Me.LD2)
        Me.Panel2.Controls.Add(Me.LD1)
        Me.Panel2.Controls.Add(Me.LSAE)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel2.Location = New System.Drawing.Point(0, 0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(925, 428)
        Me.Panel2.TabIndex = 134
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.LightGray
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(717, 5)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(204, 25)
        Me.Label4.TabIndex = 189
        Me.Label4.Text = "EZ DYNO PULL"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.LightGray
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(5, 5)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(341, 25)
        Me.Label1.TabIndex = 185
        Me.Label1.Text = "Northwind Dyno Works"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LUG1
        '
        Me.LUG1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LUG1.AutoSize = True
        Me.LUG1.BackColor = System.Drawing.Color.Gray
        Me.LUG1.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LUG1.Location = New System.Drawing.Point(499, 208)
        Me.LUG1.Name = "LUG1"
        Me.LUG1.Size = New System.Drawing.Size(17, 24)
        Me.LUG1.TabIndex = 184
        Me.LUG1.Text = "-"
        Me.LUG1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LUG3
        '
        Me.LUG3.AutoSize = True
        Me.LUG3.BackColor = System.Drawing.Color.Gray
        Me.LUG3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LUG3.Location = New System.Drawing.Point(769, 159)
        Me.LUG3.Name = "LUG3"
        Me.LUG3.Size = New System.Drawing.Size(12, 15)
        Me.LUG3.TabIndex = 183
        Me.LUG3.Text = "-"
        Me.LUG3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LUG2
        '
        Me.LUG2.AutoSize = True
        Me.LUG2.BackColor = System.Drawing.Color.Gray
        Me.LUG2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LUG2.Location = New System.Drawing.Point(206, 157)
        Me.LUG2.Name = "LUG2"
        Me.LUG2.Size = New System.Drawing.Size(12, 15)
        Me.LUG2.TabIndex = 182
        Me.LUG2.Text = "-"
        Me.LUG2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LGR
        '
        Me.LGR.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LGR.Location = New System.Drawing.Point(546, 329)
        Me.LGR.Name = "LGR"
        Me.LGR.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LGR.Size = New System.Drawing.Size(42, 18)
        Me.LGR.TabIndex = 172
        Me.LGR.Text = "GR"
        Me.LGR.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LG3
        '
        Me.LG3.AutoSize = True
        Me.LG3.BackColor = System.Drawing.Color.Gainsboro
        Me.LG3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LG3.Location = New System.Drawing.Point(617, 40)
        Me.LG3.Name = "LG3"
        Me.LG3.Size = New System.Drawing.Size(35, 13)
        Me.LG3.TabIndex = 170
        Me.LG3.Text = "Load"
        '
        'LG2
        '
        Me.LG2.AutoSize = True
        Me.LG2.BackColor = System.Drawing.Color.Gainsboro
        Me.LG2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LG2.Location = New System.Drawing.Point(53, 38)
        Me.LG2.Name = "LG2"
        Me.LG2.Size = New System.Drawing.Size(35, 13)
        Me.LG2.TabIndex = 169
        Me.LG2.Text = "Load"
        '
        'LG1
        '
        Me.LG1.AutoSize = True
        Me.LG1.BackColor = System.Drawing.Color.Gainsboro
        Me.LG1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LG1.Location = New System.Drawing.Point(297, 39)
        Me.LG1.Name = "LG1"
        Me.LG1.Size = New System.Drawing.Size(43, 16)
        Me.LG1.TabIndex = 168
        Me.LG1.Text = "Load"
        '
        'TBG3
        '
        Me.TBG3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TBG3.Location = New System.Drawing.Point(688, 155)
        Me.TBG3.Name = "TBG3"
        Me.TBG3.ReadOnly = True
        Me.TBG3.Size = New System.Drawing.Size(73, 22)
        Me.TBG3.TabIndex = 157
        Me.TBG3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TBG2
        '
        Me.TBG2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TBG2.Location = New System.Drawing.Point(123, 153)
        Me.TBG2.Name = "TBG2"
        Me.TBG2.ReadOnly = True
        Me.TBG2.Size = New System.Drawing.Size(73, 22)
        Me.TBG2.TabIndex = 154
        Me.TBG2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'LVersion
        '
        Me.LVersion.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LVersion.Location = New System.Drawing.Point(884, 213)
        Me.LVersion.Name = "LVersion"
        Me.LVersion.Size = New System.Drawing.Size(40, 19)
        Me.LVersion.TabIndex = 145
        Me.LVersion.Text = "V18"
        '
        'Lemin
        '
        Me.Lemin.AutoSize = True
        Me.Lemin.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lemin.ForeColor = System.Drawing.Color.Red
        Me.Lemin.Location = New System.Drawing.Point(121, 371)
        Me.Lemin.Name = "Lemin"
        Me.Lemin.Size = New System.Drawing.Size(0, 13)
        Me.Lemin.TabIndex = 142
        '
        'LD4
        '
        Me.LD4.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LD4.ForeColor = System.Drawing.Color.DarkSlateGray
        Me.LD4.Location = New System.Drawing.Point(751, 178)
        Me.LD4.Name = "LD4"
        Me.LD4.Size = New System.Drawing.Size(131, 24)
        Me.LD4.TabIndex = 180
        Me.LD4.Text = "Label6"
        Me.LD4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LD3
        '
        Me.LD3.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LD3.ForeColor = System.Drawing.Color.DarkSlateGray
        Me.LD3.Location = New System.Drawing.Point(608, 178)
        Me.LD3.Name = "LD3"
        Me.LD3.Size = New System.Drawing.Size(131, 24)
        Me.LD3.TabIndex = 179
        Me.LD3.Text = "Label6"
        Me.LD3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LD2
        '
        Me.LD2.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LD2.ForeColor = System.Drawing.Color.DarkSlateGray
        Me.LD2.Location = New System.Drawing.Point(150, 177)
        Me.LD2.Name = "LD2"
        Me.LD2.Size = New System.Drawing.Size(127, 24)
        Me.LD2.TabIndex = 178
        Me.LD2.Text = "Label6"
        Me.LD2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LD1
        '
        Me.LD1.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LD1.ForeColor = System.Drawing.Color.DarkSlateGray
        Me.LD1.Location = New System.Drawing.Point(13, 177)
        Me.LD1.Name = "LD1"
        Me.LD1.Size = New System.Drawing.Size(120, 24)
        Me.LD1.TabIndex = 177
        Me.LD1.Text = "Label6"
        Me.LD1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LSAE
        '
        Me.LSAE.Location = New System.Drawing.Point(781, 370)
        Me.LSAE.Name = "LSAE"
        Me.LSAE.Size = New System.Drawing.Size(43, 16)
        Me.LSAE.TabIndex = 234
        Me.LSAE.Text = "SAE"
        '
        'DynoMonitor
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Yellow
        Me.ClientSize = New System.Drawing.Size(925, 428)
        Me.Controls.Add(Me.Panel2)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Name = "DynoMonitor"
        Me.Text = "DynoMon-5"
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Gage3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Gage2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Gage1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
