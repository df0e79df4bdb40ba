<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class GrafSet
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
        Me.Label1 = New System.Windows.Forms.Label()
        Me.ButAnaGraf = New System.Windows.Forms.Button()
        Me.LB1 = New System.Windows.Forms.ComboBox()
        Me.LB8 = New System.Windows.Forms.ComboBox()
        Me.LB7 = New System.Windows.Forms.ComboBox()
        Me.LB6 = New System.Windows.Forms.ComboBox()
        Me.LB5 = New System.Windows.Forms.ComboBox()
        Me.LB4 = New System.Windows.Forms.ComboBox()
        Me.LB3 = New System.Windows.Forms.ComboBox()
        Me.LB2 = New System.Windows.Forms.ComboBox()
        Me.LU8 = New System.Windows.Forms.Label()
        Me.LU7 = New System.Windows.Forms.Label()
        Me.LU6 = New System.Windows.Forms.Label()
        Me.LU5 = New System.Windows.Forms.Label()
        Me.LU4 = New System.Windows.Forms.Label()
        Me.LU3 = New System.Windows.Forms.Label()
        Me.LU2 = New System.Windows.Forms.Label()
        Me.LU1 = New System.Windows.Forms.Label()
        Me.LBZ3 = New System.Windows.Forms.Label()
        Me.LBZ2 = New System.Windows.Forms.Label()
        Me.LBZ1 = New System.Windows.Forms.Label()
        Me.LBX2 = New System.Windows.Forms.Label()
        Me.LBy3 = New System.Windows.Forms.Label()
        Me.LBY2 = New System.Windows.Forms.Label()
        Me.LBY1 = New System.Windows.Forms.Label()
        Me.LBX1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Bgraf = New System.Windows.Forms.Button()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.ButBS = New System.Windows.Forms.Button()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.TBAnaTarg = New System.Windows.Forms.TextBox()
        Me.ButSame = New System.Windows.Forms.Button()
        Me.ButXA = New System.Windows.Forms.Button()
        Me.TBX1 = New System.Windows.Forms.TextBox()
        Me.TBX2 = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.TBY2 = New System.Windows.Forms.TextBox()
        Me.ButYA = New System.Windows.Forms.Button()
        Me.TB2Y2 = New System.Windows.Forms.TextBox()
        Me.ButY2A = New System.Windows.Forms.Button()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.But2Last = New System.Windows.Forms.Button()
        Me.TBLineThk = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.ButBaCol = New System.Windows.Forms.Button()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.TBAnaT = New System.Windows.Forms.TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.BACGraf = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(3, 457)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(208, 13)
        Me.Label1.TabIndex = 253
        Me.Label1.Text = "Analog Graph Combined/Seperate :"
        '
        'ButAnaGraf
        '
        Me.ButAnaGraf.Location = New System.Drawing.Point(219, 454)
        Me.ButAnaGraf.Name = "ButAnaGraf"
        Me.ButAnaGraf.Size = New System.Drawing.Size(72, 20)
        Me.ButAnaGraf.TabIndex = 252
        Me.ButAnaGraf.Text = "TOP"
        Me.ButAnaGraf.UseVisualStyleBackColor = True
        '
        'LB1
        '
        Me.LB1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LB1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LB1.FormattingEnabled = True
        Me.LB1.Location = New System.Drawing.Point(79, 40)
        Me.LB1.MaxDropDownItems = 20
        Me.LB1.Name = "LB1"
        Me.LB1.Size = New System.Drawing.Size(163, 24)
        Me.LB1.TabIndex = 251
        '
        'LB8
        '
        Me.LB8.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LB8.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LB8.ForeColor = System.Drawing.Color.DarkGreen
        Me.LB8.FormattingEnabled = True
        Me.LB8.Location = New System.Drawing.Point(78, 279)
        Me.LB8.MaxDropDownItems = 20
        Me.LB8.Name = "LB8"
        Me.LB8.Size = New System.Drawing.Size(164, 24)
        Me.LB8.TabIndex = 250
        '
        'LB7
        '
        Me.LB7.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LB7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LB7.ForeColor = System.Drawing.Color.Maroon
        Me.LB7.FormattingEnabled = True
        Me.LB7.Location = New System.Drawing.Point(78, 249)
        Me.LB7.MaxDropDownItems = 20
        Me.LB7.Name = "LB7"
        Me.LB7.Size = New System.Drawing.Size(164, 24)
        Me.LB7.TabIndex = 249
        '
        'LB6
        '
        Me.LB6.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LB6.CausesValidation = False
        Me.LB6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LB6.ForeColor = System.Drawing.Color.MediumBlue
        Me.LB6.FormattingEnabled = True
        Me.LB6.Location = New System.Drawing.Point(78, 218)
        Me.LB6.MaxDropDownItems = 20
        Me.LB6.Name = "LB6"
        Me.LB6.Size = New System.Drawing.Size(164, 24)
        Me.LB6.TabIndex = 248
        '
        'LB5
        '
        Me.LB5.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LB5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LB5.FormattingEnabled = True
        Me.LB5.Location = New System.Drawing.Point(78, 184)
        Me.LB5.MaxDropDownItems = 20
        Me.LB5.Name = "LB5"
        Me.LB5.Size = New System.Drawing.Size(164, 24)
        Me.LB5.TabIndex = 247
        '
        'LB4
        '
        Me.LB4.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LB4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LB4.ForeColor = System.Drawing.Color.DarkGreen
        Me.LB4.FormattingEnabled = True
        Me.LB4.Location = New System.Drawing.Point(78, 128)
        Me.LB4.MaxDropDownItems = 20
        Me.LB4.Name = "LB4"
        Me.LB4.Size = New System.Drawing.Size(164, 24)
        Me.LB4.TabIndex = 246
        '
        'LB3
        '
        Me.LB3.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LB3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LB3.ForeColor = System.Drawing.Color.Maroon
        Me.LB3.FormattingEnabled = True
        Me.LB3.Location = New System.Drawing.Point(78, 98)
        Me.LB3.MaxDropDownItems = 20
        Me.LB3.Name = "LB3"
        Me.LB3.Size = New System.Drawing.Size(164, 24)
        Me.LB3.TabIndex = 245
        '
        'LB2
        '
        Me.LB2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LB2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LB2.ForeColor = System.Drawing.Color.MediumBlue
        Me.LB2.FormattingEnabled = True
        Me.LB2.Location = New System.Drawing.Point(78, 67)
        Me.LB2.MaxDropDownItems = 20
        Me.LB2.Name = "LB2"
        Me.LB2.Size = New System.Drawing.Size(164, 24)
        Me.LB2.TabIndex = 244
        '
        'LU8
        '
        Me.LU8.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LU8.AutoSize = True
        Me.LU8.Location = New System.Drawing.Point(245, 282)
        Me.LU8.Name = "LU8"
        Me.LU8.Size = New System.Drawing.Size(10, 13)
        Me.LU8.TabIndex = 243
        Me.LU8.Text = "-"
        '
        'LU7
        '
        Me.LU7.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LU7.AutoSize = True
        Me.LU7.Location = New System.Drawing.Point(245, 256)
        Me.LU7.Name = "LU7"
        Me.LU7.Size = New System.Drawing.Size(10, 13)
        Me.LU7.TabIndex = 242
        Me.LU7.Text = "-"
        '
        'LU6
        '
        Me.LU6.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LU6.AutoSize = True
        Me.LU6.Location = New System.Drawing.Point(245, 220)
        Me.LU6.Name = "LU6"
        Me.LU6.Size = New System.Drawing.Size(10, 13)
        Me.LU6.TabIndex = 241
        Me.LU6.Text = "-"
        '
        'LU5
        '
        Me.LU5.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LU5.AutoSize = True
        Me.LU5.Location = New System.Drawing.Point(245, 193)
        Me.LU5.Name = "LU5"
        Me.LU5.Size = New System.Drawing.Size(10, 13)
        Me.LU5.TabIndex = 240
        Me.LU5.Text = "-"
        '
        'LU4
        '
        Me.LU4.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LU4.AutoSize = True
        Me.LU4.Location = New System.Drawing.Point(245, 137)
        Me.LU4.Name = "LU4"
        Me.LU4.Size = New System.Drawing.Size(10, 13)
        Me.LU4.TabIndex = 239
        Me.LU4.Text = "-"
        '
        'LU3
        '
        Me.LU3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LU3.AutoSize = True
        Me.LU3.Location = New System.Drawing.Point(245, 111)
        Me.LU3.Name = "LU3"
        Me.LU3.Size = New System.Drawing.Size(10, 13)
        Me.LU3.TabIndex = 238
        Me.LU3.Text = "-"
        '
        'LU2
        '
        Me.LU2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LU2.AutoSize = True
        Me.LU2.Location = New System.Drawing.Point(245, 75)
        Me.LU2.Name = "LU2"
        Me.LU2.Size = New System.Drawing.Size(10, 13)
        Me.LU2.TabIndex = 237
        Me.LU2.Text = "-"
        '
        'LU1
        '
        Me.LU1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LU1.AutoSize = True
        Me.LU1.Location = New System.Drawing.Point(245, 48)
        Me.LU1.Name = "LU1"
        Me.LU1.Size = New System.Drawing.Size(10, 13)
        Me.LU1.TabIndex = 236
        Me.LU1.Text = "-"
        '
        'LBZ3
        '
        Me.LBZ3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LBZ3.AutoSize = True
        Me.LBZ3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LBZ3.ForeColor = System.Drawing.Color.DarkGreen
        Me.LBZ3.Location = New System.Drawing.Point(45, 285)
        Me.LBZ3.Name = "LBZ3"
        Me.LBZ3.Size = New System.Drawing.Size(32, 13)
        Me.LBZ3.TabIndex = 225
        Me.LBZ3.Text = "ANA"
        '
        'LBZ2
        '
        Me.LBZ2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LBZ2.AutoSize = True
        Me.LBZ2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LBZ2.ForeColor = System.Drawing.Color.DarkRed
        Me.LBZ2.Location = New System.Drawing.Point(48, 254)
        Me.LBZ2.Name = "LBZ2"
        Me.LBZ2.Size = New System.Drawing.Size(22, 13)
        Me.LBZ2.TabIndex = 224
        Me.LBZ2.Text = "Y2"
        '
        'LBZ1
        '
        Me.LBZ1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LBZ1.AutoSize = True
        Me.LBZ1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LBZ1.ForeColor = System.Drawing.Color.Blue
        Me.LBZ1.Location = New System.Drawing.Point(48, 223)
        Me.LBZ1.Name = "LBZ1"
        Me.LBZ1.Size = New System.Drawing.Size(22, 13)
        Me.LBZ1.TabIndex = 223
        Me.LBZ1.Text = "Y1"
        '
        'LBX2
        '
        Me.LBX2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LBX2.AutoSize = True
        Me.LBX2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LBX2.Location = New System.Drawing.Point(50, 190)
        Me.LBX2.Name = "LBX2"
        Me.LBX2.Size = New System.Drawing.Size(15, 13)
        Me.LBX2.TabIndex = 222
        Me.LBX2.Text = "X"
        '
        'LBy3
        '
        Me.LBy3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LBy3.AutoSize = True
        Me.LBy3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LBy3.ForeColor = System.Drawing.Color.DarkGreen
        Me.LBy3.Location = New System.Drawing.Point(45, 135)
        Me.LBy3.Name = "LBy3"
        Me.LBy3.Size = New System.Drawing.Size(32, 13)
        Me.LBy3.TabIndex = 221
        Me.LBy3.Text = "ANA"
        '
        'LBY2
        '
        Me.LBY2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LBY2.AutoSize = True
        Me.LBY2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LBY2.ForeColor = System.Drawing.Color.DarkRed
        Me.LBY2.Location = New System.Drawing.Point(48, 106)
        Me.LBY2.Name = "LBY2"
        Me.LBY2.Size = New System.Drawing.Size(22, 13)
        Me.LBY2.TabIndex = 220
        Me.LBY2.Text = "Y2"
        '
        'LBY1
        '
        Me.LBY1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LBY1.AutoSize = True
        Me.LBY1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LBY1.ForeColor = System.Drawing.Color.Blue
        Me.LBY1.Location = New System.Drawing.Point(48, 75)
        Me.LBY1.Name = "LBY1"
        Me.LBY1.Size = New System.Drawing.Size(22, 13)
        Me.LBY1.TabIndex = 219
        Me.LBY1.Text = "Y1"
        '
        'LBX1
        '
        Me.LBX1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LBX1.AutoSize = True
        Me.LBX1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LBX1.Location = New System.Drawing.Point(50, 44)
        Me.LBX1.Name = "LBX1"
        Me.LBX1.Size = New System.Drawing.Size(15, 13)
        Me.LBX1.TabIndex = 218
        Me.LBX1.Text = "X"
        '
        'Label2
        '
        Me.Label2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(21, 20)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(135, 13)
        Me.Label2.TabIndex = 254
        Me.Label2.Text = "PRIMARY PULL DATA"
        '
        'Label3
        '
        Me.Label3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(21, 163)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(155, 13)
        Me.Label3.TabIndex = 255
        Me.Label3.Text = "SECONDARY PULL DATA"
        '
        'Label4
        '
        Me.Label4.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(109, 507)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(103, 13)
        Me.Label4.TabIndex = 257
        Me.Label4.Text = "Grid Fins/Corse :"
        '
        'Bgraf
        '
        Me.Bgraf.Location = New System.Drawing.Point(218, 504)
        Me.Bgraf.Name = "Bgraf"
        Me.Bgraf.Size = New System.Drawing.Size(72, 20)
        Me.Bgraf.TabIndex = 256
        Me.Bgraf.Text = "TOP"
        Me.Bgraf.UseVisualStyleBackColor = True
        '
        'Label5
        '
        Me.Label5.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(121, 533)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(90, 13)
        Me.Label5.TabIndex = 259
        Me.Label5.Text = "BIG Summary :"
        '
        'ButBS
        '
        Me.ButBS.Location = New System.Drawing.Point(218, 531)
        Me.ButBS.Name = "ButBS"
        Me.ButBS.Size = New System.Drawing.Size(72, 20)
        Me.ButBS.TabIndex = 258
        Me.ButBS.Text = "TOP"
        Me.ButBS.UseVisualStyleBackColor = True
        '
        'Button3
        '
        Me.Button3.Location = New System.Drawing.Point(9, 586)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(51, 20)
        Me.Button3.TabIndex = 260
        Me.Button3.Text = "SET"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'Button4
        '
        Me.Button4.Location = New System.Drawing.Point(238, 586)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(61, 20)
        Me.Button4.TabIndex = 261
        Me.Button4.Text = "CANCEL"
        Me.Button4.UseVisualStyleBackColor = True
        '
        'Label6
        '
        Me.Label6.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(12, 2)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(278, 13)
        Me.Label6.TabIndex = 262
        Me.Label6.Text = "Chose what data you want to see on the graphs"
        '
        'Label7
        '
        Me.Label7.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(40, 558)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(168, 13)
        Me.Label7.TabIndex = 264
        Me.Label7.Text = "Points to Average (0 to 10) :"
        '
        'TBAnaTarg
        '
        Me.TBAnaTarg.Location = New System.Drawing.Point(218, 556)
        Me.TBAnaTarg.Name = "TBAnaTarg"
        Me.TBAnaTarg.Size = New System.Drawing.Size(71, 20)
        Me.TBAnaTarg.TabIndex = 265
        '
        'ButSame
        '
        Me.ButSame.Location = New System.Drawing.Point(206, 159)
        Me.ButSame.Name = "ButSame"
        Me.ButSame.Size = New System.Drawing.Size(85, 20)
        Me.ButSame.TabIndex = 266
        Me.ButSame.Text = "FOLLOW"
        Me.ButSame.UseVisualStyleBackColor = True
        '
        'ButXA
        '
        Me.ButXA.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButXA.Location = New System.Drawing.Point(9, 326)
        Me.ButXA.Name = "ButXA"
        Me.ButXA.Size = New System.Drawing.Size(72, 20)
        Me.ButXA.TabIndex = 267
        Me.ButXA.Text = "X-Axis"
        Me.ButXA.UseVisualStyleBackColor = True
        '
        'TBX1
        '
        Me.TBX1.Location = New System.Drawing.Point(96, 326)
        Me.TBX1.Name = "TBX1"
        Me.TBX1.Size = New System.Drawing.Size(71, 20)
        Me.TBX1.TabIndex = 268
        Me.TBX1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TBX2
        '
        Me.TBX2.Location = New System.Drawing.Point(184, 326)
        Me.TBX2.Name = "TBX2"
        Me.TBX2.Size = New System.Drawing.Size(71, 20)
        Me.TBX2.TabIndex = 269
        Me.TBX2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label8
        '
        Me.Label8.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(106, 310)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(48, 13)
        Me.Label8.TabIndex = 270
        Me.Label8.Text = "Minimum"
        '
        'Label9
        '
        Me.Label9.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(195, 310)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(51, 13)
        Me.Label9.TabIndex = 271
        Me.Label9.Text = "Maximum"
        '
        'TBY2
        '
        Me.TBY2.Location = New System.Drawing.Point(184, 352)
        Me.TBY2.Name = "TBY2"
        Me.TBY2.Size = New System.Drawing.Size(71, 20)
        Me.TBY2.TabIndex = 273
        Me.TBY2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ButYA
        '
        Me.ButYA.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButYA.ForeColor = System.Drawing.Color.Blue
        Me.ButYA.Location = New System.Drawing.Point(9, 352)
        Me.ButYA.Name = "ButYA"
        Me.ButYA.Size = New System.Drawing.Size(72, 20)
        Me.ButYA.TabIndex = 272
        Me.ButYA.Text = "Y1-Axis"
        Me.ButYA.UseVisualStyleBackColor = True
        '
        'TB2Y2
        '
        Me.TB2Y2.Location = New System.Drawing.Point(184, 378)
        Me.TB2Y2.Name = "TB2Y2"
        Me.TB2Y2.Size = New System.Drawing.Size(71, 20)
        Me.TB2Y2.TabIndex = 275
        Me.TB2Y2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ButY2A
        '
        Me.ButY2A.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButY2A.ForeColor = System.Drawing.Color.Brown
        Me.ButY2A.Location = New System.Drawing.Point(9, 378)
        Me.ButY2A.Name = "ButY2A"
        Me.ButY2A.Size = New System.Drawing.Size(72, 20)
        Me.ButY2A.TabIndex = 274
        Me.ButY2A.Text = "Y2-Axis"
        Me.ButY2A.UseVisualStyleBackColor = True
        '
        'Label10
        '
        Me.Label10.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(15, 407)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(197, 13)
        Me.Label10.TabIndex = 277
        Me.Label10.Text = "Autoload Previous to Secondary :"
        '
        'But2Last
        '
        Me.But2Last.Location = New System.Drawing.Point(219, 404)
        Me.But2Last.Name = "But2Last"
        Me.But2Last.Size = New System.Drawing.Size(72, 20)
        Me.But2Last.TabIndex = 276
        Me.But2Last.Text = "TOP"
        Me.But2Last.UseVisualStyleBackColor = True
        '
        'TBLineThk
        '
        Me.TBLineThk.Location = New System.Drawing.Point(270, 20)
        Me.TBLineThk.Name = "TBLineThk"
        Me.TBLineThk.Size = New System.Drawing.Size(29, 20)
        Me.TBLineThk.TabIndex = 279
        '
        'Label11
        '
        Me.Label11.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(193, 22)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(72, 13)
        Me.Label11.TabIndex = 278
        Me.Label11.Text = "Line Width:"
        '
        'ButBaCol
        '
        Me.ButBaCol.Location = New System.Drawing.Point(109, 586)
        Me.ButBaCol.Name = "ButBaCol"
        Me.ButBaCol.Size = New System.Drawing.Size(80, 20)
        Me.ButBaCol.TabIndex = 280
        Me.ButBaCol.Text = "Back Color"
        Me.ButBaCol.UseVisualStyleBackColor = True
        '
        'Label12
        '
        Me.Label12.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(53, 482)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(159, 13)
        Me.Label12.TabIndex = 282
        Me.Label12.Text = "Analog Target Line Value :"
        '
        'TBAnaT
        '
        Me.TBAnaT.Location = New System.Drawing.Point(218, 479)
        Me.TBAnaT.Name = "TBAnaT"
        Me.TBAnaT.Size = New System.Drawing.Size(71, 20)
        Me.TBAnaT.TabIndex = 283
        '
        'Label13
        '
        Me.Label13.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(39, 432)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(174, 13)
        Me.Label13.TabIndex = 285
        Me.Label13.Text = "Auto Close Graf at Next Pull :"
        '
        'BACGraf
        '
        Me.BACGraf.Location = New System.Drawing.Point(219, 429)
        Me.BACGraf.Name = "BACGraf"
        Me.BACGraf.Size = New System.Drawing.Size(72, 20)
        Me.BACGraf.TabIndex = 284
        Me.BACGraf.Text = "TOP"
        Me.BACGraf.UseVisualStyleBackColor = True
        '
        'GrafSet
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(303, 607)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.BACGraf)
        Me.Controls.Add(Me.TBAnaT)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.ButBaCol)
        Me.Controls.Add(Me.TBLineThk)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.But2Last)
        Me.Controls.Add(Me.TB2Y2)
        Me.Controls.Add(Me.ButY2A)
        Me.Controls.Add(Me.TBY2)
        Me.Controls.Add(Me.ButYA)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.TBX2)
        Me.Controls.Add(Me.TBX1)
        Me.Controls.Add(Me.ButXA)
        Me.Controls.Add(Me.ButSame)
        Me.Controls.Add(Me.TBAnaTarg)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Button4)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.ButBS)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Bgraf)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.ButAnaGraf)
        Me.Controls.Add(Me.LB1)
        Me.Controls.Add(Me.LB8)
        Me.Controls.Add(Me.LB7)
        Me.Controls.Add(Me.LB6)
        Me.Controls.Add(Me.LB5)
        Me.Controls.Add(Me.LB4)
        Me.Controls.Add(Me.LB3)
        Me.Controls.Add(Me.LB2)
        Me.Controls.Add(Me.LU8)
        Me.Controls.Add(Me.LU7)
        Me.Controls.Add(Me.LU6)
        Me.Controls.Add(Me.LU5)
        Me.Controls.Add(Me.LU4)
        Me.Controls.Add(Me.LU3)
        Me.Controls.Add(Me.LU2)
        Me.Controls.Add(Me.LU1)
        Me.Controls.Add(Me.LBZ3)
        Me.Controls.Add(Me.LBZ2)
        Me.Controls.Add(Me.LBZ1)
        Me.Controls.Add(Me.LBX2)
        Me.Controls.Add(Me.LBy3)
        Me.Controls.Add(Me.LBY2)
        Me.Controls.Add(Me.LBY1)
        Me.Controls.Add(Me.LBX1)
        Me.Name = "GrafSet"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "GRAF Setup: Axis, Grid, Summary Location"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents ButAnaGraf As System.Windows.Forms.Button
    Friend WithEvents LB1 As System.Windows.Forms.ComboBox
    Friend WithEvents LB8 As System.Windows.Forms.ComboBox
    Friend WithEvents LB7 As System.Windows.Forms.ComboBox
    Friend WithEvents LB6 As System.Windows.Forms.ComboBox
    Friend WithEvents LB5 As System.Windows.Forms.ComboBox
    Friend WithEvents LB4 As System.Windows.Forms.ComboBox
    Friend WithEvents LB3 As System.Windows.Forms.ComboBox
    Friend WithEvents LB2 As System.Windows.Forms.ComboBox
    Friend WithEvents LU8 As System.Windows.Forms.Label
    Friend WithEvents LU7 As System.Windows.Forms.Label
    Friend WithEvents LU6 As System.Windows.Forms.Label
    Friend WithEvents LU5 As System.Windows.Forms.Label
    Friend WithEvents LU4 As System.Windows.Forms.Label
    Friend WithEvents LU3 As System.Windows.Forms.Label
    Friend WithEvents LU2 As System.Windows.Forms.Label
    Friend WithEvents LU1 As System.Windows.Forms.Label
    Friend WithEvents LBZ3 As System.Windows.Forms.Label
    Friend WithEvents LBZ2 As System.Windows.Forms.Label
    Friend WithEvents LBZ1 As System.Windows.Forms.Label
    Friend WithEvents LBX2 As System.Windows.Forms.Label
    Friend WithEvents LBy3 As System.Windows.Forms.Label
    Friend WithEvents LBY2 As System.Windows.Forms.Label
    Friend WithEvents LBY1 As System.Windows.Forms.Label
    Friend WithEvents LBX1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Bgraf As System.Windows.Forms.Button
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents ButBS As System.Windows.Forms.Button
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents TBAnaTarg As System.Windows.Forms.TextBox
    Friend WithEvents ButSame As System.Windows.Forms.Button
    Friend WithEvents ButXA As System.Windows.Forms.Button
    Friend WithEvents TBX1 As System.Windows.Forms.TextBox
    Friend WithEvents TBX2 As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents TBY2 As System.Windows.Forms.TextBox
    Friend WithEvents ButYA As System.Windows.Forms.Button
    Friend WithEvents TB2Y2 As System.Windows.Forms.TextBox
    Friend WithEvents ButY2A As System.Windows.Forms.Button
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents But2Last As System.Windows.Forms.Button
    Friend WithEvents TBLineThk As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents ButBaCol As System.Windows.Forms.Button
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents TBAnaT As System.Windows.Forms.TextBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents BACGraf As System.Windows.Forms.Button

End Class
