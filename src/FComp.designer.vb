Partial Class FComp
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim ChartArea1 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim Legend1 As System.Windows.Forms.DataVisualization.Charting.Legend = New System.Windows.Forms.DataVisualization.Charting.Legend()
        Dim Series1 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim ChartArea2 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim Legend2 As System.Windows.Forms.DataVisualization.Charting.Legend = New System.Windows.Forms.DataVisualization.Charting.Legend()
        Dim Series2 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim ChartArea3 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim Legend3 As System.Windows.Forms.DataVisualization.Charting.Legend = New System.Windows.Forms.DataVisualization.Charting.Legend()
        Dim Series3 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Me.Chart1 = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.LData1 = New System.Windows.Forms.Label()
        Me.ButFile = New System.Windows.Forms.Button()
        Me.ButPrint = New System.Windows.Forms.Button()
        Me.ButGrafExit = New System.Windows.Forms.Button()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.LM1 = New System.Windows.Forms.Label()
        Me.LY1 = New System.Windows.Forms.Label()
        Me.LY12 = New System.Windows.Forms.Label()
        Me.LM12 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.LaxY11 = New System.Windows.Forms.Label()
        Me.LaxY21 = New System.Windows.Forms.Label()
        Me.Lana1 = New System.Windows.Forms.Label()
        Me.Chart2 = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Lrun1 = New System.Windows.Forms.Label()
        Me.LLM1 = New System.Windows.Forms.Label()
        Me.LLM2 = New System.Windows.Forms.Label()
        Me.LY2 = New System.Windows.Forms.Label()
        Me.LM2 = New System.Windows.Forms.Label()
        Me.LY22 = New System.Windows.Forms.Label()
        Me.LM22 = New System.Windows.Forms.Label()
        Me.LLM22 = New System.Windows.Forms.Label()
        Me.LLM12 = New System.Windows.Forms.Label()
        Me.Lrun2 = New System.Windows.Forms.Label()
        Me.Tbtit = New System.Windows.Forms.TextBox()
        Me.LID = New System.Windows.Forms.Label()
        Me.LX1 = New System.Windows.Forms.Label()
        Me.LX2 = New System.Windows.Forms.Label()
        Me.LabX = New System.Windows.Forms.Label()
        Me.LabY1 = New System.Windows.Forms.Label()
        Me.Ly21 = New System.Windows.Forms.Label()
        Me.Ly11 = New System.Windows.Forms.Label()
        Me.Laby2 = New System.Windows.Forms.Label()
        Me.Lz2 = New System.Windows.Forms.Label()
        Me.Lz1 = New System.Windows.Forms.Label()
        Me.LaY3 = New System.Windows.Forms.Label()
        Me.Lw2 = New System.Windows.Forms.Label()
        Me.Lw1 = New System.Windows.Forms.Label()
        Me.ButRep = New System.Windows.Forms.Button()
        Me.BtPrint = New System.Windows.Forms.Button()
        Me.PrintDialog1 = New System.Windows.Forms.PrintDialog()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Lax1 = New System.Windows.Forms.Label()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.LAXY12 = New System.Windows.Forms.Label()
        Me.LAXY22 = New System.Windows.Forms.Label()
        Me.LAX2 = New System.Windows.Forms.Label()
        Me.Chart3 = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.lm123 = New System.Windows.Forms.Label()
        Me.ly123 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.lm223 = New System.Windows.Forms.Label()
        Me.ly223 = New System.Windows.Forms.Label()
        Me.llm123 = New System.Windows.Forms.Label()
        Me.llm223 = New System.Windows.Forms.Label()
        Me.LAX23 = New System.Windows.Forms.Label()
        Me.LAX13 = New System.Windows.Forms.Label()
        Me.Lana2 = New System.Windows.Forms.Label()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.LBigMax1 = New System.Windows.Forms.Label()
        Me.LBigMax2 = New System.Windows.Forms.Label()
        Me.ButG3 = New System.Windows.Forms.Button()
        Me.ButG4 = New System.Windows.Forms.Button()
        CType(Me.Chart1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Chart2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        CType(Me.Chart3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel3.SuspendLayout()
        Me.SuspendLayout()
        '
        'Chart1
        '
        Me.Chart1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Chart1.AntiAliasing = System.Windows.Forms.DataVisualization.Charting.AntiAliasingStyles.None
        Me.Chart1.BackImageTransparentColor = System.Drawing.Color.White
        Me.Chart1.BackSecondaryColor = System.Drawing.Color.White
        ChartArea1.Name = "ChartArea1"
        Me.Chart1.ChartAreas.Add(ChartArea1)
        Legend1.Name = "Legend1"
        Me.Chart1.Legends.Add(Legend1)
        Me.Chart1.Location = New System.Drawing.Point(1, 13)
        Me.Chart1.Name = "Chart1"
        Series1.ChartArea = "ChartArea1"
        Series1.Legend = "Legend1"
        Series1.Name = "Series1"
        Me.Chart1.Series.Add(Series1)
        Me.Chart1.Size = New System.Drawing.Size(1062, 449)
        Me.Chart1.TabIndex = 0
        Me.Chart1.Text = "Chart1"
        '
        'LData1
        '
        Me.LData1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LData1.BackColor = System.Drawing.Color.White
        Me.LData1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LData1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LData1.ForeColor = System.Drawing.Color.Black
        Me.LData1.Location = New System.Drawing.Point(3, 640)
        Me.LData1.Name = "LData1"
        Me.LData1.Size = New System.Drawing.Size(202, 24)
        Me.LData1.TabIndex = 5
        Me.LData1.Text = "Current Pull Data"
        Me.LData1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolTip1.SetToolTip(Me.LData1, "Click to load Pull file")
        '
        'ButFile
        '
        Me.ButFile.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ButFile.BackColor = System.Drawing.Color.White
        Me.ButFile.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButFile.ForeColor = System.Drawing.Color.Black
        Me.ButFile.Location = New System.Drawing.Point(501, 640)
        Me.ButFile.Name = "ButFile"
        Me.ButFile.Size = New System.Drawing.Size(213, 24)
        Me.ButFile.TabIndex = 21
        Me.ButFile.Text = "File 1"
        Me.ToolTip1.SetToolTip(Me.ButFile, "Click to load Secondary pull file")
        Me.ButFile.UseVisualStyleBackColor = False
        '
        'ButPrint
        '
        Me.ButPrint.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ButPrint.Location = New System.Drawing.Point(299, 643)
        Me.ButPrint.Name = "ButPrint"
        Me.ButPrint.Size = New System.Drawing.Size(42, 20)
        Me.ButPrint.TabIndex = 25
        Me.ButPrint.Text = "JPG"
        Me.ToolTip1.SetToolTip(Me.ButPrint, "Click to print JPG to a file")
        Me.ButPrint.UseVisualStyleBackColor = True
        '
        'ButGrafExit
        '
        Me.ButGrafExit.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ButGrafExit.Location = New System.Drawing.Point(1000, 642)
        Me.ButGrafExit.Name = "ButGrafExit"
        Me.ButGrafExit.Size = New System.Drawing.Size(40, 20)
        Me.ButGrafExit.TabIndex = 26
        Me.ButGrafExit.Text = "Exit"
        Me.ButGrafExit.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(133, 4)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(30, 13)
        Me.Label3.TabIndex = 27
        Me.Label3.Text = "Max"
        '
        'Label4
        '
        Me.Label4.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(208, 4)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(23, 13)
        Me.Label4.TabIndex = 28
        Me.Label4.Text = "At "
        '
        'LM1
        '
        Me.LM1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LM1.AutoSize = True
        Me.LM1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LM1.ForeColor = System.Drawing.Color.Blue
        Me.LM1.Location = New System.Drawing.Point(123, 21)
        Me.LM1.Name = "LM1"
        Me.LM1.Size = New System.Drawing.Size(15, 20)
        Me.LM1.TabIndex = 57
        Me.LM1.Text = "-"
        '
        'LY1
        '
        Me.LY1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LY1.AutoSize = True
        Me.LY1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LY1.ForeColor = System.Drawing.Color.Blue
        Me.LY1.Location = New System.Drawing.Point(183, 20)
        Me.LY1.Name = "LY1"
        Me.LY1.Size = New System.Drawing.Size(15, 20)
        Me.LY1.TabIndex = 58
        Me.LY1.Text = "-"
        '
        'LY12
        '
        Me.LY12.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LY12.AutoSize = True
        Me.LY12.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LY12.ForeColor = System.Drawing.Color.Blue
        Me.LY12.Location = New System.Drawing.Point(188, 24)
        Me.LY12.Name = "LY12"
        Me.LY12.Size = New System.Drawing.Size(14, 20)
        Me.LY12.TabIndex = 66
        Me.LY12.Text = "-"
        '
        'LM12
        '
        Me.LM12.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LM12.AutoSize = True
        Me.LM12.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LM12.ForeColor = System.Drawing.Color.Blue
        Me.LM12.Location = New System.Drawing.Point(134, 22)
        Me.LM12.Name = "LM12"
        Me.LM12.Size = New System.Drawing.Size(14, 20)
        Me.LM12.TabIndex = 65
        Me.LM12.Text = "-"
        '
        'Label2
        '
        Me.Label2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(221, 647)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(30, 13)
        Me.Label2.TabIndex = 89
        Me.Label2.Text = "Run"
        '
        'LaxY11
        '
        Me.LaxY11.AutoSize = True
        Me.LaxY11.BackColor = System.Drawing.Color.White
        Me.LaxY11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LaxY11.ForeColor = System.Drawing.Color.Blue
        Me.LaxY11.Location = New System.Drawing.Point(13, 139)
        Me.LaxY11.Name = "LaxY11"
        Me.LaxY11.Size = New System.Drawing.Size(15, 26)
        Me.LaxY11.TabIndex = 90
        Me.LaxY11.Text = "Y" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "1"
        '
        'LaxY21
        '
        Me.LaxY21.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LaxY21.AutoSize = True
        Me.LaxY21.BackColor = System.Drawing.Color.White
        Me.LaxY21.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LaxY21.ForeColor = System.Drawing.Color.DarkRed
        Me.LaxY21.Location = New System.Drawing.Point(983, 154)
        Me.LaxY21.Name = "LaxY21"
        Me.LaxY21.Size = New System.Drawing.Size(15, 26)
        Me.LaxY21.TabIndex = 91
        Me.LaxY21.Text = "Y" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "2"
        '
        'Lana1
        '
        Me.Lana1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Lana1.AutoSize = True
        Me.Lana1.BackColor = System.Drawing.Color.White
        Me.Lana1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lana1.ForeColor = System.Drawing.Color.DarkGreen
        Me.Lana1.Location = New System.Drawing.Point(8, 506)
        Me.Lana1.Name = "Lana1"
        Me.Lana1.Size = New System.Drawing.Size(39, 13)
        Me.Lana1.TabIndex = 92
        Me.Lana1.Text = "ANA1"
        '
        'Chart2
        '
        Me.Chart2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        ChartArea2.Name = "ChartArea1"
        Me.Chart2.ChartAreas.Add(ChartArea2)
        Legend2.Name = "Legend1"
        Me.Chart2.Legends.Add(Legend2)
        Me.Chart2.Location = New System.Drawing.Point(1, 456)
        Me.Chart2.Name = "Chart2"
        Series2.ChartArea = "ChartArea1"
        Series2.Legend = "Legend1"
        Series2.Name = "Series1"
        Me.Chart2.Series.Add(Series2)
        Me.Chart2.Size = New System.Drawing.Size(1044, 180)
        Me.Chart2.TabIndex = 93
        Me.Chart2.Text = "Chart2"
        '
        'Label16
        '
        Me.Label16.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.Location = New System.Drawing.Point(741, 647)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(30, 13)
        Me.Label16.TabIndex = 113
        Me.Label16.Text = "Run"
        '
        'Label17
        '
        Me.Label17.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.Location = New System.Drawing.Point(216, 3)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(19, 13)
        Me.Label17.TabIndex = 112
        Me.Label17.Text = "At"
        '
        'Label18
        '
        Me.Label18.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.Location = New System.Drawing.Point(139, 3)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(30, 13)
        Me.Label18.TabIndex = 111
        Me.Label18.Text = "Max"
        '
        'Lrun1
        '
        Me.Lrun1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Lrun1.AutoSize = True
        Me.Lrun1.Location = New System.Drawing.Point(260, 647)
        Me.Lrun1.Name = "Lrun1"
        Me.Lrun1.Size = New System.Drawing.Size(10, 13)
        Me.Lrun1.TabIndex = 114
        Me.Lrun1.Text = "-"
        '
        'LLM1
        '
        Me.LLM1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LLM1.AutoSize = True
        Me.LLM1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LLM1.ForeColor = System.Drawing.Color.Blue
        Me.LLM1.Location = New System.Drawing.Point(1, 20)
        Me.LLM1.Name = "LLM1"
        Me.LLM1.Size = New System.Drawing.Size(15, 20)
        Me.LLM1.TabIndex = 115
        Me.LLM1.Text = "-"
        '
        'LLM2
        '
        Me.LLM2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LLM2.AutoSize = True
        Me.LLM2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LLM2.ForeColor = System.Drawing.Color.DarkRed
        Me.LLM2.Location = New System.Drawing.Point(1, 40)
        Me.LLM2.Name = "LLM2"
        Me.LLM2.Size = New System.Drawing.Size(15, 20)
        Me.LLM2.TabIndex = 118
        Me.LLM2.Text = "-"
        '
        'LY2
        '
        Me.LY2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LY2.AutoSize = True
        Me.LY2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LY2.ForeColor = System.Drawing.Color.DarkRed
        Me.LY2.Location = New System.Drawing.Point(183, 40)
        Me.LY2.Name = "LY2"
        Me.LY2.Size = New System.Drawing.Size(15, 20)
        Me.LY2.TabIndex = 117
        Me.LY2.Text = "-"
        '
        'LM2
        '
        Me.LM2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LM2.AutoSize = True
        Me.LM2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LM2.ForeColor = System.Drawing.Color.DarkRed
        Me.LM2.Location = New System.Drawing.Point(123, 41)
        Me.LM2.Name = "LM2"
        Me.LM2.Size = New System.Drawing.Size(15, 20)
        Me.LM2.TabIndex = 116
        Me.LM2.Text = "-"
        '
        'LY22
        '
        Me.LY22.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LY22.AutoSize = True
        Me.LY22.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LY22.ForeColor = System.Drawing.Color.DarkRed
        Me.LY22.Location = New System.Drawing.Point(188, 44)
        Me.LY22.Name = "LY22"
        Me.LY22.Size = New System.Drawing.Size(14, 20)
        Me.LY22.TabIndex = 120
        Me.LY22.Text = "-"
        '
        'LM22
        '
        Me.LM22.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LM22.AutoSize = True
        Me.LM22.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LM22.ForeColor = System.Drawing.Color.DarkRed
        Me.LM22.Location = New System.Drawing.Point(134, 42)
        Me.LM22.Name = "LM22"
        Me.LM22.Size = New System.Drawing.Size(14, 20)
        Me.LM22.TabIndex = 119
        Me.LM22.Text = "-"
        '
        'LLM22
        '
        Me.LLM22.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LLM22.AutoSize = True
        Me.LLM22.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LLM22.ForeColor = System.Drawing.Color.DarkRed
        Me.LLM22.Location = New System.Drawing.Point(1, 44)
        Me.LLM22.Name = "LLM22"
        Me.LLM22.Size = New System.Drawing.Size(14, 20)
        Me.LLM22.TabIndex = 122
        Me.LLM22.Text = "-"
        '
        'LLM12
        '
        Me.LLM12.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LLM12.AutoSize = True
        Me.LLM12.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LLM12.ForeColor = System.Drawing.Color.Blue
        Me.LLM12.Location = New System.Drawing.Point(1, 24)
        Me.LLM12.Name = "LLM12"
        Me.LLM12.Size = New System.Drawing.Size(14, 20)
        Me.LLM12.TabIndex = 121
        Me.LLM12.Text = "-"
        '
        'Lrun2
        '
        Me.Lrun2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Lrun2.AutoSize = True
        Me.Lrun2.Location = New System.Drawing.Point(789, 647)
        Me.Lrun2.Name = "Lrun2"
        Me.Lrun2.Size = New System.Drawing.Size(10, 13)
        Me.Lrun2.TabIndex = 123
        Me.Lrun2.Text = "-"
        '
        'Tbtit
        '
        Me.Tbtit.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Tbtit.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Tbtit.Location = New System.Drawing.Point(327, -2)
        Me.Tbtit.Name = "Tbtit"
        Me.Tbtit.Size = New System.Drawing.Size(610, 38)
        Me.Tbtit.TabIndex = 124
        Me.Tbtit.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'LID
        '
        Me.LID.AutoSize = True
        Me.LID.BackColor = System.Drawing.Color.White
        Me.LID.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LID.Location = New System.Drawing.Point(7, 7)
        Me.LID.Name = "LID"
        Me.LID.Size = New System.Drawing.Size(66, 13)
        Me.LID.TabIndex = 133
        Me.LID.Text = "Vehicle ID"
        '
        'LX1
        '
        Me.LX1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LX1.AutoSize = True
        Me.LX1.BackColor = System.Drawing.Color.White
        Me.LX1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LX1.Location = New System.Drawing.Point(97, 376)
        Me.LX1.Name = "LX1"
        Me.LX1.Size = New System.Drawing.Size(13, 16)
        Me.LX1.TabIndex = 134
        Me.LX1.Text = "-"
        Me.LX1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LX2
        '
        Me.LX2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LX2.AutoSize = True
        Me.LX2.BackColor = System.Drawing.Color.White
        Me.LX2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LX2.ForeColor = System.Drawing.Color.Gray
        Me.LX2.Location = New System.Drawing.Point(97, 393)
        Me.LX2.Name = "LX2"
        Me.LX2.Size = New System.Drawing.Size(12, 16)
        Me.LX2.TabIndex = 135
        Me.LX2.Text = "-"
        Me.LX2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LabX
        '
        Me.LabX.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabX.AutoSize = True
        Me.LabX.BackColor = System.Drawing.Color.White
        Me.LabX.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabX.Location = New System.Drawing.Point(97, 360)
        Me.LabX.Name = "LabX"
        Me.LabX.Size = New System.Drawing.Size(13, 16)
        Me.LabX.TabIndex = 136
        Me.LabX.Text = "-"
        Me.LabX.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LabY1
        '
        Me.LabY1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabY1.AutoSize = True
        Me.LabY1.BackColor = System.Drawing.Color.White
        Me.LabY1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabY1.ForeColor = System.Drawing.Color.Blue
        Me.LabY1.Location = New System.Drawing.Point(192, 360)
        Me.LabY1.Name = "LabY1"
        Me.LabY1.Size = New System.Drawing.Size(13, 16)
        Me.LabY1.TabIndex = 139
        Me.LabY1.Text = "-"
        Me.LabY1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Ly21
        '
        Me.Ly21.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Ly21.AutoSize = True
        Me.Ly21.BackColor = System.Drawing.Color.White
        Me.Ly21.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Ly21.ForeColor = System.Drawing.Color.Blue
        Me.Ly21.Location = New System.Drawing.Point(192, 393)
        Me.Ly21.Name = "Ly21"
        Me.Ly21.Size = New System.Drawing.Size(12, 16)
        Me.Ly21.TabIndex = 138
        Me.Ly21.Text = "-"
        Me.Ly21.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Ly11
        '
        Me.Ly11.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Ly11.AutoSize = True
        Me.Ly11.BackColor = System.Drawing.Color.White
        Me.Ly11.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Ly11.ForeColor = System.Drawing.Color.Blue
        Me.Ly11.Location = New System.Drawing.Point(192, 376)
        Me.Ly11.Name = "Ly11"
        Me.Ly11.Size = New System.Drawing.Size(13, 16)
        Me.Ly11.TabIndex = 137
        Me.Ly11.Text = "-"
        Me.Ly11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Laby2
        '
        Me.Laby2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Laby2.AutoSize = True
        Me.Laby2.BackColor = System.Drawing.Color.White
        Me.Laby2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Laby2.ForeColor = System.Drawing.Color.Brown
        Me.Laby2.Location = New System.Drawing.Point(292, 360)
        Me.Laby2.Name = "Laby2"
        Me.Laby2.Size = New System.Drawing.Size(13, 16)
        Me.Laby2.TabIndex = 142
        Me.Laby2.Text = "-"
        Me.Laby2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Lz2
        '
        Me.Lz2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Lz2.AutoSize = True
        Me.Lz2.BackColor = System.Drawing.Color.White
        Me.Lz2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lz2.ForeColor = System.Drawing.Color.Brown
        Me.Lz2.Location = New System.Drawing.Point(292, 393)
        Me.Lz2.Name = "Lz2"
        Me.Lz2.Size = New System.Drawing.Size(12, 16)
        Me.Lz2.TabIndex = 141
        Me.Lz2.Text = "-"
        Me.Lz2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Lz1
        '
        Me.Lz1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Lz1.AutoSize = True
        Me.Lz1.BackColor = System.Drawing.Color.White
        Me.Lz1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lz1.ForeColor = System.Drawing.Color.Brown
        Me.Lz1.Location = New System.Drawing.Point(292, 376)
        Me.Lz1.Name = "Lz1"
        Me.Lz1.Size = New System.Drawing.Size(13, 16)
        Me.Lz1.TabIndex = 140
        Me.Lz1.Text = "-"
        Me.Lz1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LaY3
        '
        Me.LaY3.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LaY3.AutoSize = True
        Me.LaY3.BackColor = System.Drawing.Color.White
        Me.LaY3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LaY3.ForeColor = System.Drawing.Color.Green
        Me.LaY3.Location = New System.Drawing.Point(395, 360)
        Me.LaY3.Name = "LaY3"
        Me.LaY3.Size = New System.Drawing.Size(13, 16)
        Me.LaY3.TabIndex = 145
        Me.LaY3.Text = "-"
        Me.LaY3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Lw2
        '
        Me.Lw2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Lw2.AutoSize = True
        Me.Lw2.BackColor = System.Drawing.Color.White
        Me.Lw2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lw2.ForeColor = System.Drawing.Color.Green
        Me.Lw2.Location = New System.Drawing.Point(395, 393)
        Me.Lw2.Name = "Lw2"
        Me.Lw2.Size = New System.Drawing.Size(12, 16)
        Me.Lw2.TabIndex = 144
        Me.Lw2.Text = "-"
        Me.Lw2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Lw1
        '
        Me.Lw1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Lw1.AutoSize = True
        Me.Lw1.BackColor = System.Drawing.Color.White
        Me.Lw1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lw1.ForeColor = System.Drawing.Color.Green
        Me.Lw1.Location = New System.Drawing.Point(395, 376)
        Me.Lw1.Name = "Lw1"
        Me.Lw1.Size = New System.Drawing.Size(13, 16)
        Me.Lw1.TabIndex = 143
        Me.Lw1.Text = "-"
        Me.Lw1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ButRep
        '
        Me.ButRep.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ButRep.Location = New System.Drawing.Point(356, 643)
        Me.ButRep.Name = "ButRep"
        Me.ButRep.Size = New System.Drawing.Size(50, 20)
        Me.ButRep.TabIndex = 198
        Me.ButRep.Text = "Report"
        Me.ToolTip1.SetToolTip(Me.ButRep, "Click for a report with screen shot and data in Excel")
        Me.ButRep.UseVisualStyleBackColor = True
        '
        'BtPrint
        '
        Me.BtPrint.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtPrint.Location = New System.Drawing.Point(423, 643)
        Me.BtPrint.Name = "BtPrint"
        Me.BtPrint.Size = New System.Drawing.Size(50, 20)
        Me.BtPrint.TabIndex = 212
        Me.BtPrint.Text = "Print"
        Me.ToolTip1.SetToolTip(Me.BtPrint, "Print screen to a printer")
        Me.BtPrint.UseVisualStyleBackColor = True
        '
        'PrintDialog1
        '
        Me.PrintDialog1.UseEXDialog = True
        '
        'Button2
        '
        Me.Button2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button2.Location = New System.Drawing.Point(929, 642)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(64, 20)
        Me.Button2.TabIndex = 213
        Me.Button2.Text = "SETUP"
        Me.ToolTip1.SetToolTip(Me.Button2, "Click to edit graf setup parameters")
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.NavajoWhite
        Me.Panel1.Controls.Add(Me.Label3)
        Me.Panel1.Controls.Add(Me.Label4)
        Me.Panel1.Controls.Add(Me.LM1)
        Me.Panel1.Controls.Add(Me.LY1)
        Me.Panel1.Controls.Add(Me.LLM1)
        Me.Panel1.Controls.Add(Me.LM2)
        Me.Panel1.Controls.Add(Me.LY2)
        Me.Panel1.Controls.Add(Me.LLM2)
        Me.Panel1.Location = New System.Drawing.Point(87, 37)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(254, 66)
        Me.Panel1.TabIndex = 214
        '
        'Lax1
        '
        Me.Lax1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Lax1.AutoSize = True
        Me.Lax1.BackColor = System.Drawing.Color.White
        Me.Lax1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lax1.Location = New System.Drawing.Point(154, 440)
        Me.Lax1.Name = "Lax1"
        Me.Lax1.Size = New System.Drawing.Size(22, 13)
        Me.Lax1.TabIndex = 215
        Me.Lax1.Text = "X1"
        '
        'Panel2
        '
        Me.Panel2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel2.BackColor = System.Drawing.Color.NavajoWhite
        Me.Panel2.Controls.Add(Me.Label18)
        Me.Panel2.Controls.Add(Me.LM12)
        Me.Panel2.Controls.Add(Me.LY12)
        Me.Panel2.Controls.Add(Me.Label17)
        Me.Panel2.Controls.Add(Me.LM22)
        Me.Panel2.Controls.Add(Me.LY22)
        Me.Panel2.Controls.Add(Me.LLM12)
        Me.Panel2.Controls.Add(Me.LLM22)
        Me.Panel2.Location = New System.Drawing.Point(689, 352)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(262, 66)
        Me.Panel2.TabIndex = 215
        '
        'LAXY12
        '
        Me.LAXY12.AutoSize = True
        Me.LAXY12.BackColor = System.Drawing.Color.White
        Me.LAXY12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LAXY12.ForeColor = System.Drawing.Color.Blue
        Me.LAXY12.Location = New System.Drawing.Point(13, 236)
        Me.LAXY12.Name = "LAXY12"
        Me.LAXY12.Size = New System.Drawing.Size(14, 26)
        Me.LAXY12.TabIndex = 216
        Me.LAXY12.Text = "Y" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "1"
        '
        'LAXY22
        '
        Me.LAXY22.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LAXY22.AutoSize = True
        Me.LAXY22.BackColor = System.Drawing.Color.White
        Me.LAXY22.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LAXY22.ForeColor = System.Drawing.Color.DarkRed
        Me.LAXY22.Location = New System.Drawing.Point(983, 236)
        Me.LAXY22.Name = "LAXY22"
        Me.LAXY22.Size = New System.Drawing.Size(14, 26)
        Me.LAXY22.TabIndex = 217
        Me.LAXY22.Text = "Y" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "2"
        '
        'LAX2
        '
        Me.LAX2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.LAX2.AutoSize = True
        Me.LAX2.BackColor = System.Drawing.Color.White
        Me.LAX2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LAX2.Location = New System.Drawing.Point(324, 440)
        Me.LAX2.Name = "LAX2"
        Me.LAX2.Size = New System.Drawing.Size(22, 13)
        Me.LAX2.TabIndex = 218
        Me.LAX2.Text = "X2"
        '
        'Chart3
        '
        Me.Chart3.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        ChartArea3.Name = "ChartArea1"
        Me.Chart3.ChartAreas.Add(ChartArea3)
        Legend3.Name = "Legend1"
        Me.Chart3.Legends.Add(Legend3)
        Me.Chart3.Location = New System.Drawing.Point(0, 14)
        Me.Chart3.Name = "Chart3"
        Series3.ChartArea = "ChartArea1"
        Series3.Legend = "Legend1"
        Series3.Name = "Series1"
        Me.Chart3.Series.Add(Series3)
        Me.Chart3.Size = New System.Drawing.Size(1062, 623)
        Me.Chart3.TabIndex = 219
        Me.Chart3.Text = "Chart3"
        '
        'Panel3
        '
        Me.Panel3.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel3.BackColor = System.Drawing.Color.NavajoWhite
        Me.Panel3.Controls.Add(Me.Label1)
        Me.Panel3.Controls.Add(Me.lm123)
        Me.Panel3.Controls.Add(Me.ly123)
        Me.Panel3.Controls.Add(Me.Label8)
        Me.Panel3.Controls.Add(Me.lm223)
        Me.Panel3.Controls.Add(Me.ly223)
        Me.Panel3.Controls.Add(Me.llm123)
        Me.Panel3.Controls.Add(Me.llm223)
        Me.Panel3.Location = New System.Drawing.Point(689, 519)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(265, 66)
        Me.Panel3.TabIndex = 216
        '
        'Label1
        '
        Me.Label1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(142, 2)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(30, 13)
        Me.Label1.TabIndex = 111
        Me.Label1.Text = "Max"
        '
        'lm123
        '
        Me.lm123.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lm123.AutoSize = True
        Me.lm123.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lm123.ForeColor = System.Drawing.Color.Blue
        Me.lm123.Location = New System.Drawing.Point(134, 20)
        Me.lm123.Name = "lm123"
        Me.lm123.Size = New System.Drawing.Size(14, 20)
        Me.lm123.TabIndex = 65
        Me.lm123.Text = "-"
        '
        'ly123
        '
        Me.ly123.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ly123.AutoSize = True
        Me.ly123.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ly123.ForeColor = System.Drawing.Color.Blue
        Me.ly123.Location = New System.Drawing.Point(191, 23)
        Me.ly123.Name = "ly123"
        Me.ly123.Size = New System.Drawing.Size(14, 20)
        Me.ly123.TabIndex = 66
        Me.ly123.Text = "-"
        '
        'Label8
        '
        Me.Label8.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(219, 2)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(19, 13)
        Me.Label8.TabIndex = 112
        Me.Label8.Text = "At"
        '
        'lm223
        '
        Me.lm223.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lm223.AutoSize = True
        Me.lm223.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lm223.ForeColor = System.Drawing.Color.DarkRed
        Me.lm223.Location = New System.Drawing.Point(134, 42)
        Me.lm223.Name = "lm223"
        Me.lm223.Size = New System.Drawing.Size(14, 20)
        Me.lm223.TabIndex = 119
        Me.lm223.Text = "-"
        '
        'ly223
        '
        Me.ly223.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ly223.AutoSize = True
        Me.ly223.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ly223.ForeColor = System.Drawing.Color.DarkRed
        Me.ly223.Location = New System.Drawing.Point(191, 43)
        Me.ly223.Name = "ly223"
        Me.ly223.Size = New System.Drawing.Size(14, 20)
        Me.ly223.TabIndex = 120
        Me.ly223.Text = "-"
        '
        'llm123
        '
        Me.llm123.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.llm123.AutoSize = True
        Me.llm123.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.llm123.ForeColor = System.Drawing.Color.Blue
        Me.llm123.Location = New System.Drawing.Point(2, 23)
        Me.llm123.Name = "llm123"
        Me.llm123.Size = New System.Drawing.Size(14, 20)
        Me.llm123.TabIndex = 121
        Me.llm123.Text = "-"
        '
        'llm223
        '
        Me.llm223.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.llm223.AutoSize = True
        Me.llm223.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.llm223.ForeColor = System.Drawing.Color.DarkRed
        Me.llm223.Location = New System.Drawing.Point(2, 43)
        Me.llm223.Name = "llm223"
        Me.llm223.Size = New System.Drawing.Size(14, 20)
        Me.llm223.TabIndex = 122
        Me.llm223.Text = "-"
        '
        'LAX23
        '
        Me.LAX23.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LAX23.AutoSize = True
        Me.LAX23.BackColor = System.Drawing.Color.White
        Me.LAX23.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LAX23.Location = New System.Drawing.Point(324, 622)
        Me.LAX23.Name = "LAX23"
        Me.LAX23.Size = New System.Drawing.Size(22, 13)
        Me.LAX23.TabIndex = 221
        Me.LAX23.Text = "X2"
        '
        'LAX13
        '
        Me.LAX13.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LAX13.AutoSize = True
        Me.LAX13.BackColor = System.Drawing.Color.White
        Me.LAX13.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LAX13.Location = New System.Drawing.Point(154, 622)
        Me.LAX13.Name = "LAX13"
        Me.LAX13.Size = New System.Drawing.Size(22, 13)
        Me.LAX13.TabIndex = 220
        Me.LAX13.Text = "X1"
        '
        'Lana2
        '
        Me.Lana2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Lana2.AutoSize = True
        Me.Lana2.BackColor = System.Drawing.Color.White
        Me.Lana2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lana2.ForeColor = System.Drawing.Color.DarkGreen
        Me.Lana2.Location = New System.Drawing.Point(9, 539)
        Me.Lana2.Name = "Lana2"
        Me.Lana2.Size = New System.Drawing.Size(35, 13)
        Me.Lana2.TabIndex = 222
        Me.Lana2.Text = "ANA2"
        '
        'Panel4
        '
        Me.Panel4.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel4.BackColor = System.Drawing.Color.White
        Me.Panel4.Location = New System.Drawing.Point(1, 0)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(1044, 29)
        Me.Panel4.TabIndex = 225
        '
        'LBigMax1
        '
        Me.LBigMax1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LBigMax1.AutoSize = True
        Me.LBigMax1.BackColor = System.Drawing.Color.Transparent
        Me.LBigMax1.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LBigMax1.ForeColor = System.Drawing.Color.Blue
        Me.LBigMax1.Location = New System.Drawing.Point(747, 39)
        Me.LBigMax1.Name = "LBigMax1"
        Me.LBigMax1.Size = New System.Drawing.Size(183, 25)
        Me.LBigMax1.TabIndex = 227
        Me.LBigMax1.Text = "Maximum Power"
        '
        'LBigMax2
        '
        Me.LBigMax2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LBigMax2.AutoSize = True
        Me.LBigMax2.BackColor = System.Drawing.Color.Transparent
        Me.LBigMax2.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LBigMax2.ForeColor = System.Drawing.Color.Blue
        Me.LBigMax2.Location = New System.Drawing.Point(747, 65)
        Me.LBigMax2.Name = "LBigMax2"
        Me.LBigMax2.Size = New System.Drawing.Size(183, 25)
        Me.LBigMax2.TabIndex = 228
        Me.LBigMax2.Text = "Maximum Power"
        '
        'ButG3
        '
        Me.ButG3.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ButG3.BackColor = System.Drawing.SystemColors.GradientInactiveCaption
        Me.ButG3.Location = New System.Drawing.Point(827, 642)
        Me.ButG3.Name = "ButG3"
        Me.ButG3.Size = New System.Drawing.Size(45, 20)
        Me.ButG3.TabIndex = 229
        Me.ButG3.Text = "Graf3"
        Me.ToolTip1.SetToolTip(Me.ButG3, "Open 3rd Graf" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Shows DARK")
        Me.ButG3.UseVisualStyleBackColor = False
        '
        'ButG4
        '
        Me.ButG4.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ButG4.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.ButG4.Location = New System.Drawing.Point(878, 642)
        Me.ButG4.Name = "ButG4"
        Me.ButG4.Size = New System.Drawing.Size(45, 20)
        Me.ButG4.TabIndex = 230
        Me.ButG4.Text = "Graf4"
        Me.ToolTip1.SetToolTip(Me.ButG4, "Open 4th Graf" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Shows LIGHT")
        Me.ButG4.UseVisualStyleBackColor = False
        '
        'FComp
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1041, 663)
        Me.Controls.Add(Me.ButG4)
        Me.Controls.Add(Me.ButG3)
        Me.Controls.Add(Me.LBigMax2)
        Me.Controls.Add(Me.LBigMax1)
        Me.Controls.Add(Me.Lana2)
        Me.Controls.Add(Me.LAX23)
        Me.Controls.Add(Me.LAX13)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.LAX2)
        Me.Controls.Add(Me.LAXY22)
        Me.Controls.Add(Me.LAXY12)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Lax1)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.BtPrint)
        Me.Controls.Add(Me.ButRep)
        Me.Controls.Add(Me.LaY3)
        Me.Controls.Add(Me.Lw2)
        Me.Controls.Add(Me.Lw1)
        Me.Controls.Add(Me.Laby2)
        Me.Controls.Add(Me.Lz2)
        Me.Controls.Add(Me.Lz1)
        Me.Controls.Add(Me.LabY1)
        Me.Controls.Add(Me.Ly21)
        Me.Controls.Add(Me.Ly11)
        Me.Controls.Add(Me.LabX)
        Me.Controls.Add(Me.LX2)
        Me.Controls.Add(Me.LX1)
        Me.Controls.Add(Me.LID)
        Me.Controls.Add(Me.Tbtit)
        Me.Controls.Add(Me.Lrun2)
        Me.Controls.Add(Me.Lrun1)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.ButGrafExit)
        Me.Controls.Add(Me.ButPrint)
        Me.Controls.Add(Me.Lana1)
        Me.Controls.Add(Me.LaxY21)
        Me.Controls.Add(Me.LaxY11)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.ButFile)
        Me.Controls.Add(Me.LData1)
        Me.Controls.Add(Me.Chart2)
        Me.Controls.Add(Me.Chart1)
        Me.Controls.Add(Me.Chart3)
        Me.Controls.Add(Me.Panel4)
        Me.KeyPreview = True
        Me.Name = "FComp"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Compare Multiple Runs"
        CType(Me.Chart1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Chart2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        CType(Me.Chart3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
