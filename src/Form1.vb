''' <summary>
''' Computes, for a current-sensing part on a PCB copper trace, how one design quantity must vary
''' against another so that I²R heat matches radiative and convective loss, and shows the results as
''' a result grid, a conditions grid and a line chart. The axis combo handler decides which inputs
''' stay editable or are greyed and sets the X range; greyed fields then fall back to fixed defaults
''' in the run handler, which tests BackColor rather than Enabled. The part-name handler and the run
''' handler share the correction and coefficient fields, and each run fills legend slot giLegend_Num
''' in gd_Y1value and gsConditon before advancing it, so up to five runs stack on one chart until a
''' clear or an X-axis selection resets the slot to 1. SaveCSV writes both grids to a Shift_JIS CSV
''' file.
''' </summary>
Public Class Form1

    Dim CNT As Integer = 0

    ''' <summary>
    ''' Axis texts as last read by ComboBox_Axis_Change; they keep these placeholder strings until
    ''' an axis combo changes. The run uses gsCondition_X as the first column name and as the key
    ''' for the variable the X loop sets, and gsCondition_Y to pick the variable the search adjusts.
    ''' </summary>
    Dim gsCondition_XY As String = "XY初期値"
    Dim gsCondition_X As String = "X初期値"
    Dim gsCondition_Y As String = "Y初期値"

    ''' <summary>
    ''' Temperature coefficient in ppm/℃, applied to the part resistance as R·(1 + coeff·1e-6·(Ta −
    ''' 25)); written by the name handler and again by the sensor branch of the run, and reset to 0
    ''' when the name is cleared.
    ''' </summary>
    Dim gdcoeffR_CS As Double = 0
    ''' <summary>
    ''' Part area in mm² that the sensor run adds to the trace area A_sub before both are scaled by
    ''' 1e-6 to m².
    ''' </summary>
    Dim gdProduct_Area As Double = 0

    ''' <summary>
    ''' Declared without a type, so these hold Object values; ComboBox_Axis_Change sets them as the
    ''' inclusive start, end and step of the X loop, and they keep the previous range when the X
    ''' text matches no case.
    ''' </summary>
    Dim giAxis_X_B
    Dim giAxis_X_E
    Dim giAxis_X_Step

    ''' <summary>
    ''' Slot the next run writes, from 1 to 5; the run refuses when it is above 5 and advances it
    ''' after each run, and the clear button and an X-axis selection reset it to 1.
    ''' </summary>
    Dim giLegend_Num As Integer = 1 '凡例用（最大５）
    ''' <summary>
    ''' Indexed by the X value itself, not its row position, and by legend slot; each run reads
    ''' every earlier slot back from here at the same X value to rebuild their columns. All X ranges
    ''' set in this file end at 1000 or below, inside the first dimension.
    ''' </summary>
    Dim gd_Y1value(40000, 5)        '最低でも1000のY軸値を保存する
    ''' <summary>
    ''' Slot names "legend text_part name" in 1 to 5, used as column names in both tables and as
    ''' chart series names; slot 0 is set to "Input Conditions" so the conditions table finds its
    ''' first column the same way. Two slots with identical names give duplicate column names, which
    ''' a DataTable does not accept.
    ''' </summary>
    Dim gsLegend(5)                 '凡例名称
    ''' <summary>
    ''' Conditions cells as (row, slot): rows 1 to 15 hold a label in slot 0 and one value per run
    ''' in slots 1 to 5; values stay here between runs so earlier columns can be rebuilt.
    ''' </summary>
    Dim gsConditon(100, 5) As String
    ''' <summary>
    ''' CS_1 and CS_2 form the ΔT correction CS_1·Irms^CS_2, and Rsub multiplies the trace
    ''' resistance. The name handler, the sensor branch and the shunt branch all overwrite them, so
    ''' they hold whatever the last of these set.
    ''' </summary>
    Dim gdHoseival_CS_1 = 0
    Dim gdHoseival_CS_2 = 0
    Dim gdHoseival_Shunt_1 = 0      'Shunt
    Dim gdHoseival_Shunt_2 = 0      'Shunt
    Dim gdHoseival_Rsub = 0

    ''' <summary>
    ''' Receives the Typical PCB Length text and serves as L in the natural convection term
    ''' (ΔT/L)^0.25; being Object, the string becomes a number only when that term is evaluated.
    ''' </summary>
    Dim gdPara_hc_L
    ''' <summary>
    ''' Number of condition rows written to the conditions table, matching the labels set in rows 1
    ''' to 15 of gsConditon.
    ''' </summary>
    Dim i_Num_condition = 15

    ''' <summary>
    ''' Address opened by the product button; the part-name handler replaces it for each recognised
    ''' name and restores the general one when the name is cleared.
    ''' </summary>
    Dim gsURL_product = "https://www.sensor-maker.example/global/en/products/current-sensor/"

    Public idebugmode As Integer = 0

#Region "Event area"
    ''' <summary>
    ''' Each argument is 0 to enable and colour a pattern field or 1 to disable and grey it; any
    ''' other value leaves that control as it was. c1 drives the layer combo, c2 thickness, c4 width
    ''' and c5 length. The colour is functional: the run reads a field only while its BackColor is
    ''' LemonChiffon and uses a built-in default otherwise.
    ''' </summary>
    Public Sub Show_Pattern_Condition(c1 As Integer, c2 As Integer, c3 As Integer, c4 As Integer, c5 As Integer)

        Dim rORIGINAL_COLOR As Color
        Dim rDISABLED_COLOR As Color
        rORIGINAL_COLOR = Color.LemonChiffon
        rDISABLED_COLOR = Color.Gray

        'パラ=圧電材料・形状
        Select Case c1
            Case 0
                ComboBox_Pattern_Layer.Enabled = True
                ComboBox_Pattern_Layer.BackColor = rORIGINAL_COLOR
            Case 1
                ComboBox_Pattern_Layer.Enabled = False
                ComboBox_Pattern_Layer.BackColor = rDISABLED_COLOR
        End Select

        Select Case c2
            Case 0
                TextBox_Pattern_Thick.Enabled = True
                TextBox_Pattern_Thick.BackColor = rORIGINAL_COLOR
            Case 1
                TextBox_Pattern_Thick.Enabled = False
                TextBox_Pattern_Thick.BackColor = rDISABLED_COLOR
        End Select

        Select Case c4
            Case 0
                TextBox_Pattern_Width.Enabled = True
                TextBox_Pattern_Width.BackColor = rORIGINAL_COLOR
            Case 1
                TextBox_Pattern_Width.Enabled = False
                TextBox_Pattern_Width.BackColor = rDISABLED_COLOR
        End Select

        Select Case c5
            Case 0
                TextBox_Pattern_Length.Enabled = True
                TextBox_Pattern_Length.BackColor = rORIGINAL_COLOR
            Case 1
                TextBox_Pattern_Length.Enabled = False
                TextBox_Pattern_Length.BackColor = rDISABLED_COLOR
        End Select
    End Sub
    ''' <summary>
    ''' Same 0 or 1 convention for the environment fields: c1 ambient temperature, c2 current, c3 ΔT
    ''' tolerance, c4 solder resist, c5 placement direction, c6 qr override and c7 qc override.
    ''' </summary>
    Public Sub Show_Env_Condition(c1 As Integer, c2 As Integer, c3 As Integer, c4 As Integer, c5 As Integer, c6 As Integer, c7 As Integer)

        Dim rORIGINAL_COLOR As Color
        Dim rDISABLED_COLOR As Color
        rORIGINAL_COLOR = Color.LemonChiffon
        rDISABLED_COLOR = Color.Gray

        '条件=環境
        Select Case c1
            Case 0
                TextBox_Ta.Enabled = True
                TextBox_Ta.BackColor = rORIGINAL_COLOR
            Case 1
                TextBox_Ta.Enabled = False
                TextBox_Ta.BackColor = rDISABLED_COLOR
        End Select

        Select Case c2
            Case 0
                TextBox_Irms.Enabled = True
                TextBox_Irms.BackColor = rORIGINAL_COLOR
            Case 1
                TextBox_Irms.Enabled = False
                TextBox_Irms.BackColor = rDISABLED_COLOR
        End Select

        Select Case c3
            Case 0
                TextBox_HeatTemp.Enabled = True
                TextBox_HeatTemp.BackColor = rORIGINAL_COLOR
            Case 1
                TextBox_HeatTemp.Enabled = False
                TextBox_HeatTemp.BackColor = rDISABLED_COLOR
        End Select

        Select Case c4
            Case 0
                ComboBox_Surface.Enabled = True
                ComboBox_Surface.BackColor = rORIGINAL_COLOR
            Case 1
                ComboBox_Surface.Enabled = False
                ComboBox_Surface.BackColor = rDISABLED_COLOR
        End Select

        Select Case c5
            Case 0
                ComboBox_Direction.Enabled = True
                ComboBox_Direction.BackColor = rORIGINAL_COLOR
            Case 1
                ComboBox_Direction.Enabled = False
                ComboBox_Direction.BackColor = rDISABLED_COLOR
        End Select

        Select Case c6
            Case 0
                TextBox_Qr.Enabled = True
                TextBox_Qr.BackColor = rORIGINAL_COLOR
            Case 1
                TextBox_Qr.Enabled = False
                TextBox_Qr.BackColor = rDISABLED_COLOR
        End Select

        Select Case c7
            Case 0
                TextBox_Qc.Enabled = True
                TextBox_Qc.BackColor = rORIGINAL_COLOR
            Case 1
                TextBox_Qc.Enabled = False
                TextBox_Qc.BackColor = rDISABLED_COLOR
        End Select

    End Sub
    ''' <summary>
    ''' Runs on any text change of either axis combo, so it also fires while a combo is typed into
    ''' or is briefly empty.
    ''' </summary>
    Private Sub ComboBox_Axis_Change(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox_Axis_X.TextChanged, ComboBox_Axis_Y.TextChanged

        '--------------------------------------
        '軸設定変更チェック
        '-------------------------------------------
        gsCondition_XY = ComboBox_Axis_X.Text & "_" & ComboBox_Axis_Y.Text
        gsCondition_X = ComboBox_Axis_X.Text
        gsCondition_Y = ComboBox_Axis_Y.Text

        ' Each combined "X_Y" key is listed in both orders, so swapping the axes gives the same
        ' field states. Example: X "Number of layers" with Y ΔT greys and clears the layer combo
        ' and the ΔT tolerance box while current stays editable. Any pair not listed, including
        ' one with an empty combo or the same variable on both axes, greys every pattern and
        ' environment field.
        Select Case gsCondition_XY

            Case "Temperature rise (ΔT) [℃]_Effective Current [A]", "Effective Current [A]_Temperature rise (ΔT) [℃]"
                Call Show_Pattern_Condition(0, 0, 0, 0, 0)
                ' With ΔT and current as the two axes, both boxes are greyed and cleared, so the
                ' run starts from the 50 A and 20 ℃ defaults and the X loop overrides one of them.
                Call Show_Env_Condition(0, 1, 1, 0, 0, 0, 0)
                TextBox_Irms.Text = ""
                TextBox_HeatTemp.Text = ""

            Case "Temperature rise (ΔT) [℃]_Number of layers", "Number of layers_Temperature rise (ΔT) [℃]" 'パラメータ配列
                Call Show_Pattern_Condition(1, 0, 0, 0, 0)
                Call Show_Env_Condition(0, 0, 1, 0, 0, 0, 0)
                TextBox_HeatTemp.Text = ""
                ComboBox_Pattern_Layer.Text = ""

            Case "Temperature rise (ΔT) [℃]_Copper thickness [um]", "Copper thickness [um]_Temperature rise (ΔT) [℃]" 'パラメータ配列
                Call Show_Pattern_Condition(0, 1, 0, 0, 0)
                Call Show_Env_Condition(0, 0, 1, 0, 0, 0, 0)
                TextBox_HeatTemp.Text = ""
                TextBox_Pattern_Thick.Text = ""

            Case "Temperature rise (ΔT) [℃]_基板条件(放熱面積)", "基板条件(放熱面積)_Temperature rise (ΔT) [℃]" 'パラメータ配列
                Call Show_Pattern_Condition(0, 0, 1, 0, 0)
                Call Show_Env_Condition(0, 0, 1, 0, 0, 0, 0)


            Case "Temperature rise (ΔT) [℃]_Trace width [mm]", "Trace width [mm]_Temperature rise (ΔT) [℃]"
                Call Show_Pattern_Condition(0, 0, 0, 1, 0)
                Call Show_Env_Condition(0, 0, 1, 0, 0, 0, 0)
                TextBox_HeatTemp.Text = ""
                TextBox_Pattern_Width.Text = ""

            Case "Temperature rise (ΔT) [℃]_Trace Length [mm]", "Trace Length [mm]_Temperature rise (ΔT) [℃]"
                Call Show_Pattern_Condition(0, 0, 0, 0, 1)
                Call Show_Env_Condition(0, 0, 1, 0, 0, 0, 0)
                TextBox_HeatTemp.Text = ""
                TextBox_Pattern_Length.Text = ""


            ' Current pairs grey only the current box; the ΔT tolerance stays editable and is
            ' required by the run, where it seeds the ΔT used in the losses.
            Case "Effective Current [A]_Number of layers", "Number of layers_Effective Current [A]"
                Call Show_Pattern_Condition(1, 0, 0, 0, 0)
                Call Show_Env_Condition(0, 1, 0, 0, 0, 0, 0)

            Case "Effective Current [A]_Copper thickness [um]", "Copper thickness [um]_Effective Current [A]"
                Call Show_Pattern_Condition(0, 1, 0, 0, 0)
                Call Show_Env_Condition(0, 1, 0, 0, 0, 0, 0)

            Case "Effective Current [A]_基板条件(放熱面積)", "基板条件(放熱面積)_Effective Current [A]"
                Call Show_Pattern_Condition(0, 0, 1, 0, 0)
                Call Show_Env_Condition(0, 1, 0, 0, 0, 0, 0)

            Case "Effective Current [A]_Trace width [mm]", "Trace width [mm]_Effective Current [A]"
                Call Show_Pattern_Condition(0, 0, 0, 1, 0)
                Call Show_Env_Condition(0, 1, 0, 0, 0, 0, 0)

            Case "Effective Current [A]_Trace Length [mm]", "Trace Length [mm]_Effective Current [A]"
                Call Show_Pattern_Condition(0, 0, 0, 0, 1)
                Call Show_Env_Condition(0, 1, 0, 0, 0, 0, 0)


            Case Else
                Call Show_Pattern_Condition(1, 1, 1, 1, 1)
                Call Show_Env_Condition(1, 1, 1, 1, 1, 1, 1)

        End Select

        '軸設定
        Select Case gsCondition_X

            ' Ranges are inclusive: 10 to 100 by 5 gives 19 X points, and the current range 5 to
            ' 60 by 5 gives 12.
            Case "Temperature rise (ΔT) [℃]"
                giAxis_X_B = 10
                giAxis_X_E = 100
                giAxis_X_Step = 5

            Case "Number of layers"
                giAxis_X_B = 2
                giAxis_X_E = 8
                giAxis_X_Step = 2

            Case "Copper thickness [um]"
                giAxis_X_B = 35
                giAxis_X_E = 140
                giAxis_X_Step = 5

            Case "基板条件(放熱面積)"
                giAxis_X_B = 100
                giAxis_X_E = 1000
                giAxis_X_Step = 100


            Case "Trace width [mm]"
                giAxis_X_B = 10
                giAxis_X_E = 200
                giAxis_X_Step = 5


            Case "Trace Length [mm]"
                giAxis_X_B = 10
                giAxis_X_E = 200
                giAxis_X_Step = 5

            Case "Effective Current [A]"
                giAxis_X_B = 5
                giAxis_X_E = 60
                giAxis_X_Step = 5


        End Select

    End Sub
    ''' <summary>
    ''' The two 0.27 mΩ entries set only the resistance, address and button text here and get their
    ''' correction values in the run handler; the two 1.6 mΩ entries set all correction values here
    ''' too. An empty name clears the resistance, which the run then rejects; text matching no case
    ''' changes nothing.
    ''' </summary>
    Private Sub ComboBox_CS_Name_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox_CS_Name.TextChanged
        Select Case ComboBox_CS_Name.Text
            Case "CZ37XX"
                TextBox_CS_Resistance.Text = "0.27"
                gsURL_product = "https://www.sensor-maker.example/global/en/products/current-sensor/lineup-current-sensor/cz37-series/"
                Button_URL.Text = "Click here for detailed product information of " & ComboBox_CS_Name.Text
            Case "CZ3AXX"
                TextBox_CS_Resistance.Text = "0.27"
                gsURL_product = "https://www.sensor-maker.example/global/en/products/current-sensor/lineup-current-sensor/cz3a-series/"
                Button_URL.Text = "Click here for detailed product information of " & ComboBox_CS_Name.Text
            Case "CQ33XX"
                TextBox_CS_Resistance.Text = "1.6"
                gsURL_product = "https://www.sensor-maker.example/global/en/products/current-sensor/lineup-current-sensor/cq33-series/"
                Button_URL.Text = "Click here for detailed product information of " & ComboBox_CS_Name.Text
                gdHoseival_Rsub = 1.512893982808023
                gdcoeffR_CS = 30000
                gdProduct_Area = 44.24
                gdHoseival_CS_1 = 22.7
                gdHoseival_CS_2 = -0.5322
            Case "CQ32XX"
                TextBox_CS_Resistance.Text = "1.6"
                gsURL_product = "https://www.sensor-maker.example/global/en/products/current-sensor/lineup-current-sensor/cq32-series/"
                Button_URL.Text = "Click here for detailed product information of " & ComboBox_CS_Name.Text
                gdHoseival_Rsub = 1.512893982808023
                gdcoeffR_CS = 30000
                gdProduct_Area = 44.24
                gdHoseival_CS_1 = 22.7
                gdHoseival_CS_2 = -0.5322
            Case ""
                gsURL_product = "https://www.sensor-maker.example/global/en/products/current-sensor/"
                TextBox_CS_Resistance.Text = ""
                gdcoeffR_CS = 0
                Button_URL.Text = "Click here for detailed product information of RENVIREL Current Sensor IC"
        End Select

    End Sub
    ''' <summary>
    ''' Shared by both execute buttons; the sender's Name selects the sensor or shunt branch, which
    ''' fills rR_part, A_area, rCoeffR, rCS_Name and the correction fields before common validation,
    ''' the X sweep, the table builds and the chart.
    ''' </summary>
    Private Sub Button_Exe_CS_Click(sender As Object, e As EventArgs) Handles Button_Exe_CS.Click, Button_Exe_Shunt.Click

        Dim SenderButton As System.Windows.Forms.Button
        SenderButton = CType(sender, System.Windows.Forms.Button)

        ' After five runs giLegend_Num is 6, so every further run stops here until the slot
        ' counter is reset.
        If giLegend_Num > 5 Then
            MessageBox.Show("The number of samples you can show on the graph at once is up to 5.", "Notification",
                        MessageBoxButtons.OK, MessageBoxIcon.Error)

            Exit Sub
        End If


        Dim rrho_Cu, t_Cu, rCorrection, rR_part_Ta, rDelta_T, rA_sub_m2 As Double
        Dim rEmissivity, rNum_layer, rW_m, rLoss_r, rLoss_c As Double
        Dim iAxis_count, iPass As Integer
        Dim rL_m, rAta, rIrms, rR_trace, rhc_L, rA_loss, qr, qc, A_area, A_sub, rCoeffR As Double
        Dim rboltz As Double
        Dim rTo As Double

        Dim rCS_Name As String = ""
        Dim rORIGINAL_COLOR As Color = Color.LemonChiffon

        ' Both tables are rebuilt from scratch on every run; earlier series return only through
        ' gd_Y1value, gsConditon and gsLegend.
        Dim dt As DataTable = New DataTable
        Dim dtcondition As DataTable = New DataTable
        dt.Clear()
        dtcondition.Clear()

        '定数
        rrho_Cu = 0.0000000168D
        ' Physical constants: copper resistivity in Ω·m on the previous line, the Stefan–Boltzmann
        ' constant in W/m²K⁴, and the offset from ℃ to K.
        rboltz = 0.00000005670D
        rTo = 273.15D

        Dim rR_part As Double

        Select Case SenderButton.Name
            Case Button_Exe_CS.Name

                ' The resistance box is rewritten for the two 0.27 mΩ entries, so a value typed
                ' over it is replaced before it is read.
                Select Case ComboBox_CS_Name.Text
                    Case "CZ37XX"
                        TextBox_CS_Resistance.Text = "0.27"
                        gdHoseival_Rsub = 1.1863117870722433
                        gdcoeffR_CS = 33600
                        gdProduct_Area = 83.93
                        gdHoseival_CS_1 = 3.25
                        gdHoseival_CS_2 = -0.124
                    Case "CZ3AXX"
                        TextBox_CS_Resistance.Text = "0.27"
                        gdHoseival_Rsub = 1.1863117870722433
                        gdcoeffR_CS = 33600
                        gdProduct_Area = 83.93
                        gdHoseival_CS_1 = 3.25
                        gdHoseival_CS_2 = -0.124
                    Case "CQ33XX", "CQ32XX"
                        ' The name-change handler sets these too, but a shunt run may have
                        ' overwritten them since.
                        gdHoseival_Rsub = 1.512893982808023
                        gdHoseival_CS_1 = 22.7
                        gdHoseival_CS_2 = -0.5322
                End Select


                ' An empty resistance means the name was cleared or never chosen.
                If TextBox_CS_Resistance.Text = "" Then

                    MessageBox.Show("Please select the name of current sensor IC product name.", "Error",
                        MessageBoxButtons.OK, MessageBoxIcon.Error)

                    Exit Sub

                End If

                rCS_Name = ComboBox_CS_Name.Text
                ' CType of a non-numeric box text throws InvalidCastException; the same holds for
                ' each numeric read below.
                rR_part = CType(TextBox_CS_Resistance.Text, Double)
                A_area = gdProduct_Area
                rCoeffR = gdcoeffR_CS

            Case Button_Exe_Shunt.Name
                'Shunt 

                If TextBox_Shunt_Resistance.Text = "" Then
                    MessageBox.Show("Please enter the resistance range of the shunt/cement resistor.", "Error",
                        MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Exit Sub
                End If
                ' All three dimensions are required because they feed the surface area computed
                ' below.
                If TextBox_Shunt_SizeX.Text = "" Or TextBox_Shunt_SizeY.Text = "" Or TextBox_Shunt_SizeZ.Text = "" Then
                    MessageBox.Show("Please enter the size of the shunt/cement resistor.", "Error",
                        MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Exit Sub
                End If
                If ComboBox_Shunt_Name.Text = "" Then
                    MessageBox.Show("Please select the Resistor Types.", "Error",
                        MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Exit Sub
                End If

                ' The resistor type picks Rsub and the ΔT correction values; a type matching no
                ' case keeps whatever the previous run or name change left.
                rCS_Name = ComboBox_Shunt_Name.Text
                Select Case rCS_Name
                    Case "Shunt Resistor(High heat dissipation type)"
                        gdHoseival_Rsub = 3.09
                        A_area = 20.75
                        gdHoseival_CS_1 = 6.15
                        gdHoseival_CS_2 = -0.318
                    Case "Shunt Resistor(Normal type)"
                        gdHoseival_Rsub = 3.09
                        A_area = 33.34400000000001
                        gdHoseival_CS_1 = 3.39
                        gdHoseival_CS_2 = -0.249
                    Case "Cement Resistor"
                        gdHoseival_Rsub = 1.4816666666666667
                        A_area = 3426
                        gdHoseival_CS_1 = 1.63
                        gdHoseival_CS_2 = -0.14
                End Select
                rR_part = CType(TextBox_Shunt_Resistance.Text, Double)
                ' Surface area of the resistor body in mm², X·Y counted once and the other two
                ' face pairs twice. Example: 5 × 3 × 1 mm gives 15 + 6 + 10 = 31 mm².
                A_area = CType(TextBox_Shunt_SizeX.Text, Double) * CType(TextBox_Shunt_SizeY.Text, Double) _
                       + CType(TextBox_Shunt_SizeY.Text, Double) * CType(TextBox_Shunt_SizeZ.Text, Double) * 2 _
                      + CType(TextBox_Shunt_SizeZ.Text, Double) * CType(TextBox_Shunt_SizeX.Text, Double) * 2

                ' An empty coefficient box gives rCoeffR = 0, so the resistance is not shifted
                ' with ambient temperature.
                If TextBox_TSR.Text = "" Then
                    rCoeffR = 0
                Else
                    rCoeffR = CType(TextBox_TSR.Text, Double)
                End If


        End Select

        ' A pattern field may be empty only when it is an axis variable.
        If ComboBox_Pattern_Layer.Text = "" And ComboBox_Axis_X.Text <> "Number of layers" And ComboBox_Axis_Y.Text <> "Number of layers" Then

            MessageBox.Show("Please input the Number of layers.", "Error",
                MessageBoxButtons.OK, MessageBoxIcon.Error)

            Exit Sub

        End If

        If TextBox_Pattern_Thick.Text = "" And ComboBox_Axis_X.Text <> "Copper thickness [um]" And ComboBox_Axis_Y.Text <> "Copper thickness [um]" Then

            MessageBox.Show("Please input the Copper thickness.", "Error",
                MessageBoxButtons.OK, MessageBoxIcon.Error)

            Exit Sub

        End If


        If TextBox_Pattern_Width.Text = "" And ComboBox_Axis_X.Text <> "Trace width [mm]" And ComboBox_Axis_Y.Text <> "Trace width [mm]" Then

            MessageBox.Show("Please input the Trace width.", "Error",
                MessageBoxButtons.OK, MessageBoxIcon.Error)

            Exit Sub

        End If


        If TextBox_Pattern_Length.Text = "" And ComboBox_Axis_X.Text <> "Trace Length [mm]" And ComboBox_Axis_Y.Text <> "Trace Length [mm]" Then

            MessageBox.Show("Please input the Trace Length.", "Error",
                MessageBoxButtons.OK, MessageBoxIcon.Error)

            Exit Sub

        End If

        ' Solder resist, ambient temperature, placement direction and board length are required
        ' whatever the axes, since emissivity, absolute temperature, the convection coefficient
        ' and its length have no other source.
        If ComboBox_Surface.Text = "" Then

            MessageBox.Show("Please select the Solder resist.", "Error",
                MessageBoxButtons.OK, MessageBoxIcon.Error)

            Exit Sub

        End If

        If TextBox_Ta.Text = "" Then

            MessageBox.Show("Please input the Ambient Temperature.", "Error",
                MessageBoxButtons.OK, MessageBoxIcon.Error)

            Exit Sub

        End If

        If TextBox_Irms.Text = "" And ComboBox_Axis_X.Text <> "Effective Current [A]" And ComboBox_Axis_Y.Text <> "Effective Current [A]" Then

            MessageBox.Show("Please input the Effective Current [A].", "Error",
                MessageBoxButtons.OK, MessageBoxIcon.Error)

            Exit Sub

        End If

        If ComboBox_Direction.Text = "" Then

            MessageBox.Show("Please select the Board placement direction.", "Error",
                MessageBoxButtons.OK, MessageBoxIcon.Error)

            Exit Sub

        End If

        ' The tolerance is required only while its box is LemonChiffon, that is while ΔT is on
        ' neither axis.
        If TextBox_HeatTemp.Text = "" And TextBox_HeatTemp.BackColor = rORIGINAL_COLOR Then

            MessageBox.Show("Please input the ΔT torelance.", "Error",
                MessageBoxButtons.OK, MessageBoxIcon.Error)

            Exit Sub

        End If

        If TextBox_SubLength.Text = "" Then

            MessageBox.Show("Please input the Typical PCB Length.", "Error",
                MessageBoxButtons.OK, MessageBoxIcon.Error)

            Exit Sub

        End If

        ' Without an X axis there is no range and no column to calculate.
        If ComboBox_Axis_X.Text = "" Then

            MessageBox.Show("Please select the Horizontal axis.", "Error",
                MessageBoxButtons.OK, MessageBoxIcon.Error)

            Exit Sub

        End If

        ' 銅層数
        If ComboBox_Pattern_Layer.BackColor = rORIGINAL_COLOR Then
            ' A greyed combo means layers is an axis, so 4 is the value the X loop replaces or the
            ' Y search starts from. The reads below follow the same rule with 70 um, 40 mm, 20 mm
            ' and 50 A.
            rNum_layer = CType(ComboBox_Pattern_Layer.Text, Double)
        Else
            rNum_layer = 4
        End If

        '銅層厚さ
        If TextBox_Pattern_Thick.BackColor = rORIGINAL_COLOR Then
            t_Cu = CType(TextBox_Pattern_Thick.Text, Double)
        Else
            t_Cu = 70
        End If

        ' If the box is enabled but empty, rL_m stays 0. Validation allows an empty box only when
        ' it is an axis variable: the X axis loop then sets the value, and a Y axis box is grey.
        If TextBox_Pattern_Length.BackColor = rORIGINAL_COLOR Then
            If TextBox_Pattern_Length.Text <> "" Then
                rL_m = CType(TextBox_Pattern_Length.Text, Double)
            End If
        Else
            ' When length is the Y axis its box is greyed, so the search starts from 40 mm.
            rL_m = 40
        End If

        If TextBox_Pattern_Width.BackColor = rORIGINAL_COLOR Then
            If TextBox_Pattern_Width.Text <> "" Then
                rW_m = CType(TextBox_Pattern_Width.Text, Double)
            End If
        Else
            rW_m = 20
        End If

        '環境→50mAの100cm基板で
        rAta = CType(TextBox_Ta.Text, Double)

        If TextBox_Irms.BackColor = rORIGINAL_COLOR Then
            ' When current is an axis the box is greyed and the value starts at 50 A.
            rIrms = CType(TextBox_Irms.Text, Double)
        Else
            rIrms = 50
        End If

        If TextBox_HeatTemp.BackColor = rORIGINAL_COLOR Then

            ' The entered ΔT is divided by the same rCorrection before it seeds the search. This
            ' needs rIrms, so it must stay after the Irms read.
            rDelta_T = CType(TextBox_HeatTemp.Text, Double)
            rCorrection = gdHoseival_CS_1 * (rIrms ^ gdHoseival_CS_2)

            ' Example: a tolerance of 30 ℃ with the normal shunt type at 20 A gives 3.39 ·
            ' 20^−0.249 ≈ 1.61, so the search starts from ΔT ≈ 18.7.
            rDelta_T = rDelta_T / rCorrection
        Else
            rDelta_T = 20
        End If

        If ComboBox_Surface.Text = "Apply" Then
            ' Any other surface text leaves rEmissivity at 0, which removes radiative loss.
            rEmissivity = 0.85
        End If

        If ComboBox_Surface.Text = "None" Then
            rEmissivity = 0.60
        End If


        If ComboBox_Direction.Text = "Horizontal" Then
            ' Any other direction text leaves rhc_L at 0, which removes natural convective loss.
            rhc_L = 0.405

        End If
        If ComboBox_Direction.Text = "Vertical" Then
            rhc_L = 0.56

        End If

        ' The text is stored unconverted and becomes a number only inside the qc expression; an
        ' empty value was rejected above.
        gdPara_hc_L = TextBox_SubLength.Text

        ' The series name pairs the legend box with the part name, for example "Name2_Cement
        ' Resistor".
        gsLegend(giLegend_Num) = TextBox_Legend.Text & "_" & rCS_Name

        ' Column order is X first, then slots 1 to giLegend_Num; the chart later takes column 0 as
        ' every series' X member.
        dt.Columns.Add(gsCondition_X)

        For i As Integer = 1 To giLegend_Num

            dt.Columns.Add(gsLegend(i))
        Next

        '相対誤差の計算
        Dim rStep As Double = 0.1

        System.Console.WriteLine("---------------------CALUCULATION-START-----------------------")

        ' The loop variable is Integer, so each X value is a whole number and also the first index
        ' into gd_Y1value; one table row is added per X point.
        For iAxis_count = giAxis_X_B To giAxis_X_E Step giAxis_X_Step

            Select Case gsCondition_X
                Case ("Temperature rise (ΔT) [℃]")
                    rDelta_T = iAxis_count
                Case ("Number of layers")
                    rNum_layer = iAxis_count
                Case ("Copper thickness [um]")
                    t_Cu = iAxis_count
                ' With board area on X, A_sub takes the X value in mm² and a missing length or
                ' width is derived from it: area 400 with width 20 gives length 20. For every
                ' other X choice A_sub is recomputed from L and W each pass.
                Case ("基板条件(放熱面積)")
                    A_sub = iAxis_count
                    If TextBox_Pattern_Length.Text = "" Then rL_m = iAxis_count / rW_m
                    If TextBox_Pattern_Width.Text = "" Then rW_m = iAxis_count / rL_m
                Case ("Trace Length [mm]")
                    rL_m = iAxis_count
                Case ("Trace width [mm]")
                    rW_m = iAxis_count
                Case ("Effective Current [A]")
                    rIrms = iAxis_count
            End Select

            ' Exactly 1000 passes run per X point with no early exit; the Y value left by the last
            ' pass is the stored result, and every variable carries its final value into the next
            ' X point.
            For iPass = 1 To 1000

                '等価抵抗Rを求める : R=ρ_Cu *L /(A) → R=ρ_Cu *L /(N_L*T_Cu *W_total)
                rR_trace = 2 * rrho_Cu * rL_m / (t_Cu * rNum_layer * rW_m) * 1000000000
                'チャンネル単位の抵抗
                rR_part_Ta = rR_part * (1 + rCoeffR * 0.000001 * (rAta - 25))
                ' rR_trace is the trace resistance in mΩ. ρ is in Ω·m, L and W in mm and t in um,
                ' which is why the factor is 1e9. The defaults give 2·1.68e-8·40/(70·4·20)·1e9 =
                ' 0.24 mΩ, and ×1.186 for CZ37XX gives ≈0.285 mΩ. rR_part_Ta is the part resistance
                ' at Ta, shifted by the ppm/℃ coefficient from 25 ℃: 0.27 mΩ at 33600 ppm and 85 ℃
                ' gives 0.27·3.016 ≈ 0.81 mΩ. Both are recomputed every pass because the Y variable
                ' may be L, W, t or the layer count.
                rR_trace = rR_trace * gdHoseival_Rsub

                ' Default trace area: 2 · 40 · 20 = 1600 mm².
                If gsCondition_X <> "基板条件(放熱面積)" Then
                    A_sub = 2 * rL_m * rW_m
                End If

                ' Board and part area converted from mm² to m².
                Dim rA_all As Double = (A_sub + A_area) * 0.000001

                rA_sub_m2 = A_sub * 0.000001


                ' A_sub enters both rA_all and rA_sub_m2, so the loss area is 2·A_sub + A_area in
                ' m². Defaults: (1600 + 83.93 + 1600)·1e-6 ≈ 3.28e-3 m².
                rA_loss = rA_all + rA_sub_m2


                '--------------------------------------------------------------------
                'パラメータ計算
                Dim rHeat = rIrms * rIrms * (rR_part_Ta + rR_trace) * 0.001 'チャンネル当たりの発生熱                
                '--------------------------------------------------------------------------

                '誤差計算

                qr = rEmissivity * rboltz * ((rAta + rDelta_T + rTo) ^ 2 + (rAta + rTo) ^ 2) * ((rAta + rDelta_T + rTo) + (rAta + rTo))


                ' qr, computed just before, is the linearised radiation coefficient ε·σ·(T1² +
                ' T2²)(T1 + T2) in absolute temperatures; Ta 25 ℃, ΔT 20 and ε 0.85 give ≈5.65
                ' W/m²K. qc is natural convection 2.51·C·(ΔT/L)^0.25; horizontal C 0.405, ΔT 20
                ' and L 0.3 give ≈2.9 W/m²K. Both depend on the current ΔT, so they change every
                ' pass.
                qc = 2.51 * rhc_L * ((rDelta_T / gdPara_hc_L) ^ (0.25))

                ' A value in the qr or qc box replaces the computed coefficient on every pass; the
                ' wind speed handler fills the qc box.
                If TextBox_Qr.Text <> "" Then qr = CType(TextBox_Qr.Text, Double)

                If TextBox_Qc.Text <> "" Then qc = CType(TextBox_Qc.Text, Double)

                ' Losses are h·ΔT·area, in W. rHeat is I²·R with R in mΩ, hence the 0.001: 50 A
                ' through 0.555 mΩ gives 1.39 W. Against about 0.37 + 0.19 = 0.56 W of loss, ΔT is
                ' raised.
                rLoss_r = qr * rDelta_T * rA_loss
                rLoss_c = qc * rDelta_T * rA_loss
                ' The residual is heat generated minus radiative and convective loss, in W. The
                ' step halves when the residual is already smaller than it and doubles otherwise.
                ' rStep is set once before the X loop, so the step size carries over from
                ' one X point to the next.
                If Math.Abs((rHeat - rLoss_r) - rLoss_c) < rStep Then
                    rStep = rStep / 2
                Else
                    rStep = rStep * 2
                End If

                'パラメータ更新
                If rHeat > rLoss_r + rLoss_c Then

                    '計算式のパラメータを更新する
                    Select Case gsCondition_Y
                        ' When heat exceeds loss, ΔT, layers, thickness, area, length and width
                        ' rise by rStep while current falls. Each pass stores the new value in
                        ' this slot, so the array always holds the latest estimate; a Y text
                        ' matching no case changes and stores nothing.
                        Case ("Temperature rise (ΔT) [℃]")
                            rDelta_T = rDelta_T + rStep
                            gd_Y1value(iAxis_count, giLegend_Num) = rDelta_T
                        Case ("Number of layers")
                            rNum_layer = rNum_layer + rStep
                            gd_Y1value(iAxis_count, giLegend_Num) = rNum_layer
                        Case ("Copper thickness [um]")
                            t_Cu = t_Cu + rStep
                            gd_Y1value(iAxis_count, giLegend_Num) = t_Cu
                        Case ("基板条件(放熱面積)")
                            A_sub = A_sub + rStep
                            gd_Y1value(iAxis_count, giLegend_Num) = A_sub
                        Case ("Trace Length [mm]")
                            rL_m = rL_m + rStep
                            gd_Y1value(iAxis_count, giLegend_Num) = rL_m
                        Case ("Trace width [mm]")
                            rW_m = rW_m + rStep
                            gd_Y1value(iAxis_count, giLegend_Num) = rW_m
                        Case ("Effective Current [A]")
                            rIrms = rIrms - rStep
                            gd_Y1value(iAxis_count, giLegend_Num) = rIrms
                    End Select

                Else

                    ' Heat at or below the loss moves each variable the opposite way, an exact tie
                    ' included.
                    Select Case gsCondition_Y
                        Case ("Temperature rise (ΔT) [℃]")
                            rDelta_T = rDelta_T - rStep
                            gd_Y1value(iAxis_count, giLegend_Num) = rDelta_T
                        Case ("Number of layers")
                            rNum_layer = rNum_layer - rStep
                            gd_Y1value(iAxis_count, giLegend_Num) = rNum_layer
                        Case ("Copper thickness [um]")
                            t_Cu = t_Cu - rStep
                            gd_Y1value(iAxis_count, giLegend_Num) = t_Cu
                        Case ("基板条件(放熱面積)")
                            A_sub = A_sub - rStep
                            gd_Y1value(iAxis_count, giLegend_Num) = A_sub
                        Case ("Trace Length [mm]")
                            rL_m = rL_m - rStep
                            gd_Y1value(iAxis_count, giLegend_Num) = rL_m
                        Case ("Trace width [mm]")
                            rW_m = rW_m - rStep
                            gd_Y1value(iAxis_count, giLegend_Num) = rW_m
                        Case ("Effective Current [A]")
                            rIrms = rIrms + rStep
                            gd_Y1value(iAxis_count, giLegend_Num) = rIrms
                    End Select
                End If

                ' When ΔT is the Y axis, on the last pass it is divided by the product correction
                ' rCorrection = CS_1 · Irms^CS_2 and stored as the result. rDelta_T is changed in
                ' place, so the next X point starts its search from the corrected value. Example for
                ' CZ37XX at 50 A: 3.25 · 50^-0.124 ≈ 2.00, so 40 ℃ becomes about 20 ℃.
                If iPass = 1000 And gsCondition_Y = "Temperature rise (ΔT) [℃]" Then
                    rCorrection = gdHoseival_CS_1 * (rIrms ^ gdHoseival_CS_2)
                    rDelta_T = rDelta_T / rCorrection
                    gd_Y1value(iAxis_count, giLegend_Num) = rDelta_T
                End If

            Next

            ' Every slot's column is filled from gd_Y1value at this X value, so all series share
            ' the X points of the current range.
            Dim row As DataRow = dt.NewRow()
            For j = 1 To giLegend_Num
                row(gsCondition_X) = iAxis_count
                row(gsLegend(j)) = gd_Y1value(iAxis_count, j)

            Next

            dt.Rows.Add(row)
            ' Logs the current and ΔT left by the last pass at this X point.
            System.Console.WriteLine("Irms=" & rIrms & "_Heat_temp=" & rDelta_T)

        Next

        ' Mono's DataGridView throws when it rebinds while its columns size to all cells.
        DataGridView1.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.None
        DataGridView2.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.None
        ' The first bind shows the results before the conditions table is built.
        DataGridView1.DataSource = dt

        '次に条件設定用のテーブルを作る
        '0行目は，
        '1列目は 説明
        dtcondition.Columns.Add("Input Conditions")
        For i As Integer = 1 To giLegend_Num
            dtcondition.Columns.Add(gsLegend(i))
        Next

        ' Labels go in slot 0 and this run's values in slot giLegend_Num; earlier slots keep their
        ' values from previous runs.
        gsConditon(1, 0) = "current detection unit"
        gsConditon(1, giLegend_Num) = rCS_Name
        gsConditon(2, 0) = "Resistance(mΩ)"
        gsConditon(2, giLegend_Num) = CType(rR_part, String)

        gsConditon(3, 0) = "Size(mm)"
        Select Case SenderButton.Name
            Case Button_Exe_CS.Name
                gsConditon(3, giLegend_Num) = "-"
            Case Button_Exe_Shunt.Name
                gsConditon(3, giLegend_Num) = TextBox_Shunt_SizeX.Text & "/" & TextBox_Shunt_SizeY.Text & "/" & TextBox_Shunt_SizeZ.Text
        End Select

        gsConditon(4, 0) = "Temperature Coefficient(ppm/℃)"
        Select Case SenderButton.Name
            Case Button_Exe_CS.Name
                gsConditon(4, giLegend_Num) = "-"
            Case Button_Exe_Shunt.Name
                gsConditon(4, giLegend_Num) = TextBox_TSR.Text

        End Select

        gsConditon(5, 0) = "Number of layers"
        ' Pattern fields are recorded as typed, so an axis variable's empty box shows as "-" after
        ' the fill step below.
        gsConditon(5, giLegend_Num) = ComboBox_Pattern_Layer.Text

        gsConditon(6, 0) = "Copper thickness(um)"
        gsConditon(6, giLegend_Num) = TextBox_Pattern_Thick.Text

        gsConditon(7, 0) = "Trace width(mm)"
        gsConditon(7, giLegend_Num) = TextBox_Pattern_Width.Text

        gsConditon(8, 0) = "Trace Length(mm)"
        gsConditon(8, giLegend_Num) = TextBox_Pattern_Length.Text

        gsConditon(9, 0) = "Solder resist"
        gsConditon(9, giLegend_Num) = ComboBox_Surface.Text

        gsConditon(10, 0) = "Ambient Temperature(℃)"
        gsConditon(10, giLegend_Num) = TextBox_Ta.Text

        gsConditon(11, 0) = "Effective Current [A](Arms)"
        gsConditon(11, giLegend_Num) = TextBox_Irms.Text

        gsConditon(12, 0) = "Board placement direction"
        gsConditon(12, giLegend_Num) = ComboBox_Direction.Text

        gsConditon(13, 0) = "ΔT torelance(℃)"
        gsConditon(13, giLegend_Num) = TextBox_HeatTemp.Text

        gsConditon(14, 0) = "hr(W/m^2・K)"
        ' qr and qc are the values from the final pass at the final X point.
        gsConditon(14, giLegend_Num) = qr

        gsConditon(15, 0) = "hc(W/m^2・K)"
        gsConditon(15, giLegend_Num) = qc

        gsLegend(0) = "Input Conditions"

        Dim row2 As DataRow = dtcondition.NewRow()

        ' One table row per condition; empty cells become "-" and that replacement is written back
        ' into gsConditon.
        For i_col As Integer = 1 To i_Num_condition
            row2 = dtcondition.NewRow()
            For i As Integer = 0 To giLegend_Num
                If gsConditon(i_col, i) = "" Then
                    gsConditon(i_col, i) = "-"
                End If
                row2(gsLegend(i)) = gsConditon(i_col, i)

            Next
            dtcondition.Rows.Add(row2)

        Next

        ' Both grids are bound before the column autosize mode is restored.
        DataGridView1.DataSource = dt
        DataGridView2.DataSource = dtcondition
        DataGridView1.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.AllCells
        DataGridView2.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.AllCells

        System.Console.WriteLine("---------------------CALUCULATION END-------------------------")

        ' The chart is rebuilt from dt on each run: one line series per slot, named after its
        ' column, with column 0 as X.
        Chart1.Series.Clear()

        Chart1.DataSource = dt

        For i As Integer = 1 To giLegend_Num
            Chart1.Series.Add(dt.Columns(gsLegend(i)).ColumnName)
            Chart1.Series(dt.Columns(gsLegend(i)).ColumnName).ChartType = _
                              DataVisualization.Charting.SeriesChartType.Line

            Chart1.Series(dt.Columns(gsLegend(i)).ColumnName).XValueMember = dt.Columns(0).ColumnName

            Chart1.Series(dt.Columns(gsLegend(i)).ColumnName).YValueMembers = dt.Columns(gsLegend(i)).ColumnName

            Chart1.Series(dt.Columns(gsLegend(i)).ColumnName).LegendText = gsLegend(i)

        Next

        Chart1.ChartAreas(0).AxisX.Title = ComboBox_Axis_X.Text
        Chart1.ChartAreas(0).AxisX.TitleFont = New Font("Arial", 9, FontStyle.Regular)
        Chart1.ChartAreas(0).AxisY.Title = ComboBox_Axis_Y.Text
        Chart1.ChartAreas(0).AxisY.TitleFont = New Font("Arial", 9, FontStyle.Regular)

        Chart1.DataBind()

        ' This leaves giLegend_Num one past the last written slot, which SaveCSV relies on when it
        ' lists legend names.
        giLegend_Num = giLegend_Num + 1

        '' legendボックスの更新
        If giLegend_Num < 6 Then
            ' The suggested legend text follows the next slot number.
            TextBox_Legend.Text = "Name" & giLegend_Num
        Else
            TextBox_Legend.Text = "Output is up to 5."

        End If
    End Sub

    Private Sub RadioButton6_CheckedChanged(sender As Object, e As EventArgs)

    End Sub

    ''' <summary>
    ''' Only the slot counter, legend text and chart are reset; gd_Y1value, gsConditon and gsLegend
    ''' keep their values until later runs overwrite those slots, and the grids show the last tables
    ''' until the next run rebinds them.
    ''' </summary>
    Private Sub Button_DataClear_Click(sender As Object, e As EventArgs) Handles Button_DataClear.Click
        giLegend_Num = 1
        TextBox_Legend.Text = "Name1"
        Chart1.Series.Clear()
    End Sub
    ''' <summary>
    ''' Writes the timestamp, the legend header, the condition grid, an axis line, then a header and
    ''' the result grid. Both grids pass through the clipboard, which replaces what the user had
    ''' copied. Before any calculation the grids have no cells to copy, and an error is shown.
    ''' </summary>
    Sub SaveCSV()
        Dim dnow As DateTime = DateTime.Now

        ' クリップボードにコピーする型式を設定 
        DataGridView2.ClipboardCopyMode = DataGridViewClipboardCopyMode.EnableWithAutoHeaderText
        'DataGridViewの場所を選択 
        DataGridView2.SelectAll()
        ' GetClipboardContent returns Nothing when no cells are selected, which is the case before
        ' any run has bound a table.
        If DataGridView2.GetClipboardContent() Is Nothing Then
            MessageBox.Show("Please calculate before saving.", "Error",
                MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        ' クリップボードにコピー 
        Clipboard.SetDataObject(DataGridView2.GetClipboardContent().GetText(TextDataFormat.CommaSeparatedValue))

        ' SaveFileDialogクラスのインスタンスを作成
        Dim sfd As New SaveFileDialog()
        ' Default file name and a filter limited to .csv.
        sfd.FileName = "name.csv"

        sfd.Filter = "csvfile(*.csv)|*.csv"
        sfd.FilterIndex = 1
        sfd.Title = "Choose a location to save a file"
        sfd.RestoreDirectory = True
        Strings.Right(sfd.FileName, 3)

        If sfd.ShowDialog() = Windows.Forms.DialogResult.OK Then
            Dim FileName As String
            FileName = sfd.FileName
            'ファイルに書き込む
            Dim objWriter As New System.IO.StreamWriter(
            FileName,
            False,
            System.Text.Encoding.GetEncoding("Shift_JIS"))

            ' The timestamp uses the default DateTime string format of the current culture.
            objWriter.Write(dnow)
            objWriter.Write(vbCrLf)
            ' A line of two empty cells followed by each computed slot name; after three runs
            ' giLegend_Num is 4, so slots 1 to 3 are listed.
            objWriter.Write(",,")
            For iconut = 1 To giLegend_Num - 1
                objWriter.Write(gsLegend(iconut))
                objWriter.Write(",")
            Next
            objWriter.Write(vbCrLf)
            'GRHで出力するデータ
            objWriter.Write(Clipboard.GetText())
            objWriter.Write(vbCrLf)
            objWriter.Write(",")
            ' Records which variable was swept and which was solved for.
            objWriter.Write("X axis:" + gsCondition_X)
            objWriter.Write(",")
            objWriter.Write("Y_axis:" + gsCondition_Y)
            objWriter.Write(vbCrLf)
            objWriter.Write(vbCrLf)


            ' Header line for the result block: an empty cell, the X axis name and each slot name.
            objWriter.Write(",")
            objWriter.Write(gsCondition_X)
            objWriter.Write(",")
            For iconut = 1 To giLegend_Num - 1
                objWriter.Write(gsLegend(iconut))
                objWriter.Write(",")
            Next
            objWriter.Write(vbCrLf)

            'クリップボードにコピーする型式を設定 
            DataGridView1.ClipboardCopyMode = DataGridViewClipboardCopyMode.EnableWithAutoHeaderText
            'DataGridViewの場所を選択 
            DataGridView1.SelectAll()
            'クリップボードにコピー 
            Clipboard.SetDataObject(DataGridView1.GetClipboardContent().GetText(TextDataFormat.CommaSeparatedValue))
            ' The result grid goes through the clipboard as CSV and is written last; the writer is
            ' closed only on this path.
            objWriter.Write(Clipboard.GetText())

            '閉じる
            objWriter.Close()

        End If
    End Sub

    Private Sub Button_Save_CSV_Click(sender As Object, e As EventArgs) Handles Button_Save_CSV.Click
        SaveCSV()

    End Sub


    Private Sub PictureBox1_Click(sender As Object, e As EventArgs)
    End Sub
    Private Sub GroupBox4_Enter(sender As Object, e As EventArgs) Handles GroupBox4.Enter

    End Sub

    Private Sub Label51_Click(sender As Object, e As EventArgs)

    End Sub

    Private Sub GroupBox5_Enter(sender As Object, e As EventArgs)

    End Sub
    Private Sub Label35_Click(sender As Object, e As EventArgs)

    End Sub
    Private Sub GroupBox1_Enter(sender As Object, e As EventArgs)

    End Sub

    Private Sub Label32_Click(sender As Object, e As EventArgs) Handles Label32.Click

    End Sub

    Private Sub TextBox_Qc_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox_Qc.TextChanged

    End Sub

    ''' <summary>
    ''' hc = 3.86·√(v/L) for forced air. 1 m/s over 0.3 m gives ≈7.05 W/m²K. The result goes into
    ''' TextBox_Qc and so overrides natural convection in the calculation. Clearing the wind speed
    ''' clears it.
    ''' </summary>
    Private Sub TextBox_WindVerocityChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox_WindVerocity.TextChanged
        ' Board length is the divisor in the forced-air formula; with it empty the handler stops
        ' before touching the qc box.
        If TextBox_SubLength.Text = "" Then

            MessageBox.Show("Board placement direction", "Error",
            MessageBoxButtons.OK, MessageBoxIcon.Error)

            Exit Sub

        End If

        ' Clearing the speed empties the qc box so the run computes natural convection again.
        If TextBox_WindVerocity.Text = "" Then
            TextBox_Qc.Text = ""
            Exit Sub
        End If

        ' Example: 2 m/s over 0.5 gives 3.86 · √4 = 7.72, written as text.
        TextBox_Qc.Text = 3.86 * ((CType(TextBox_WindVerocity.Text, Double) / CType(TextBox_SubLength.Text, Double)) ^ (0.5))
    End Sub

    ''' <summary>
    ''' Restarts the slots at 1 because earlier series belong to another X variable; gd_Y1value is
    ''' not cleared, and the next run overwrites slot 1.
    ''' </summary>
    Private Sub ComboBox_Axis_X_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox_Axis_X.SelectedIndexChanged
        Chart1.Series.Clear()

        giLegend_Num = 1
        TextBox_Legend.Text = "Name1"
    End Sub

    Private Sub Button_URL_Click(sender As Object, e As EventArgs) Handles Button_URL.Click
        ' Opens the stored address with the system's default handler.
        Process.Start(gsURL_product)
    End Sub

    ''' <summary>
    ''' Form2 is shown modally, so this form waits until it closes.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Dim f As New Form2()
        f.ShowDialog()
        Me.Show()
    End Sub

    Private Sub ComboBox_Axis_Y_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox_Axis_Y.SelectedIndexChanged

    End Sub
#End Region


End Class
