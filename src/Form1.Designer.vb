<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
    Inherits System.Windows.Forms.Form

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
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

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim ChartArea1 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim Legend1 As System.Windows.Forms.DataVisualization.Charting.Legend = New System.Windows.Forms.DataVisualization.Charting.Legend()
        Dim Series1 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.TextBox_Shunt_SizeZ = New System.Windows.Forms.TextBox()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.TextBox_Shunt_SizeY = New System.Windows.Forms.TextBox()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.TextBox_Shunt_SizeX = New System.Windows.Forms.TextBox()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.TextBox_Shunt_Resistance = New System.Windows.Forms.TextBox()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.TextBox_Pattern_Thick = New System.Windows.Forms.TextBox()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.TextBox_CS_Resistance = New System.Windows.Forms.TextBox()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.TextBox_Pattern_Width = New System.Windows.Forms.TextBox()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.Button_Exe_Shunt = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.TextBox_Irms = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.TextBox_SubLength = New System.Windows.Forms.TextBox()
        Me.ComboBox_Pattern_Layer = New System.Windows.Forms.ComboBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.ComboBox_Surface = New System.Windows.Forms.ComboBox()
        Me.TextBox_Pattern_Length = New System.Windows.Forms.TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.DataGridView1 = New System.Windows.Forms.DataGridView()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.TextBox_Ta = New System.Windows.Forms.TextBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.TextBox_HeatTemp = New System.Windows.Forms.TextBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.ComboBox_Direction = New System.Windows.Forms.ComboBox()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.ComboBox_CS_Name = New System.Windows.Forms.ComboBox()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.ComboBox_Shunt_Name = New System.Windows.Forms.ComboBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.TextBox_TSR = New System.Windows.Forms.TextBox()
        Me.GroupBox7 = New System.Windows.Forms.GroupBox()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.TextBox_WindVerocity = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label50 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label49 = New System.Windows.Forms.Label()
        Me.TextBox_Qr = New System.Windows.Forms.TextBox()
        Me.Label48 = New System.Windows.Forms.Label()
        Me.TextBox_Qc = New System.Windows.Forms.TextBox()
        Me.Label47 = New System.Windows.Forms.Label()
        Me.GroupBox12 = New System.Windows.Forms.GroupBox()
        Me.GroupBox8 = New System.Windows.Forms.GroupBox()
        Me.ComboBox_Axis_X = New System.Windows.Forms.ComboBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.ComboBox_Axis_Y = New System.Windows.Forms.ComboBox()
        Me.GroupBox9 = New System.Windows.Forms.GroupBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.TextBox_Legend = New System.Windows.Forms.TextBox()
        Me.Button_DataClear = New System.Windows.Forms.Button()
        Me.Button_Exe_CS = New System.Windows.Forms.Button()
        Me.GroupBox11 = New System.Windows.Forms.GroupBox()
        Me.Button_Save_CSV = New System.Windows.Forms.Button()
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.Label52 = New System.Windows.Forms.Label()
        Me.Chart1 = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.GroupBox10 = New System.Windows.Forms.GroupBox()
        Me.Button_URL = New System.Windows.Forms.Button()
        Me.DataGridView2 = New System.Windows.Forms.DataGridView()
        Me.ContextMenuStrip2 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.GroupBox1.SuspendLayout()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.GroupBox12.SuspendLayout()
        Me.GroupBox8.SuspendLayout()
        Me.GroupBox9.SuspendLayout()
        Me.GroupBox11.SuspendLayout()
        CType(Me.Chart1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox10.SuspendLayout()
        CType(Me.DataGridView2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(212, 117)
        Me.Label22.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(263, 23)
        Me.Label22.TabIndex = 67
        Me.Label22.Text = "▼Board placement direction "
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Font = New System.Drawing.Font("Meiryo UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label25.Location = New System.Drawing.Point(223, 150)
        Me.Label25.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(23, 23)
        Me.Label25.TabIndex = 64
        Me.Label25.Text = "H"
        '
        'TextBox_Shunt_SizeZ
        '
        Me.TextBox_Shunt_SizeZ.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TextBox_Shunt_SizeZ.Location = New System.Drawing.Point(252, 147)
        Me.TextBox_Shunt_SizeZ.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.TextBox_Shunt_SizeZ.Name = "TextBox_Shunt_SizeZ"
        Me.TextBox_Shunt_SizeZ.Size = New System.Drawing.Size(39, 30)
        Me.TextBox_Shunt_SizeZ.TabIndex = 63
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Font = New System.Drawing.Font("Meiryo UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label26.Location = New System.Drawing.Point(133, 150)
        Me.Label26.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(28, 23)
        Me.Label26.TabIndex = 62
        Me.Label26.Text = "W"
        '
        'TextBox_Shunt_SizeY
        '
        Me.TextBox_Shunt_SizeY.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TextBox_Shunt_SizeY.Location = New System.Drawing.Point(167, 147)
        Me.TextBox_Shunt_SizeY.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.TextBox_Shunt_SizeY.Name = "TextBox_Shunt_SizeY"
        Me.TextBox_Shunt_SizeY.Size = New System.Drawing.Size(39, 30)
        Me.TextBox_Shunt_SizeY.TabIndex = 61
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Font = New System.Drawing.Font("Meiryo UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label27.Location = New System.Drawing.Point(57, 150)
        Me.Label27.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(20, 23)
        Me.Label27.TabIndex = 60
        Me.Label27.Text = "L"
        '
        'TextBox_Shunt_SizeX
        '
        Me.TextBox_Shunt_SizeX.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TextBox_Shunt_SizeX.Location = New System.Drawing.Point(82, 147)
        Me.TextBox_Shunt_SizeX.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.TextBox_Shunt_SizeX.Name = "TextBox_Shunt_SizeX"
        Me.TextBox_Shunt_SizeX.Size = New System.Drawing.Size(39, 30)
        Me.TextBox_Shunt_SizeX.TabIndex = 58
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Font = New System.Drawing.Font("Meiryo UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label28.Location = New System.Drawing.Point(35, 114)
        Me.Label28.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(113, 23)
        Me.Label28.TabIndex = 59
        Me.Label28.Text = "▼Size(mm)"
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Font = New System.Drawing.Font("Meiryo UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label30.Location = New System.Drawing.Point(35, 201)
        Me.Label30.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(120, 23)
        Me.Label30.TabIndex = 56
        Me.Label30.Text = "▼Resistance"
        '
        'TextBox_Shunt_Resistance
        '
        Me.TextBox_Shunt_Resistance.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TextBox_Shunt_Resistance.Location = New System.Drawing.Point(78, 230)
        Me.TextBox_Shunt_Resistance.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.TextBox_Shunt_Resistance.Name = "TextBox_Shunt_Resistance"
        Me.TextBox_Shunt_Resistance.Size = New System.Drawing.Size(124, 30)
        Me.TextBox_Shunt_Resistance.TabIndex = 55
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Location = New System.Drawing.Point(35, 117)
        Me.Label33.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(289, 23)
        Me.Label33.TabIndex = 52
        Me.Label33.Text = "▼Primary Conductor Resistance"
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Location = New System.Drawing.Point(137, 122)
        Me.Label36.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(44, 23)
        Me.Label36.TabIndex = 47
        Me.Label36.Text = "mm"
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.Location = New System.Drawing.Point(357, 57)
        Me.Label37.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(38, 23)
        Me.Label37.TabIndex = 46
        Me.Label37.Text = "um"
        Me.Label37.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TextBox_Pattern_Thick
        '
        Me.TextBox_Pattern_Thick.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TextBox_Pattern_Thick.Location = New System.Drawing.Point(267, 50)
        Me.TextBox_Pattern_Thick.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.TextBox_Pattern_Thick.Name = "TextBox_Pattern_Thick"
        Me.TextBox_Pattern_Thick.Size = New System.Drawing.Size(76, 30)
        Me.TextBox_Pattern_Thick.TabIndex = 39
        Me.TextBox_Pattern_Thick.Text = "70"
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Location = New System.Drawing.Point(137, 56)
        Me.Label38.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(61, 23)
        Me.Label38.TabIndex = 45
        Me.Label38.Text = "layers"
        '
        'TextBox_CS_Resistance
        '
        Me.TextBox_CS_Resistance.BackColor = System.Drawing.Color.Silver
        Me.TextBox_CS_Resistance.Location = New System.Drawing.Point(82, 142)
        Me.TextBox_CS_Resistance.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.TextBox_CS_Resistance.Name = "TextBox_CS_Resistance"
        Me.TextBox_CS_Resistance.Size = New System.Drawing.Size(132, 30)
        Me.TextBox_CS_Resistance.TabIndex = 49
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.Location = New System.Drawing.Point(15, 88)
        Me.Label39.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(128, 23)
        Me.Label39.TabIndex = 44
        Me.Label39.Text = "▼Trace width"
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.Location = New System.Drawing.Point(35, 45)
        Me.Label40.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(151, 23)
        Me.Label40.TabIndex = 51
        Me.Label40.Text = "▼Product Name"
        '
        'TextBox_Pattern_Width
        '
        Me.TextBox_Pattern_Width.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TextBox_Pattern_Width.Location = New System.Drawing.Point(53, 117)
        Me.TextBox_Pattern_Width.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.TextBox_Pattern_Width.Name = "TextBox_Pattern_Width"
        Me.TextBox_Pattern_Width.Size = New System.Drawing.Size(76, 30)
        Me.TextBox_Pattern_Width.TabIndex = 0
        Me.TextBox_Pattern_Width.Text = "20"
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.Location = New System.Drawing.Point(223, 21)
        Me.Label41.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(177, 23)
        Me.Label41.TabIndex = 43
        Me.Label41.Text = "▼Copper thickness"
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.Location = New System.Drawing.Point(15, 21)
        Me.Label42.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(177, 23)
        Me.Label42.TabIndex = 42
        Me.Label42.Text = "▼Number of layers"
        '
        'Button_Exe_Shunt
        '
        Me.Button_Exe_Shunt.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Button_Exe_Shunt.Font = New System.Drawing.Font("Meiryo UI", 9.0!)
        Me.Button_Exe_Shunt.Location = New System.Drawing.Point(10, 176)
        Me.Button_Exe_Shunt.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.Button_Exe_Shunt.Name = "Button_Exe_Shunt"
        Me.Button_Exe_Shunt.Size = New System.Drawing.Size(278, 42)
        Me.Button_Exe_Shunt.TabIndex = 68
        Me.Button_Exe_Shunt.Text = "Calculate Shunt Resistor"
        Me.Button_Exe_Shunt.UseVisualStyleBackColor = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(223, 150)
        Me.Label1.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(41, 23)
        Me.Label1.TabIndex = 69
        Me.Label1.Text = "mΩ"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(257, 38)
        Me.Label3.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(173, 23)
        Me.Label3.TabIndex = 72
        Me.Label3.Text = "▼Effective Current"
        '
        'TextBox_Irms
        '
        Me.TextBox_Irms.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TextBox_Irms.Location = New System.Drawing.Point(282, 62)
        Me.TextBox_Irms.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.TextBox_Irms.Name = "TextBox_Irms"
        Me.TextBox_Irms.Size = New System.Drawing.Size(76, 30)
        Me.TextBox_Irms.TabIndex = 73
        Me.TextBox_Irms.Text = "60"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(372, 68)
        Me.Label4.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(22, 23)
        Me.Label4.TabIndex = 74
        Me.Label4.Text = "A"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label35)
        Me.GroupBox1.Controls.Add(Me.Label34)
        Me.GroupBox1.Controls.Add(Me.TextBox_SubLength)
        Me.GroupBox1.Controls.Add(Me.ComboBox_Pattern_Layer)
        Me.GroupBox1.Controls.Add(Me.Label10)
        Me.GroupBox1.Controls.Add(Me.Label11)
        Me.GroupBox1.Controls.Add(Me.ComboBox_Surface)
        Me.GroupBox1.Controls.Add(Me.TextBox_Pattern_Length)
        Me.GroupBox1.Controls.Add(Me.Label36)
        Me.GroupBox1.Controls.Add(Me.Label37)
        Me.GroupBox1.Controls.Add(Me.TextBox_Pattern_Thick)
        Me.GroupBox1.Controls.Add(Me.Label38)
        Me.GroupBox1.Controls.Add(Me.Label39)
        Me.GroupBox1.Controls.Add(Me.TextBox_Pattern_Width)
        Me.GroupBox1.Controls.Add(Me.Label41)
        Me.GroupBox1.Controls.Add(Me.Label42)
        Me.GroupBox1.Controls.Add(Me.Label12)
        Me.GroupBox1.Font = New System.Drawing.Font("Meiryo UI", 9.0!)
        Me.GroupBox1.Location = New System.Drawing.Point(432, 59)
        Me.GroupBox1.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Padding = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.GroupBox1.Size = New System.Drawing.Size(513, 225)
        Me.GroupBox1.TabIndex = 75
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "～PCB Data～"
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Location = New System.Drawing.Point(357, 184)
        Me.Label35.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(27, 23)
        Me.Label35.TabIndex = 95
        Me.Label35.Text = "m"
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Location = New System.Drawing.Point(223, 154)
        Me.Label34.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(194, 23)
        Me.Label34.TabIndex = 94
        Me.Label34.Text = "▼Typical PCB Length"
        '
        'TextBox_SubLength
        '
        Me.TextBox_SubLength.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TextBox_SubLength.Location = New System.Drawing.Point(267, 183)
        Me.TextBox_SubLength.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.TextBox_SubLength.Name = "TextBox_SubLength"
        Me.TextBox_SubLength.Size = New System.Drawing.Size(76, 30)
        Me.TextBox_SubLength.TabIndex = 93
        Me.TextBox_SubLength.Text = "0.3"
        '
        'ComboBox_Pattern_Layer
        '
        Me.ComboBox_Pattern_Layer.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ComboBox_Pattern_Layer.FormattingEnabled = True
        Me.ComboBox_Pattern_Layer.Items.AddRange(New Object() {"", "1", "2", "3", "4", "5", "6", "7", "8", "9", "10"})
        Me.ComboBox_Pattern_Layer.Location = New System.Drawing.Point(50, 50)
        Me.ComboBox_Pattern_Layer.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.ComboBox_Pattern_Layer.Name = "ComboBox_Pattern_Layer"
        Me.ComboBox_Pattern_Layer.Size = New System.Drawing.Size(74, 31)
        Me.ComboBox_Pattern_Layer.TabIndex = 90
        Me.ComboBox_Pattern_Layer.Text = "4"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(357, 122)
        Me.Label10.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(44, 23)
        Me.Label10.TabIndex = 53
        Me.Label10.Text = "mm"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(223, 88)
        Me.Label11.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(139, 23)
        Me.Label11.TabIndex = 52
        Me.Label11.Text = "▼Trace Length"
        '
        'ComboBox_Surface
        '
        Me.ComboBox_Surface.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ComboBox_Surface.FormattingEnabled = True
        Me.ComboBox_Surface.Items.AddRange(New Object() {"", "Apply", "None"})
        Me.ComboBox_Surface.Location = New System.Drawing.Point(50, 183)
        Me.ComboBox_Surface.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.ComboBox_Surface.Name = "ComboBox_Surface"
        Me.ComboBox_Surface.Size = New System.Drawing.Size(107, 31)
        Me.ComboBox_Surface.TabIndex = 89
        Me.ComboBox_Surface.Text = "Apply"
        '
        'TextBox_Pattern_Length
        '
        Me.TextBox_Pattern_Length.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TextBox_Pattern_Length.Location = New System.Drawing.Point(267, 117)
        Me.TextBox_Pattern_Length.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.TextBox_Pattern_Length.Name = "TextBox_Pattern_Length"
        Me.TextBox_Pattern_Length.Size = New System.Drawing.Size(76, 30)
        Me.TextBox_Pattern_Length.TabIndex = 51
        Me.TextBox_Pattern_Length.Text = "40"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(15, 154)
        Me.Label12.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(136, 23)
        Me.Label12.TabIndex = 83
        Me.Label12.Text = "▼Solder resist"
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.SystemColors.MenuHighlight
        Me.Button1.Font = New System.Drawing.Font("Meiryo UI", 9.0!)
        Me.Button1.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Button1.Location = New System.Drawing.Point(912, 27)
        Me.Button1.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(38, 39)
        Me.Button1.TabIndex = 91
        Me.Button1.Text = "?"
        Me.Button1.UseVisualStyleBackColor = False
        '
        'DataGridView1
        '
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView1.Location = New System.Drawing.Point(918, 38)
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.RowHeadersWidth = 62
        Me.DataGridView1.RowTemplate.Height = 27
        Me.DataGridView1.Size = New System.Drawing.Size(10, 9)
        Me.DataGridView1.TabIndex = 89
        Me.DataGridView1.Visible = False
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Label21)
        Me.GroupBox2.Controls.Add(Me.Label19)
        Me.GroupBox2.Controls.Add(Me.TextBox_Ta)
        Me.GroupBox2.Controls.Add(Me.Label17)
        Me.GroupBox2.Controls.Add(Me.TextBox_HeatTemp)
        Me.GroupBox2.Controls.Add(Me.Label22)
        Me.GroupBox2.Controls.Add(Me.Label14)
        Me.GroupBox2.Controls.Add(Me.ComboBox_Direction)
        Me.GroupBox2.Controls.Add(Me.Label4)
        Me.GroupBox2.Controls.Add(Me.TextBox_Irms)
        Me.GroupBox2.Controls.Add(Me.Label3)
        Me.GroupBox2.Font = New System.Drawing.Font("Meiryo UI", 9.0!)
        Me.GroupBox2.Location = New System.Drawing.Point(432, 285)
        Me.GroupBox2.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Padding = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.GroupBox2.Size = New System.Drawing.Size(513, 183)
        Me.GroupBox2.TabIndex = 76
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "～Environment Data～"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(15, 38)
        Me.Label21.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(216, 23)
        Me.Label21.TabIndex = 95
        Me.Label21.Text = "▼Ambient Temperature"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(137, 68)
        Me.Label19.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(28, 23)
        Me.Label19.TabIndex = 94
        Me.Label19.Text = "℃"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TextBox_Ta
        '
        Me.TextBox_Ta.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TextBox_Ta.Location = New System.Drawing.Point(53, 63)
        Me.TextBox_Ta.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.TextBox_Ta.Name = "TextBox_Ta"
        Me.TextBox_Ta.Size = New System.Drawing.Size(76, 30)
        Me.TextBox_Ta.TabIndex = 92
        Me.TextBox_Ta.Text = "25"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(137, 146)
        Me.Label17.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(28, 23)
        Me.Label17.TabIndex = 88
        Me.Label17.Text = "℃"
        '
        'TextBox_HeatTemp
        '
        Me.TextBox_HeatTemp.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TextBox_HeatTemp.Location = New System.Drawing.Point(53, 141)
        Me.TextBox_HeatTemp.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.TextBox_HeatTemp.Name = "TextBox_HeatTemp"
        Me.TextBox_HeatTemp.Size = New System.Drawing.Size(76, 30)
        Me.TextBox_HeatTemp.TabIndex = 86
        Me.TextBox_HeatTemp.Text = "20"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(15, 117)
        Me.Label14.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(138, 23)
        Me.Label14.TabIndex = 85
        Me.Label14.Text = "▼ΔT torelance"
        '
        'ComboBox_Direction
        '
        Me.ComboBox_Direction.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ComboBox_Direction.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.ComboBox_Direction.FormattingEnabled = True
        Me.ComboBox_Direction.Items.AddRange(New Object() {"Horizontal", "Vertical"})
        Me.ComboBox_Direction.Location = New System.Drawing.Point(282, 141)
        Me.ComboBox_Direction.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.ComboBox_Direction.Name = "ComboBox_Direction"
        Me.ComboBox_Direction.Size = New System.Drawing.Size(146, 31)
        Me.ComboBox_Direction.TabIndex = 80
        Me.ComboBox_Direction.Text = "Horizontal"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.ComboBox_CS_Name)
        Me.GroupBox3.Controls.Add(Me.Label1)
        Me.GroupBox3.Controls.Add(Me.Label33)
        Me.GroupBox3.Controls.Add(Me.TextBox_CS_Resistance)
        Me.GroupBox3.Controls.Add(Me.Label40)
        Me.GroupBox3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.GroupBox3.Font = New System.Drawing.Font("Meiryo UI", 9.0!)
        Me.GroupBox3.Location = New System.Drawing.Point(23, 45)
        Me.GroupBox3.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Padding = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.GroupBox3.Size = New System.Drawing.Size(362, 201)
        Me.GroupBox3.TabIndex = 77
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Current Sensor"
        '
        'ComboBox_CS_Name
        '
        Me.ComboBox_CS_Name.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ComboBox_CS_Name.FormattingEnabled = True
        Me.ComboBox_CS_Name.Items.AddRange(New Object() {"", "CZ37XX", "CZ3AXX"})
        Me.ComboBox_CS_Name.Location = New System.Drawing.Point(82, 69)
        Me.ComboBox_CS_Name.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.ComboBox_CS_Name.Name = "ComboBox_CS_Name"
        Me.ComboBox_CS_Name.Size = New System.Drawing.Size(132, 31)
        Me.ComboBox_CS_Name.TabIndex = 79
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.Label18)
        Me.GroupBox4.Controls.Add(Me.Label8)
        Me.GroupBox4.Controls.Add(Me.ComboBox_Shunt_Name)
        Me.GroupBox4.Controls.Add(Me.Label15)
        Me.GroupBox4.Controls.Add(Me.Label13)
        Me.GroupBox4.Controls.Add(Me.TextBox_TSR)
        Me.GroupBox4.Controls.Add(Me.Label25)
        Me.GroupBox4.Controls.Add(Me.TextBox_Shunt_SizeZ)
        Me.GroupBox4.Controls.Add(Me.Label26)
        Me.GroupBox4.Controls.Add(Me.TextBox_Shunt_SizeY)
        Me.GroupBox4.Controls.Add(Me.Label27)
        Me.GroupBox4.Controls.Add(Me.TextBox_Shunt_SizeX)
        Me.GroupBox4.Controls.Add(Me.Label28)
        Me.GroupBox4.Controls.Add(Me.Label30)
        Me.GroupBox4.Controls.Add(Me.TextBox_Shunt_Resistance)
        Me.GroupBox4.Font = New System.Drawing.Font("Meiryo UI", 9.0!)
        Me.GroupBox4.Location = New System.Drawing.Point(23, 255)
        Me.GroupBox4.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Padding = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.GroupBox4.Size = New System.Drawing.Size(358, 374)
        Me.GroupBox4.TabIndex = 78
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Shunt resistor/Cement resistor"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(223, 237)
        Me.Label18.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(41, 23)
        Me.Label18.TabIndex = 82
        Me.Label18.Text = "mΩ"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Meiryo UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(35, 38)
        Me.Label8.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(153, 23)
        Me.Label8.TabIndex = 81
        Me.Label8.Text = "▼Resistor Types"
        '
        'ComboBox_Shunt_Name
        '
        Me.ComboBox_Shunt_Name.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ComboBox_Shunt_Name.Font = New System.Drawing.Font("Meiryo UI", 7.0!)
        Me.ComboBox_Shunt_Name.FormattingEnabled = True
        Me.ComboBox_Shunt_Name.Items.AddRange(New Object() {"", "Shunt Resistor(High heat dissipation type)", "Shunt Resistor(Normal type)", "Cement Resistor"})
        Me.ComboBox_Shunt_Name.Location = New System.Drawing.Point(40, 64)
        Me.ComboBox_Shunt_Name.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.ComboBox_Shunt_Name.Name = "ComboBox_Shunt_Name"
        Me.ComboBox_Shunt_Name.Size = New System.Drawing.Size(307, 26)
        Me.ComboBox_Shunt_Name.TabIndex = 80
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Meiryo UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label15.Location = New System.Drawing.Point(223, 314)
        Me.Label15.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(76, 23)
        Me.Label15.TabIndex = 67
        Me.Label15.Text = "ppm/℃"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Meiryo UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label13.Location = New System.Drawing.Point(35, 282)
        Me.Label13.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(235, 23)
        Me.Label13.TabIndex = 66
        Me.Label13.Text = "▼Temperature Coefficient"
        '
        'TextBox_TSR
        '
        Me.TextBox_TSR.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TextBox_TSR.Location = New System.Drawing.Point(82, 309)
        Me.TextBox_TSR.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.TextBox_TSR.Name = "TextBox_TSR"
        Me.TextBox_TSR.Size = New System.Drawing.Size(121, 30)
        Me.TextBox_TSR.TabIndex = 65
        '
        'GroupBox7
        '
        Me.GroupBox7.Controls.Add(Me.Button1)
        Me.GroupBox7.Controls.Add(Me.DataGridView1)
        Me.GroupBox7.Controls.Add(Me.GroupBox5)
        Me.GroupBox7.Controls.Add(Me.GroupBox2)
        Me.GroupBox7.Controls.Add(Me.GroupBox12)
        Me.GroupBox7.Controls.Add(Me.GroupBox1)
        Me.GroupBox7.Font = New System.Drawing.Font("Meiryo UI", 11.0!)
        Me.GroupBox7.Location = New System.Drawing.Point(45, 296)
        Me.GroupBox7.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Padding = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.GroupBox7.Size = New System.Drawing.Size(955, 683)
        Me.GroupBox7.TabIndex = 85
        Me.GroupBox7.TabStop = False
        Me.GroupBox7.Text = "Step2. Input the conditions"
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.Label20)
        Me.GroupBox5.Controls.Add(Me.Label32)
        Me.GroupBox5.Controls.Add(Me.Label24)
        Me.GroupBox5.Controls.Add(Me.Label9)
        Me.GroupBox5.Controls.Add(Me.TextBox_WindVerocity)
        Me.GroupBox5.Controls.Add(Me.Label2)
        Me.GroupBox5.Controls.Add(Me.Label50)
        Me.GroupBox5.Controls.Add(Me.Label5)
        Me.GroupBox5.Controls.Add(Me.Label49)
        Me.GroupBox5.Controls.Add(Me.TextBox_Qr)
        Me.GroupBox5.Controls.Add(Me.Label48)
        Me.GroupBox5.Controls.Add(Me.TextBox_Qc)
        Me.GroupBox5.Controls.Add(Me.Label47)
        Me.GroupBox5.Font = New System.Drawing.Font("Meiryo UI", 9.0!)
        Me.GroupBox5.Location = New System.Drawing.Point(432, 475)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(513, 201)
        Me.GroupBox5.TabIndex = 96
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "～Information of convection/radiation～"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(32, 21)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(387, 23)
        Me.Label20.TabIndex = 116
        Me.Label20.Text = "(Only use when you want to input directly)"
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Location = New System.Drawing.Point(137, 84)
        Me.Label32.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(45, 23)
        Me.Label32.TabIndex = 115
        Me.Label32.Text = "m/s"
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(15, 51)
        Me.Label24.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(132, 23)
        Me.Label24.TabIndex = 114
        Me.Label24.Text = "▼Wind Speed"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(77, 117)
        Me.Label9.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(28, 23)
        Me.Label9.TabIndex = 113
        Me.Label9.Text = "↓"
        '
        'TextBox_WindVerocity
        '
        Me.TextBox_WindVerocity.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TextBox_WindVerocity.Location = New System.Drawing.Point(53, 76)
        Me.TextBox_WindVerocity.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.TextBox_WindVerocity.Name = "TextBox_WindVerocity"
        Me.TextBox_WindVerocity.Size = New System.Drawing.Size(76, 30)
        Me.TextBox_WindVerocity.TabIndex = 112
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(223, 130)
        Me.Label2.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(46, 23)
        Me.Label2.TabIndex = 102
        Me.Label2.Text = "▼hr"
        '
        'Label50
        '
        Me.Label50.AutoSize = True
        Me.Label50.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label50.Location = New System.Drawing.Point(175, 148)
        Me.Label50.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(21, 23)
        Me.Label50.TabIndex = 109
        Me.Label50.Text = "2"
        Me.Label50.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(15, 130)
        Me.Label5.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(48, 23)
        Me.Label5.TabIndex = 104
        Me.Label5.Text = "▼hc"
        '
        'Label49
        '
        Me.Label49.AutoSize = True
        Me.Label49.Location = New System.Drawing.Point(397, 148)
        Me.Label49.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(21, 23)
        Me.Label49.TabIndex = 108
        Me.Label49.Text = "2"
        Me.Label49.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TextBox_Qr
        '
        Me.TextBox_Qr.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TextBox_Qr.Location = New System.Drawing.Point(267, 160)
        Me.TextBox_Qr.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.TextBox_Qr.Name = "TextBox_Qr"
        Me.TextBox_Qr.Size = New System.Drawing.Size(76, 30)
        Me.TextBox_Qr.TabIndex = 103
        '
        'Label48
        '
        Me.Label48.AutoSize = True
        Me.Label48.Location = New System.Drawing.Point(137, 165)
        Me.Label48.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(74, 23)
        Me.Label48.TabIndex = 107
        Me.Label48.Text = "W/m・K"
        '
        'TextBox_Qc
        '
        Me.TextBox_Qc.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TextBox_Qc.Location = New System.Drawing.Point(53, 160)
        Me.TextBox_Qc.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.TextBox_Qc.Name = "TextBox_Qc"
        Me.TextBox_Qc.Size = New System.Drawing.Size(76, 30)
        Me.TextBox_Qc.TabIndex = 105
        '
        'Label47
        '
        Me.Label47.AutoSize = True
        Me.Label47.Location = New System.Drawing.Point(357, 165)
        Me.Label47.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(74, 23)
        Me.Label47.TabIndex = 106
        Me.Label47.Text = "W/m・K"
        '
        'GroupBox12
        '
        Me.GroupBox12.Controls.Add(Me.GroupBox3)
        Me.GroupBox12.Controls.Add(Me.GroupBox4)
        Me.GroupBox12.Font = New System.Drawing.Font("Meiryo UI", 9.0!)
        Me.GroupBox12.Location = New System.Drawing.Point(10, 38)
        Me.GroupBox12.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.GroupBox12.Name = "GroupBox12"
        Me.GroupBox12.Padding = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.GroupBox12.Size = New System.Drawing.Size(415, 637)
        Me.GroupBox12.TabIndex = 79
        Me.GroupBox12.TabStop = False
        Me.GroupBox12.Text = "～Information of the current detection unit～"
        '
        'GroupBox8
        '
        Me.GroupBox8.Controls.Add(Me.ComboBox_Axis_X)
        Me.GroupBox8.Controls.Add(Me.Label7)
        Me.GroupBox8.Controls.Add(Me.Label6)
        Me.GroupBox8.Controls.Add(Me.ComboBox_Axis_Y)
        Me.GroupBox8.Font = New System.Drawing.Font("Meiryo UI", 11.0!)
        Me.GroupBox8.Location = New System.Drawing.Point(45, 80)
        Me.GroupBox8.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Padding = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.GroupBox8.Size = New System.Drawing.Size(540, 207)
        Me.GroupBox8.TabIndex = 86
        Me.GroupBox8.TabStop = False
        Me.GroupBox8.Text = "Step1. Select the chart output format"
        '
        'ComboBox_Axis_X
        '
        Me.ComboBox_Axis_X.Font = New System.Drawing.Font("Meiryo UI", 9.0!)
        Me.ComboBox_Axis_X.FormattingEnabled = True
        Me.ComboBox_Axis_X.Items.AddRange(New Object() {"", "Effective Current [A]", "Number of layers", "Copper thickness [um]", "Trace width [mm]", "Trace Length [mm]"})
        Me.ComboBox_Axis_X.Location = New System.Drawing.Point(93, 160)
        Me.ComboBox_Axis_X.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.ComboBox_Axis_X.Name = "ComboBox_Axis_X"
        Me.ComboBox_Axis_X.Size = New System.Drawing.Size(299, 31)
        Me.ComboBox_Axis_X.TabIndex = 83
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Meiryo UI", 9.0!)
        Me.Label7.Location = New System.Drawing.Point(43, 123)
        Me.Label7.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(175, 23)
        Me.Label7.TabIndex = 82
        Me.Label7.Text = "▼Horizontal axis："
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Meiryo UI", 9.0!)
        Me.Label6.Location = New System.Drawing.Point(43, 45)
        Me.Label6.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(150, 23)
        Me.Label6.TabIndex = 52
        Me.Label6.Text = "▼Vertical axis："
        '
        'ComboBox_Axis_Y
        '
        Me.ComboBox_Axis_Y.Font = New System.Drawing.Font("Meiryo UI", 9.0!)
        Me.ComboBox_Axis_Y.FormattingEnabled = True
        Me.ComboBox_Axis_Y.Items.AddRange(New Object() {"", "Temperature rise (ΔT) [℃]"})
        Me.ComboBox_Axis_Y.Location = New System.Drawing.Point(93, 87)
        Me.ComboBox_Axis_Y.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.ComboBox_Axis_Y.Name = "ComboBox_Axis_Y"
        Me.ComboBox_Axis_Y.Size = New System.Drawing.Size(299, 31)
        Me.ComboBox_Axis_Y.TabIndex = 80
        '
        'GroupBox9
        '
        Me.GroupBox9.Controls.Add(Me.Label16)
        Me.GroupBox9.Controls.Add(Me.TextBox_Legend)
        Me.GroupBox9.Controls.Add(Me.Button_DataClear)
        Me.GroupBox9.Controls.Add(Me.Button_Exe_CS)
        Me.GroupBox9.Controls.Add(Me.Button_Exe_Shunt)
        Me.GroupBox9.Font = New System.Drawing.Font("Meiryo UI", 11.0!)
        Me.GroupBox9.Location = New System.Drawing.Point(1022, 80)
        Me.GroupBox9.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.GroupBox9.Name = "GroupBox9"
        Me.GroupBox9.Padding = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.GroupBox9.Size = New System.Drawing.Size(502, 226)
        Me.GroupBox9.TabIndex = 87
        Me.GroupBox9.TabStop = False
        Me.GroupBox9.Text = "Step3.Click the calculation button."
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Meiryo UI", 9.0!)
        Me.Label16.Location = New System.Drawing.Point(12, 86)
        Me.Label16.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(129, 23)
        Me.Label16.TabIndex = 89
        Me.Label16.Text = "Chart legend:"
        '
        'TextBox_Legend
        '
        Me.TextBox_Legend.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TextBox_Legend.Font = New System.Drawing.Font("Meiryo UI", 9.0!)
        Me.TextBox_Legend.Location = New System.Drawing.Point(165, 80)
        Me.TextBox_Legend.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.TextBox_Legend.Name = "TextBox_Legend"
        Me.TextBox_Legend.Size = New System.Drawing.Size(324, 30)
        Me.TextBox_Legend.TabIndex = 89
        Me.TextBox_Legend.Text = "Name1"
        '
        'Button_DataClear
        '
        Me.Button_DataClear.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Button_DataClear.Font = New System.Drawing.Font("Meiryo UI", 9.0!)
        Me.Button_DataClear.Location = New System.Drawing.Point(298, 126)
        Me.Button_DataClear.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.Button_DataClear.Name = "Button_DataClear"
        Me.Button_DataClear.Size = New System.Drawing.Size(193, 92)
        Me.Button_DataClear.TabIndex = 70
        Me.Button_DataClear.Text = "Clear Graph Data"
        Me.Button_DataClear.UseVisualStyleBackColor = False
        '
        'Button_Exe_CS
        '
        Me.Button_Exe_CS.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Button_Exe_CS.Font = New System.Drawing.Font("Meiryo UI", 9.0!)
        Me.Button_Exe_CS.Location = New System.Drawing.Point(10, 126)
        Me.Button_Exe_CS.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.Button_Exe_CS.Name = "Button_Exe_CS"
        Me.Button_Exe_CS.Size = New System.Drawing.Size(278, 40)
        Me.Button_Exe_CS.TabIndex = 69
        Me.Button_Exe_CS.Text = "Calculate Current Sensor"
        Me.Button_Exe_CS.UseVisualStyleBackColor = False
        '
        'GroupBox11
        '
        Me.GroupBox11.Controls.Add(Me.Button_Save_CSV)
        Me.GroupBox11.Font = New System.Drawing.Font("Meiryo UI", 11.0!)
        Me.GroupBox11.Location = New System.Drawing.Point(1533, 80)
        Me.GroupBox11.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.GroupBox11.Name = "GroupBox11"
        Me.GroupBox11.Padding = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.GroupBox11.Size = New System.Drawing.Size(353, 226)
        Me.GroupBox11.TabIndex = 88
        Me.GroupBox11.TabStop = False
        Me.GroupBox11.Text = "Step4. Save output result"
        '
        'Button_Save_CSV
        '
        Me.Button_Save_CSV.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Button_Save_CSV.Font = New System.Drawing.Font("Meiryo UI", 9.0!)
        Me.Button_Save_CSV.Location = New System.Drawing.Point(78, 126)
        Me.Button_Save_CSV.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.Button_Save_CSV.Name = "Button_Save_CSV"
        Me.Button_Save_CSV.Size = New System.Drawing.Size(202, 92)
        Me.Button_Save_CSV.TabIndex = 89
        Me.Button_Save_CSV.Text = "Save"
        Me.Button_Save_CSV.UseVisualStyleBackColor = False
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.ImageScalingSize = New System.Drawing.Size(24, 24)
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(61, 4)
        '
        'Label52
        '
        Me.Label52.AutoSize = True
        Me.Label52.Font = New System.Drawing.Font("Meiryo UI", 22.0!, System.Drawing.FontStyle.Bold)
        Me.Label52.Location = New System.Drawing.Point(12, 9)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(1225, 56)
        Me.Label52.TabIndex = 89
        Me.Label52.Text = "Coreless current sensor IC Thermal Simulation Tool"
        '
        'Chart1
        '
        Me.Chart1.BorderlineColor = System.Drawing.Color.Black
        ChartArea1.Name = "ChartArea1"
        Me.Chart1.ChartAreas.Add(ChartArea1)
        Legend1.Name = "Legend1"
        Me.Chart1.Legends.Add(Legend1)
        Me.Chart1.Location = New System.Drawing.Point(13, 38)
        Me.Chart1.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.Chart1.Name = "Chart1"
        Series1.ChartArea = "ChartArea1"
        Series1.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Spline
        Series1.Legend = "Legend1"
        Series1.Name = "Series1"
        Me.Chart1.Series.Add(Series1)
        Me.Chart1.Size = New System.Drawing.Size(820, 366)
        Me.Chart1.TabIndex = 0
        Me.Chart1.Text = "Chart1"
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Location = New System.Drawing.Point(370, 255)
        Me.Label31.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(0, 28)
        Me.Label31.TabIndex = 54
        '
        'GroupBox10
        '
        Me.GroupBox10.Controls.Add(Me.Button_URL)
        Me.GroupBox10.Controls.Add(Me.DataGridView2)
        Me.GroupBox10.Controls.Add(Me.Label31)
        Me.GroupBox10.Controls.Add(Me.Chart1)
        Me.GroupBox10.Font = New System.Drawing.Font("Meiryo UI", 11.0!)
        Me.GroupBox10.Location = New System.Drawing.Point(1022, 309)
        Me.GroupBox10.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.GroupBox10.Name = "GroupBox10"
        Me.GroupBox10.Padding = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.GroupBox10.Size = New System.Drawing.Size(865, 670)
        Me.GroupBox10.TabIndex = 88
        Me.GroupBox10.TabStop = False
        Me.GroupBox10.Text = "Output result"
        '
        'Button_URL
        '
        Me.Button_URL.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Button_URL.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Button_URL.Font = New System.Drawing.Font("Meiryo UI", 9.0!)
        Me.Button_URL.Location = New System.Drawing.Point(123, 607)
        Me.Button_URL.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.Button_URL.Name = "Button_URL"
        Me.Button_URL.Size = New System.Drawing.Size(710, 40)
        Me.Button_URL.TabIndex = 91
        Me.Button_URL.Text = "　Click here for detailed product information of RENVIREL Current Sensor IC"
        Me.Button_URL.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button_URL.UseVisualStyleBackColor = False
        '
        'DataGridView2
        '
        Me.DataGridView2.BackgroundColor = System.Drawing.SystemColors.Control
        Me.DataGridView2.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView2.Location = New System.Drawing.Point(13, 411)
        Me.DataGridView2.Name = "DataGridView2"
        Me.DataGridView2.RowHeadersWidth = 62
        Me.DataGridView2.RowTemplate.Height = 27
        Me.DataGridView2.Size = New System.Drawing.Size(820, 176)
        Me.DataGridView2.TabIndex = 90
        '
        'ContextMenuStrip2
        '
        Me.ContextMenuStrip2.ImageScalingSize = New System.Drawing.Size(24, 24)
        Me.ContextMenuStrip2.Name = "ContextMenuStrip2"
        Me.ContextMenuStrip2.Size = New System.Drawing.Size(61, 4)
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(10.0!, 18.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(1918, 992)
        Me.Controls.Add(Me.Label52)
        Me.Controls.Add(Me.GroupBox11)
        Me.Controls.Add(Me.GroupBox10)
        Me.Controls.Add(Me.GroupBox9)
        Me.Controls.Add(Me.GroupBox8)
        Me.Controls.Add(Me.GroupBox7)
        Me.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.Name = "Form1"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.GroupBox12.ResumeLayout(False)
        Me.GroupBox8.ResumeLayout(False)
        Me.GroupBox8.PerformLayout()
        Me.GroupBox9.ResumeLayout(False)
        Me.GroupBox9.PerformLayout()
        Me.GroupBox11.ResumeLayout(False)
        CType(Me.Chart1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox10.ResumeLayout(False)
        Me.GroupBox10.PerformLayout()
        CType(Me.DataGridView2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents TextBox_Shunt_SizeZ As System.Windows.Forms.TextBox
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents TextBox_Shunt_SizeY As System.Windows.Forms.TextBox
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents TextBox_Shunt_SizeX As System.Windows.Forms.TextBox
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents TextBox_Shunt_Resistance As System.Windows.Forms.TextBox
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents TextBox_Pattern_Thick As System.Windows.Forms.TextBox
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents TextBox_CS_Resistance As System.Windows.Forms.TextBox
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents TextBox_Pattern_Width As System.Windows.Forms.TextBox
    Friend WithEvents Label41 As System.Windows.Forms.Label
    Friend WithEvents Label42 As System.Windows.Forms.Label
    Friend WithEvents Button_Exe_Shunt As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents TextBox_Irms As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents ComboBox_Direction As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox_CS_Name As System.Windows.Forms.ComboBox
    Friend WithEvents GroupBox7 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox8 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox9 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox11 As System.Windows.Forms.GroupBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents TextBox_Pattern_Length As System.Windows.Forms.TextBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents TextBox_TSR As System.Windows.Forms.TextBox
    Friend WithEvents Button_Save_CSV As System.Windows.Forms.Button
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents GroupBox12 As System.Windows.Forms.GroupBox
    Friend WithEvents ComboBox_Surface As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox_Pattern_Layer As System.Windows.Forms.ComboBox
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents TextBox_Ta As System.Windows.Forms.TextBox
    Friend WithEvents Button_Exe_CS As System.Windows.Forms.Button
    Friend WithEvents Button_DataClear As System.Windows.Forms.Button
    Friend WithEvents TextBox_HeatTemp As System.Windows.Forms.TextBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents TextBox_Legend As System.Windows.Forms.TextBox
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents Label52 As System.Windows.Forms.Label
    Friend WithEvents Chart1 As System.Windows.Forms.DataVisualization.Charting.Chart
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents DataGridView1 As System.Windows.Forms.DataGridView
    Friend WithEvents GroupBox10 As System.Windows.Forms.GroupBox
    Friend WithEvents DataGridView2 As System.Windows.Forms.DataGridView
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents ComboBox_Shunt_Name As System.Windows.Forms.ComboBox
    Friend WithEvents Label50 As System.Windows.Forms.Label
    Friend WithEvents Label49 As System.Windows.Forms.Label
    Friend WithEvents Label48 As System.Windows.Forms.Label
    Friend WithEvents Label47 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents TextBox_Qc As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_Qr As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents ComboBox_Axis_X As System.Windows.Forms.ComboBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents ComboBox_Axis_Y As System.Windows.Forms.ComboBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents TextBox_WindVerocity As System.Windows.Forms.TextBox
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents TextBox_SubLength As System.Windows.Forms.TextBox
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents ContextMenuStrip2 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents Button_URL As System.Windows.Forms.Button
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Label20 As System.Windows.Forms.Label


End Class
