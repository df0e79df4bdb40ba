<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Ldunno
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
        Me.Label36 = New System.Windows.Forms.Label
        Me.Label33 = New System.Windows.Forms.Label
        Me.Label34 = New System.Windows.Forms.Label
        Me.Label35 = New System.Windows.Forms.Label
        Me.Label31 = New System.Windows.Forms.Label
        Me.Label32 = New System.Windows.Forms.Label
        Me.Label27 = New System.Windows.Forms.Label
        Me.Label28 = New System.Windows.Forms.Label
        Me.Label29 = New System.Windows.Forms.Label
        Me.Label26 = New System.Windows.Forms.Label
        Me.Label25 = New System.Windows.Forms.Label
        Me.Label24 = New System.Windows.Forms.Label
        Me.RB1 = New System.Windows.Forms.RadioButton
        Me.RB2 = New System.Windows.Forms.RadioButton
        Me.RB3 = New System.Windows.Forms.RadioButton
        Me.RB4 = New System.Windows.Forms.RadioButton
        Me.RB5 = New System.Windows.Forms.RadioButton
        Me.RB7 = New System.Windows.Forms.RadioButton
        Me.RB8 = New System.Windows.Forms.RadioButton
        Me.RB9 = New System.Windows.Forms.RadioButton
        Me.RB10 = New System.Windows.Forms.RadioButton
        Me.RB11 = New System.Windows.Forms.RadioButton
        Me.RB12 = New System.Windows.Forms.RadioButton
        Me.RB13 = New System.Windows.Forms.RadioButton
        Me.ButCancel = New System.Windows.Forms.Button
        Me.BSet = New System.Windows.Forms.Button
        Me.RB6 = New System.Windows.Forms.RadioButton
        Me.Label1 = New System.Windows.Forms.Label
        Me.RB15 = New System.Windows.Forms.RadioButton
        Me.RB14 = New System.Windows.Forms.RadioButton
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.L1 = New System.Windows.Forms.Label
        Me.L2 = New System.Windows.Forms.Label
        Me.L3 = New System.Windows.Forms.Label
        Me.L4 = New System.Windows.Forms.Label
        Me.L5 = New System.Windows.Forms.Label
        Me.L6 = New System.Windows.Forms.Label
        Me.L7 = New System.Windows.Forms.Label
        Me.L8 = New System.Windows.Forms.Label
        Me.L9 = New System.Windows.Forms.Label
        Me.L10 = New System.Windows.Forms.Label
        Me.L11 = New System.Windows.Forms.Label
        Me.L12 = New System.Windows.Forms.Label
        Me.L13 = New System.Windows.Forms.Label
        Me.L14 = New System.Windows.Forms.Label
        Me.L15 = New System.Windows.Forms.Label
        Me.L21 = New System.Windows.Forms.Label
        Me.L20 = New System.Windows.Forms.Label
        Me.L19 = New System.Windows.Forms.Label
        Me.L18 = New System.Windows.Forms.Label
        Me.L17 = New System.Windows.Forms.Label
        Me.L16 = New System.Windows.Forms.Label
        Me.RB21 = New System.Windows.Forms.RadioButton
        Me.RB20 = New System.Windows.Forms.RadioButton
        Me.LO6 = New System.Windows.Forms.Label
        Me.LO5 = New System.Windows.Forms.Label
        Me.RB19 = New System.Windows.Forms.RadioButton
        Me.RB18 = New System.Windows.Forms.RadioButton
        Me.RB17 = New System.Windows.Forms.RadioButton
        Me.RB16 = New System.Windows.Forms.RadioButton
        Me.LO4 = New System.Windows.Forms.Label
        Me.LO3 = New System.Windows.Forms.Label
        Me.LO2 = New System.Windows.Forms.Label
        Me.LO1 = New System.Windows.Forms.Label
        Me.Litem = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.L27 = New System.Windows.Forms.Label
        Me.L26 = New System.Windows.Forms.Label
        Me.L25 = New System.Windows.Forms.Label
        Me.L24 = New System.Windows.Forms.Label
        Me.L23 = New System.Windows.Forms.Label
        Me.L22 = New System.Windows.Forms.Label
        Me.RB27 = New System.Windows.Forms.RadioButton
        Me.RB26 = New System.Windows.Forms.RadioButton
        Me.LO12 = New System.Windows.Forms.Label
        Me.LO11 = New System.Windows.Forms.Label
        Me.RB25 = New System.Windows.Forms.RadioButton
        Me.RB24 = New System.Windows.Forms.RadioButton
        Me.RB23 = New System.Windows.Forms.RadioButton
        Me.RB22 = New System.Windows.Forms.RadioButton
        Me.LO10 = New System.Windows.Forms.Label
        Me.LO9 = New System.Windows.Forms.Label
        Me.LO8 = New System.Windows.Forms.Label
        Me.LO7 = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Location = New System.Drawing.Point(36, 230)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(49, 13)
        Me.Label36.TabIndex = 220
        Me.Label36.Text = "Analog 4"
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Location = New System.Drawing.Point(36, 213)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(46, 13)
        Me.Label33.TabIndex = 217
        Me.Label33.Text = "Analog3"
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Location = New System.Drawing.Point(36, 196)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(49, 13)
        Me.Label34.TabIndex = 214
        Me.Label34.Text = "Analog 2"
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Location = New System.Drawing.Point(36, 179)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(49, 13)
        Me.Label35.TabIndex = 211
        Me.Label35.Text = "Analog 1"
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Location = New System.Drawing.Point(36, 162)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(31, 13)
        Me.Label31.TabIndex = 205
        Me.Label31.Text = "Load"
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Location = New System.Drawing.Point(36, 145)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(52, 13)
        Me.Label32.TabIndex = 202
        Me.Label32.Text = "Power hp"
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Location = New System.Drawing.Point(36, 128)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(55, 13)
        Me.Label27.TabIndex = 199
        Me.Label27.Text = "Power Kw"
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Location = New System.Drawing.Point(36, 94)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(68, 13)
        Me.Label28.TabIndex = 196
        Me.Label28.Text = "Total Torque"
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Location = New System.Drawing.Point(36, 77)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(69, 13)
        Me.Label29.TabIndex = 193
        Me.Label29.Text = "Dyno Torque"
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Location = New System.Drawing.Point(36, 43)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(40, 13)
        Me.Label26.TabIndex = 190
        Me.Label26.Text = "RPM 2"
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(36, 60)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(70, 13)
        Me.Label25.TabIndex = 187
        Me.Label25.Text = "Engine (Calc)"
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(36, 26)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(37, 13)
        Me.Label24.TabIndex = 184
        Me.Label24.Text = "RPM1"
        '
        'RB1
        '
        Me.RB1.AutoSize = True
        Me.RB1.Location = New System.Drawing.Point(14, 26)
        Me.RB1.Name = "RB1"
        Me.RB1.Size = New System.Drawing.Size(14, 13)
        Me.RB1.TabIndex = 223
        Me.RB1.TabStop = True
        Me.RB1.UseVisualStyleBackColor = True
        '
        'RB2
        '
        Me.RB2.AutoSize = True
        Me.RB2.Location = New System.Drawing.Point(14, 43)
        Me.RB2.Name = "RB2"
        Me.RB2.Size = New System.Drawing.Size(14, 13)
        Me.RB2.TabIndex = 224
        Me.RB2.TabStop = True
        Me.RB2.UseVisualStyleBackColor = True
        '
        'RB3
        '
        Me.RB3.AutoSize = True
        Me.RB3.Location = New System.Drawing.Point(14, 60)
        Me.RB3.Name = "RB3"
        Me.RB3.Size = New System.Drawing.Size(14, 13)
        Me.RB3.TabIndex = 225
        Me.RB3.TabStop = True
        Me.RB3.UseVisualStyleBackColor = True
        '
        'RB4
        '
        Me.RB4.AutoSize = True
        Me.RB4.Location = New System.Drawing.Point(14, 77)
        Me.RB4.Name = "RB4"
        Me.RB4.Size = New System.Drawing.Size(14, 13)
        Me.RB4.TabIndex = 226
        Me.RB4.TabStop = True
        Me.RB4.UseVisualStyleBackColor = True
        '
        'RB5
        '
        Me.RB5.AutoSize = True
        Me.RB5.Location = New System.Drawing.Point(14, 94)
        Me.RB5.Name = "RB5"
        Me.RB5.Size = New System.Drawing.Size(14, 13)
        Me.RB5.TabIndex = 227
        Me.RB5.TabStop = True
        Me.RB5.UseVisualStyleBackColor = True
        '
        'RB7
        '
        Me.RB7.AutoSize = True
        Me.RB7.Location = New System.Drawing.Point(14, 128)
        Me.RB7.Name = "RB7"
        Me.RB7.Size = New System.Drawing.Size(14, 13)
        Me.RB7.TabIndex = 228
        Me.RB7.TabStop = True
        Me.RB7.UseVisualStyleBackColor = True
        '
        'RB8
        '
        Me.RB8.AutoSize = True
        Me.RB8.Location = New System.Drawing.Point(14, 145)
        Me.RB8.Name = "RB8"
        Me.RB8.Size = New System.Drawing.Size(14, 13)
        Me.RB8.TabIndex = 229
        Me.RB8.TabStop = True
        Me.RB8.UseVisualStyleBackColor = True
        '
        'RB9
        '
        Me.RB9.AutoSize = True
        Me.RB9.Location = New System.Drawing.Point(14, 162)
        Me.RB9.Name = "RB9"
        Me.RB9.Size = New System.Drawing.Size(14, 13)
        Me.RB9.TabIndex = 230
        Me.RB9.TabStop = True
        Me.RB9.UseVisualStyleBackColor = True
        '
        'RB10
        '
        Me.RB10.AutoSize = True
        Me.RB10.Location = New System.Drawing.Point(14, 179)
        Me.RB10.Name = "RB10"
        Me.RB10.Size = New System.Drawing.Size(14, 13)
        Me.RB10.TabIndex = 232
        Me.RB10.TabStop = True
        Me.RB10.UseVisualStyleBackColor = True
        '
        'RB11
        '
        Me.RB11.AutoSize = True
        Me.RB11.Location = New System.Drawing.Point(14, 196)
        Me.RB11.Name = "RB11"
        Me.RB11.Size = New System.Drawing.Size(14, 13)
        Me.RB11.TabIndex = 233
        Me.RB11.TabStop = True
        Me.RB11.UseVisualStyleBackColor = True
        '
        'RB12
        '
        Me.RB12.AutoSize = True
        Me.RB12.Location = New System.Drawing.Point(14, 213)
        Me.RB12.Name = "RB12"
        Me.RB12.Size = New System.Drawing.Size(14, 13)
        Me.RB12.TabIndex = 234
        Me.RB12.TabStop = True
        Me.RB12.UseVisualStyleBackColor = True
        '
        'RB13
        '
        Me.RB13.AutoSize = True
        Me.RB13.Location = New System.Drawing.Point(14, 230)
        Me.RB13.Name = "RB13"
        Me.RB13.Size = New System.Drawing.Size(14, 13)
        Me.RB13.TabIndex = 235
        Me.RB13.TabStop = True
        Me.RB13.UseVisualStyleBackColor = True
        '
        'ButCancel
        '
        Me.ButCancel.Location = New System.Drawing.Point(122, 482)
        Me.ButCancel.Name = "ButCancel"
        Me.ButCancel.Size = New System.Drawing.Size(75, 23)
        Me.ButCancel.TabIndex = 236
        Me.ButCancel.Text = "Cancel"
        Me.ButCancel.UseVisualStyleBackColor = True
        '
        'BSet
        '
        Me.BSet.Location = New System.Drawing.Point(6, 482)
        Me.BSet.Name = "BSet"
        Me.BSet.Size = New System.Drawing.Size(50, 23)
        Me.BSet.TabIndex = 237
        Me.BSet.Text = "SET"
        Me.BSet.UseVisualStyleBackColor = True
        '
        'RB6
        '
        Me.RB6.AutoSize = True
        Me.RB6.Location = New System.Drawing.Point(14, 111)
        Me.RB6.Name = "RB6"
        Me.RB6.Size = New System.Drawing.Size(14, 13)
        Me.RB6.TabIndex = 239
        Me.RB6.TabStop = True
        Me.RB6.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(36, 111)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(77, 13)
        Me.Label1.TabIndex = 238
        Me.Label1.Text = "Engine Torque"
        '
        'RB15
        '
        Me.RB15.AutoSize = True
        Me.RB15.Location = New System.Drawing.Point(14, 264)
        Me.RB15.Name = "RB15"
        Me.RB15.Size = New System.Drawing.Size(14, 13)
        Me.RB15.TabIndex = 243
        Me.RB15.TabStop = True
        Me.RB15.UseVisualStyleBackColor = True
        '
        'RB14
        '
        Me.RB14.AutoSize = True
        Me.RB14.Location = New System.Drawing.Point(14, 247)
        Me.RB14.Name = "RB14"
        Me.RB14.Size = New System.Drawing.Size(14, 13)
        Me.RB14.TabIndex = 242
        Me.RB14.TabStop = True
        Me.RB14.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(36, 264)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(70, 13)
        Me.Label2.TabIndex = 241
        Me.Label2.Text = "Linear Speed"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(36, 247)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(49, 13)
        Me.Label3.TabIndex = 240
        Me.Label3.Text = "Distance"
        '
        'L1
        '
        Me.L1.AutoSize = True
        Me.L1.Location = New System.Drawing.Point(113, 26)
        Me.L1.Name = "L1"
        Me.L1.Size = New System.Drawing.Size(39, 13)
        Me.L1.TabIndex = 244
        Me.L1.Text = "Label4"
        '
        'L2
        '
        Me.L2.AutoSize = True
        Me.L2.Location = New System.Drawing.Point(113, 43)
        Me.L2.Name = "L2"
        Me.L2.Size = New System.Drawing.Size(39, 13)
        Me.L2.TabIndex = 245
        Me.L2.Text = "Label5"
        '
        'L3
        '
        Me.L3.AutoSize = True
        Me.L3.Location = New System.Drawing.Point(113, 60)
        Me.L3.Name = "L3"
        Me.L3.Size = New System.Drawing.Size(39, 13)
        Me.L3.TabIndex = 246
        Me.L3.Text = "Label6"
        '
        'L4
        '
        Me.L4.AutoSize = True
        Me.L4.Location = New System.Drawing.Point(113, 77)
        Me.L4.Name = "L4"
        Me.L4.Size = New System.Drawing.Size(39, 13)
        Me.L4.TabIndex = 247
        Me.L4.Text = "Label7"
        '
        'L5
        '
        Me.L5.AutoSize = True
        Me.L5.Location = New System.Drawing.Point(113, 94)
        Me.L5.Name = "L5"
        Me.L5.Size = New System.Drawing.Size(39, 13)
        Me.L5.TabIndex = 248
        Me.L5.Text = "Label8"
        '
        'L6
        '
        Me.L6.AutoSize = True
        Me.L6.Location = New System.Drawing.Point(113, 111)
        Me.L6.Name = "L6"
        Me.L6.Size = New System.Drawing.Size(39, 13)
        Me.L6.TabIndex = 249
        Me.L6.Text = "Label9"
        '
        'L7
        '
        Me.L7.AutoSize = True
        Me.L7.Location = New System.Drawing.Point(113, 128)
        Me.L7.Name = "L7"
        Me.L7.Size = New System.Drawing.Size(45, 13)
        Me.L7.TabIndex = 250
        Me.L7.Text = "Label10"
        '
        'L8
        '
        Me.L8.AutoSize = True
        Me.L8.Location = New System.Drawing.Point(113, 145)
        Me.L8.Name = "L8"
        Me.L8.Size = New System.Drawing.Size(45, 13)
        Me.L8.TabIndex = 251
        Me.L8.Text = "Label11"
        '
        'L9
        '
        Me.L9.AutoSize = True
        Me.L9.Location = New System.Drawing.Point(113, 162)
        Me.L9.Name = "L9"
        Me.L9.Size = New System.Drawing.Size(45, 13)
        Me.L9.TabIndex = 252
        Me.L9.Text = "Label12"
        '
        'L10
        '
        Me.L10.AutoSize = True
        Me.L10.Location = New System.Drawing.Point(113, 179)
        Me.L10.Name = "L10"
        Me.L10.Size = New System.Drawing.Size(45, 13)
        Me.L10.TabIndex = 253
        Me.L10.Text = "Label13"
        '
        'L11
        '
        Me.L11.AutoSize = True
        Me.L11.Location = New System.Drawing.Point(113, 196)
        Me.L11.Name = "L11"
        Me.L11.Size = New System.Drawing.Size(45, 13)
        Me.L11.TabIndex = 254
        Me.L11.Text = "Label14"
        '
        'L12
        '
        Me.L12.AutoSize = True
        Me.L12.Location = New System.Drawing.Point(113, 213)
        Me.L12.Name = "L12"
        Me.L12.Size = New System.Drawing.Size(45, 13)
        Me.L12.TabIndex = 255
        Me.L12.Text = "Label15"
        '
        'L13
        '
        Me.L13.AutoSize = True
        Me.L13.Location = New System.Drawing.Point(113, 230)
        Me.L13.Name = "L13"
        Me.L13.Size = New System.Drawing.Size(45, 13)
        Me.L13.TabIndex = 256
        Me.L13.Text = "Label16"
        '
        'L14
        '
        Me.L14.AutoSize = True
        Me.L14.Location = New System.Drawing.Point(113, 247)
        Me.L14.Name = "L14"
        Me.L14.Size = New System.Drawing.Size(45, 13)
        Me.L14.TabIndex = 257
        Me.L14.Text = "Label17"
        '
        'L15
        '
        Me.L15.AutoSize = True
        Me.L15.Location = New System.Drawing.Point(113, 264)
        Me.L15.Name = "L15"
        Me.L15.Size = New System.Drawing.Size(45, 13)
        Me.L15.TabIndex = 258
        Me.L15.Text = "Label18"
        '
        'L21
        '
        Me.L21.AutoSize = True
        Me.L21.Location = New System.Drawing.Point(113, 365)
        Me.L21.Name = "L21"
        Me.L21.Size = New System.Drawing.Size(45, 13)
        Me.L21.TabIndex = 276
        Me.L21.Text = "Label19"
        '
        'L20
        '
        Me.L20.AutoSize = True
        Me.L20.Location = New System.Drawing.Point(113, 348)
        Me.L20.Name = "L20"
        Me.L20.Size = New System.Drawing.Size(45, 13)
        Me.L20.TabIndex = 275
        Me.L20.Text = "Label20"
        '
        'L19
        '
        Me.L19.AutoSize = True
        Me.L19.Location = New System.Drawing.Point(113, 331)
        Me.L19.Name = "L19"
        Me.L19.Size = New System.Drawing.Size(45, 13)
        Me.L19.TabIndex = 274
        Me.L19.Text = "Label21"
        '
        'L18
        '
        Me.L18.AutoSize = True
        Me.L18.Location = New System.Drawing.Point(113, 314)
        Me.L18.Name = "L18"
        Me.L18.Size = New System.Drawing.Size(45, 13)
        Me.L18.TabIndex = 273
        Me.L18.Text = "Label22"
        '
        'L17
        '
        Me.L17.AutoSize = True
        Me.L17.Location = New System.Drawing.Point(113, 297)
        Me.L17.Name = "L17"
        Me.L17.Size = New System.Drawing.Size(45, 13)
        Me.L17.TabIndex = 272
        Me.L17.Text = "Label23"
        '
        'L16
        '
        Me.L16.AutoSize = True
        Me.L16.Location = New System.Drawing.Point(113, 280)
        Me.L16.Name = "L16"
        Me.L16.Size = New System.Drawing.Size(45, 13)
        Me.L16.TabIndex = 271
        Me.L16.Text = "Label30"
        '
        'RB21
        '
        Me.RB21.AutoSize = True
        Me.RB21.Location = New System.Drawing.Point(14, 364)
        Me.RB21.Name = "RB21"
        Me.RB21.Size = New System.Drawing.Size(14, 13)
        Me.RB21.TabIndex = 270
        Me.RB21.TabStop = True
        Me.RB21.UseVisualStyleBackColor = True
        '
        'RB20
        '
        Me.RB20.AutoSize = True
        Me.RB20.Location = New System.Drawing.Point(14, 346)
        Me.RB20.Name = "RB20"
        Me.RB20.Size = New System.Drawing.Size(14, 13)
        Me.RB20.TabIndex = 269
        Me.RB20.TabStop = True
        Me.RB20.UseVisualStyleBackColor = True
        '
        'LO6
        '
        Me.LO6.AutoSize = True
        Me.LO6.Location = New System.Drawing.Point(36, 364)
        Me.LO6.Name = "LO6"
        Me.LO6.Size = New System.Drawing.Size(39, 13)
        Me.LO6.TabIndex = 268
        Me.LO6.Text = "OBD 6"
        '
        'LO5
        '
        Me.LO5.AutoSize = True
        Me.LO5.Location = New System.Drawing.Point(36, 348)
        Me.LO5.Name = "LO5"
        Me.LO5.Size = New System.Drawing.Size(39, 13)
        Me.LO5.TabIndex = 267
        Me.LO5.Text = "OBD 5"
        '
        'RB19
        '
        Me.RB19.AutoSize = True
        Me.RB19.Location = New System.Drawing.Point(14, 331)
        Me.RB19.Name = "RB19"
        Me.RB19.Size = New System.Drawing.Size(14, 13)
        Me.RB19.TabIndex = 266
        Me.RB19.TabStop = True
        Me.RB19.UseVisualStyleBackColor = True
        '
        'RB18
        '
        Me.RB18.AutoSize = True
        Me.RB18.Location = New System.Drawing.Point(14, 314)
        Me.RB18.Name = "RB18"
        Me.RB18.Size = New System.Drawing.Size(14, 13)
        Me.RB18.TabIndex = 265
        Me.RB18.TabStop = True
        Me.RB18.UseVisualStyleBackColor = True
        '
        'RB17
        '
        Me.RB17.AutoSize = True
        Me.RB17.Location = New System.Drawing.Point(14, 297)
        Me.RB17.Name = "RB17"
        Me.RB17.Size = New System.Drawing.Size(14, 13)
        Me.RB17.TabIndex = 264
        Me.RB17.TabStop = True
        Me.RB17.UseVisualStyleBackColor = True
        '
        'RB16
        '
        Me.RB16.AutoSize = True
        Me.RB16.Location = New System.Drawing.Point(14, 280)
        Me.RB16.Name = "RB16"
        Me.RB16.Size = New System.Drawing.Size(14, 13)
        Me.RB16.TabIndex = 263
        Me.RB16.TabStop = True
        Me.RB16.UseVisualStyleBackColor = True
        '
        'LO4
        '
        Me.LO4.AutoSize = True
        Me.LO4.Location = New System.Drawing.Point(36, 331)
        Me.LO4.Name = "LO4"
        Me.LO4.Size = New System.Drawing.Size(39, 13)
        Me.LO4.TabIndex = 262
        Me.LO4.Text = "OBD 4"
        '
        'LO3
        '
        Me.LO3.AutoSize = True
        Me.LO3.Location = New System.Drawing.Point(36, 314)
        Me.LO3.Name = "LO3"
        Me.LO3.Size = New System.Drawing.Size(39, 13)
        Me.LO3.TabIndex = 261
        Me.LO3.Text = "OBD 3"
        '
        'LO2
        '
        Me.LO2.AutoSize = True
        Me.LO2.Location = New System.Drawing.Point(36, 297)
        Me.LO2.Name = "LO2"
        Me.LO2.Size = New System.Drawing.Size(39, 13)
        Me.LO2.TabIndex = 260
        Me.LO2.Text = "OBD 2"
        '
        'LO1
        '
        Me.LO1.AutoSize = True
        Me.LO1.Location = New System.Drawing.Point(36, 280)
        Me.LO1.Name = "LO1"
        Me.LO1.Size = New System.Drawing.Size(39, 13)
        Me.LO1.TabIndex = 259
        Me.LO1.Text = "OBD 1"
        '
        'Litem
        '
        Me.Litem.AutoSize = True
        Me.Litem.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Litem.Location = New System.Drawing.Point(85, 4)
        Me.Litem.Name = "Litem"
        Me.Litem.Size = New System.Drawing.Size(37, 13)
        Me.Litem.TabIndex = 277
        Me.Litem.Text = "ITEM"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(27, 4)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(54, 13)
        Me.Label4.TabIndex = 278
        Me.Label4.Text = "SELECT"
        '
        'L27
        '
        Me.L27.AutoSize = True
        Me.L27.Location = New System.Drawing.Point(113, 464)
        Me.L27.Name = "L27"
        Me.L27.Size = New System.Drawing.Size(45, 13)
        Me.L27.TabIndex = 296
        Me.L27.Text = "Label19"
        '
        'L26
        '
        Me.L26.AutoSize = True
        Me.L26.Location = New System.Drawing.Point(113, 447)
        Me.L26.Name = "L26"
        Me.L26.Size = New System.Drawing.Size(45, 13)
        Me.L26.TabIndex = 295
        Me.L26.Text = "Label20"
        '
        'L25
        '
        Me.L25.AutoSize = True
        Me.L25.Location = New System.Drawing.Point(113, 430)
        Me.L25.Name = "L25"
        Me.L25.Size = New System.Drawing.Size(45, 13)
        Me.L25.TabIndex = 294
        Me.L25.Text = "Label21"
        '
        'L24
        '
        Me.L24.AutoSize = True
        Me.L24.Location = New System.Drawing.Point(113, 413)
        Me.L24.Name = "L24"
        Me.L24.Size = New System.Drawing.Size(45, 13)
        Me.L24.TabIndex = 293
        Me.L24.Text = "Label22"
        '
        'L23
        '
        Me.L23.AutoSize = True
        Me.L23.Location = New System.Drawing.Point(113, 396)
        Me.L23.Name = "L23"
        Me.L23.Size = New System.Drawing.Size(45, 13)
        Me.L23.TabIndex = 292
        Me.L23.Text = "Label23"
        '
        'L22
        '
        Me.L22.AutoSize = True
        Me.L22.Location = New System.Drawing.Point(113, 379)
        Me.L22.Name = "L22"
        Me.L22.Size = New System.Drawing.Size(45, 13)
        Me.L22.TabIndex = 291
        Me.L22.Text = "Label30"
        '
        'RB27
        '
        Me.RB27.AutoSize = True
        Me.RB27.Location = New System.Drawing.Point(14, 464)
        Me.RB27.Name = "RB27"
        Me.RB27.Size = New System.Drawing.Size(14, 13)
        Me.RB27.TabIndex = 290
        Me.RB27.TabStop = True
        Me.RB27.UseVisualStyleBackColor = True
        '
        'RB26
        '
        Me.RB26.AutoSize = True
        Me.RB26.Location = New System.Drawing.Point(14, 445)
        Me.RB26.Name = "RB26"
        Me.RB26.Size = New System.Drawing.Size(14, 13)
        Me.RB26.TabIndex = 289
        Me.RB26.TabStop = True
        Me.RB26.UseVisualStyleBackColor = True
        '
        'LO12
        '
        Me.LO12.AutoSize = True
        Me.LO12.Location = New System.Drawing.Point(36, 464)
        Me.LO12.Name = "LO12"
        Me.LO12.Size = New System.Drawing.Size(45, 13)
        Me.LO12.TabIndex = 288
        Me.LO12.Text = "OBD 12"
        '
        'LO11
        '
        Me.LO11.AutoSize = True
        Me.LO11.Location = New System.Drawing.Point(36, 447)
        Me.LO11.Name = "LO11"
        Me.LO11.Size = New System.Drawing.Size(45, 13)
        Me.LO11.TabIndex = 287
        Me.LO11.Text = "OBD 11"
        '
        'RB25
        '
        Me.RB25.AutoSize = True
        Me.RB25.Location = New System.Drawing.Point(14, 430)
        Me.RB25.Name = "RB25"
        Me.RB25.Size = New System.Drawing.Size(14, 13)
        Me.RB25.TabIndex = 286
        Me.RB25.TabStop = True
        Me.RB25.UseVisualStyleBackColor = True
        '
        'RB24
        '
        Me.RB24.AutoSize = True
        Me.RB24.Location = New System.Drawing.Point(14, 413)
        Me.RB24.Name = "RB24"
        Me.RB24.Size = New System.Drawing.Size(14, 13)
        Me.RB24.TabIndex = 285
        Me.RB24.TabStop = True
        Me.RB24.UseVisualStyleBackColor = True
        '
        'RB23
        '
        Me.RB23.AutoSize = True
        Me.RB23.Location = New System.Drawing.Point(14, 396)
        Me.RB23.Name = "RB23"
        Me.RB23.Size = New System.Drawing.Size(14, 13)
        Me.RB23.TabIndex = 284
        Me.RB23.TabStop = True
        Me.RB23.UseVisualStyleBackColor = True
        '
        'RB22
        '
        Me.RB22.AutoSize = True
        Me.RB22.Location = New System.Drawing.Point(14, 379)
        Me.RB22.Name = "RB22"
        Me.RB22.Size = New System.Drawing.Size(14, 13)
        Me.RB22.TabIndex = 283
        Me.RB22.TabStop = True
        Me.RB22.UseVisualStyleBackColor = True
        '
        'LO10
        '
        Me.LO10.AutoSize = True
        Me.LO10.Location = New System.Drawing.Point(36, 430)
        Me.LO10.Name = "LO10"
        Me.LO10.Size = New System.Drawing.Size(45, 13)
        Me.LO10.TabIndex = 282
        Me.LO10.Text = "OBD 10"
        '
        'LO9
        '
        Me.LO9.AutoSize = True
        Me.LO9.Location = New System.Drawing.Point(36, 413)
        Me.LO9.Name = "LO9"
        Me.LO9.Size = New System.Drawing.Size(39, 13)
        Me.LO9.TabIndex = 281
        Me.LO9.Text = "OBD 9"
        '
        'LO8
        '
        Me.LO8.AutoSize = True
        Me.LO8.Location = New System.Drawing.Point(36, 396)
        Me.LO8.Name = "LO8"
        Me.LO8.Size = New System.Drawing.Size(39, 13)
        Me.LO8.TabIndex = 280
        Me.LO8.Text = "OBD 8"
        '
        'LO7
        '
        Me.LO7.AutoSize = True
        Me.LO7.Location = New System.Drawing.Point(36, 379)
        Me.LO7.Name = "LO7"
        Me.LO7.Size = New System.Drawing.Size(39, 13)
        Me.LO7.TabIndex = 279
        Me.LO7.Text = "OBD 7"
        '
        'Ldunno
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(204, 506)
        Me.ControlBox = False
        Me.Controls.Add(Me.L27)
        Me.Controls.Add(Me.L26)
        Me.Controls.Add(Me.L25)
        Me.Controls.Add(Me.L24)
        Me.Controls.Add(Me.L23)
        Me.Controls.Add(Me.L22)
        Me.Controls.Add(Me.RB27)
        Me.Controls.Add(Me.RB26)
        Me.Controls.Add(Me.LO12)
        Me.Controls.Add(Me.LO11)
        Me.Controls.Add(Me.RB25)
        Me.Controls.Add(Me.RB24)
        Me.Controls.Add(Me.RB23)
        Me.Controls.Add(Me.RB22)
        Me.Controls.Add(Me.LO10)
        Me.Controls.Add(Me.LO9)
        Me.Controls.Add(Me.LO8)
        Me.Controls.Add(Me.LO7)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Litem)
        Me.Controls.Add(Me.L21)
        Me.Controls.Add(Me.L20)
        Me.Controls.Add(Me.L19)
        Me.Controls.Add(Me.L18)
        Me.Controls.Add(Me.L17)
        Me.Controls.Add(Me.L16)
        Me.Controls.Add(Me.RB21)
        Me.Controls.Add(Me.RB20)
        Me.Controls.Add(Me.LO6)
        Me.Controls.Add(Me.LO5)
        Me.Controls.Add(Me.RB19)
        Me.Controls.Add(Me.RB18)
        Me.Controls.Add(Me.RB17)
        Me.Controls.Add(Me.RB16)
        Me.Controls.Add(Me.LO4)
        Me.Controls.Add(Me.LO3)
        Me.Controls.Add(Me.LO2)
        Me.Controls.Add(Me.LO1)
        Me.Controls.Add(Me.L15)
        Me.Controls.Add(Me.L14)
        Me.Controls.Add(Me.L13)
        Me.Controls.Add(Me.L12)
        Me.Controls.Add(Me.L11)
        Me.Controls.Add(Me.L10)
        Me.Controls.Add(Me.L9)
        Me.Controls.Add(Me.L8)
        Me.Controls.Add(Me.L7)
        Me.Controls.Add(Me.L6)
        Me.Controls.Add(Me.L5)
        Me.Controls.Add(Me.L4)
        Me.Controls.Add(Me.L3)
        Me.Controls.Add(Me.L2)
        Me.Controls.Add(Me.L1)
        Me.Controls.Add(Me.RB15)
        Me.Controls.Add(Me.RB14)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.RB6)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.BSet)
        Me.Controls.Add(Me.ButCancel)
        Me.Controls.Add(Me.RB13)
        Me.Controls.Add(Me.RB12)
        Me.Controls.Add(Me.RB11)
        Me.Controls.Add(Me.RB10)
        Me.Controls.Add(Me.RB9)
        Me.Controls.Add(Me.RB8)
        Me.Controls.Add(Me.RB7)
        Me.Controls.Add(Me.RB5)
        Me.Controls.Add(Me.RB4)
        Me.Controls.Add(Me.RB3)
        Me.Controls.Add(Me.RB2)
        Me.Controls.Add(Me.RB1)
        Me.Controls.Add(Me.Label36)
        Me.Controls.Add(Me.Label33)
        Me.Controls.Add(Me.Label34)
        Me.Controls.Add(Me.Label35)
        Me.Controls.Add(Me.Label31)
        Me.Controls.Add(Me.Label32)
        Me.Controls.Add(Me.Label27)
        Me.Controls.Add(Me.Label28)
        Me.Controls.Add(Me.Label29)
        Me.Controls.Add(Me.Label26)
        Me.Controls.Add(Me.Label25)
        Me.Controls.Add(Me.Label24)
        Me.Name = "Ldunno"
        Me.Text = "Select Parameter to Display"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents RB1 As System.Windows.Forms.RadioButton
    Friend WithEvents RB2 As System.Windows.Forms.RadioButton
    Friend WithEvents RB3 As System.Windows.Forms.RadioButton
    Friend WithEvents RB4 As System.Windows.Forms.RadioButton
    Friend WithEvents RB5 As System.Windows.Forms.RadioButton
    Friend WithEvents RB7 As System.Windows.Forms.RadioButton
    Friend WithEvents RB8 As System.Windows.Forms.RadioButton
    Friend WithEvents RB9 As System.Windows.Forms.RadioButton
    Friend WithEvents RB10 As System.Windows.Forms.RadioButton
    Friend WithEvents RB11 As System.Windows.Forms.RadioButton
    Friend WithEvents RB12 As System.Windows.Forms.RadioButton
    Friend WithEvents RB13 As System.Windows.Forms.RadioButton
    Friend WithEvents ButCancel As System.Windows.Forms.Button
    Friend WithEvents BSet As System.Windows.Forms.Button
    Friend WithEvents RB6 As System.Windows.Forms.RadioButton
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents RB15 As System.Windows.Forms.RadioButton
    Friend WithEvents RB14 As System.Windows.Forms.RadioButton
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents L1 As System.Windows.Forms.Label
    Friend WithEvents L2 As System.Windows.Forms.Label
    Friend WithEvents L3 As System.Windows.Forms.Label
    Friend WithEvents L4 As System.Windows.Forms.Label
    Friend WithEvents L5 As System.Windows.Forms.Label
    Friend WithEvents L6 As System.Windows.Forms.Label
    Friend WithEvents L7 As System.Windows.Forms.Label
    Friend WithEvents L8 As System.Windows.Forms.Label
    Friend WithEvents L9 As System.Windows.Forms.Label
    Friend WithEvents L10 As System.Windows.Forms.Label
    Friend WithEvents L11 As System.Windows.Forms.Label
    Friend WithEvents L12 As System.Windows.Forms.Label
    Friend WithEvents L13 As System.Windows.Forms.Label
    Friend WithEvents L14 As System.Windows.Forms.Label
    Friend WithEvents L15 As System.Windows.Forms.Label
    Friend WithEvents L21 As System.Windows.Forms.Label
    Friend WithEvents L20 As System.Windows.Forms.Label
    Friend WithEvents L19 As System.Windows.Forms.Label
    Friend WithEvents L18 As System.Windows.Forms.Label
    Friend WithEvents L17 As System.Windows.Forms.Label
    Friend WithEvents L16 As System.Windows.Forms.Label
    Friend WithEvents RB21 As System.Windows.Forms.RadioButton
    Friend WithEvents RB20 As System.Windows.Forms.RadioButton
    Friend WithEvents LO6 As System.Windows.Forms.Label
    Friend WithEvents LO5 As System.Windows.Forms.Label
    Friend WithEvents RB19 As System.Windows.Forms.RadioButton
    Friend WithEvents RB18 As System.Windows.Forms.RadioButton
    Friend WithEvents RB17 As System.Windows.Forms.RadioButton
    Friend WithEvents RB16 As System.Windows.Forms.RadioButton
    Friend WithEvents LO4 As System.Windows.Forms.Label
    Friend WithEvents LO3 As System.Windows.Forms.Label
    Friend WithEvents LO2 As System.Windows.Forms.Label
    Friend WithEvents LO1 As System.Windows.Forms.Label
    Friend WithEvents Litem As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents L27 As System.Windows.Forms.Label
    Friend WithEvents L26 As System.Windows.Forms.Label
    Friend WithEvents L25 As System.Windows.Forms.Label
    Friend WithEvents L24 As System.Windows.Forms.Label
    Friend WithEvents L23 As System.Windows.Forms.Label
    Friend WithEvents L22 As System.Windows.Forms.Label
    Friend WithEvents RB27 As System.Windows.Forms.RadioButton
    Friend WithEvents RB26 As System.Windows.Forms.RadioButton
    Friend WithEvents LO12 As System.Windows.Forms.Label
    Friend WithEvents LO11 As System.Windows.Forms.Label
    Friend WithEvents RB25 As System.Windows.Forms.RadioButton
    Friend WithEvents RB24 As System.Windows.Forms.RadioButton
    Friend WithEvents RB23 As System.Windows.Forms.RadioButton
    Friend WithEvents RB22 As System.Windows.Forms.RadioButton
    Friend WithEvents LO10 As System.Windows.Forms.Label
    Friend WithEvents LO9 As System.Windows.Forms.Label
    Friend WithEvents LO8 As System.Windows.Forms.Label
    Friend WithEvents LO7 As System.Windows.Forms.Label
End Class
