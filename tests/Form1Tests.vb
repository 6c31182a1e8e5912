<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' xUnit builds a new instance per test, so each test gets its own Form1, shown in the constructor
''' and disposed afterwards; parallel runs are off because tests share Application.OpenForms and the
''' message loop.
''' </summary>
Public Class Form1Tests
    Implements IDisposable

    Private ReadOnly form As New Form1()

    Public Sub New()
        ' Showing the form makes it visible and listed in Application.OpenForms, where Dialog must
        ' tell it apart from any dialog it opens.
        form.Show()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        form.Dispose()
    End Sub

    ''' <summary>Runs act; a dialog it opens is answered (by default with its OK button). Returns the dialog's caption, or Nothing.</summary>
    Private Function Dialog(act As Action, Optional answer As Action(Of Form) = Nothing) As String
        Dim caption As String = Nothing
        ' A Windows Forms timer ticks on the UI thread only while messages are pumped, so during
        ' act it can fire only inside a modal dialog's own loop; if act opens no dialog, the tick
        ' never runs and the caption stays Nothing.
        Dim t As New Timer With {.Interval = 100}
        AddHandler t.Tick, Sub()
                               ' The first visible open form other than the one under test is
                               ' taken as the dialog.
                               Dim d = Application.OpenForms.Cast(Of Form)().FirstOrDefault(Function(f) f IsNot form AndAlso f.Visible)
                               If d Is Nothing Then Return
                               ' Stopping before answering lets the timer handle only one dialog,
                               ' so a dialog that follows the answer is not clicked as well.
                               t.Stop()
                               caption = d.Text
                               If answer Is Nothing Then Find(Of Button)(d, "OK").PerformClick() Else answer(d)
                           End Sub
        t.Start()
        Try
            act()
        Finally
            ' Disposed even when act throws, so a timer left running cannot answer a dialog in a
            ' later test.
            t.Dispose()
        End Try
        Return caption
    End Function

    ''' <summary>
    ''' Depth-first search of the control tree: a control is checked before its children and the
    ''' first one of type T whose Text matches exactly is returned, or Nothing when none does.
    ''' </summary>
    Private Shared Function Find(Of T As Control)(root As Control, text As String) As T
        For Each c As Control In root.Controls
            If TypeOf c Is T AndAlso c.Text = text Then Return DirectCast(c, T)
            Dim inner = Find(Of T)(c, text)
            If inner IsNot Nothing Then Return inner
        Next
        Return Nothing
    End Function

    Private Function Results() As DataTable
        ' Gives Nothing before any run has bound the grid, which the error tests assert directly
        ' on DataSource.
        Return CType(form.DataGridView1.DataSource, DataTable)
    End Function

    Private Function Conditions() As DataTable
        Return CType(form.DataGridView2.DataSource, DataTable)
    End Function

    ''' <summary>Y ΔT over X current, with a current sensor product chosen.</summary>
    Private Sub OverCurrent(Optional product As String = "CZ37XX")
        form.ComboBox_Axis_Y.Text = "Temperature rise (ΔT) [℃]"
        form.ComboBox_Axis_X.Text = "Effective Current [A]"
        form.ComboBox_CS_Name.Text = product
    End Sub

    <Fact>
    Public Sub AxesGreyThePlottedInputsAndSetTheXRange()
        OverCurrent()
        Assert.False(form.TextBox_Irms.Enabled)
        Assert.False(form.TextBox_HeatTemp.Enabled)
        Assert.Equal("", form.TextBox_Irms.Text & form.TextBox_HeatTemp.Text)
        Assert.True(form.ComboBox_Pattern_Layer.Enabled)
        form.Button_Exe_CS.PerformClick()
        ' With current on X the rows run 5, 10, … 60 A: Range(1, 12) times 5 gives those twelve
        ' values.
        Assert.Equal(Enumerable.Range(1, 12).Select(Function(i) CStr(5 * i)), Results().Rows.Cast(Of DataRow)().Select(Function(r) CStr(r(0))))

        form.ComboBox_Axis_X.Text = "Number of layers"
        Assert.False(form.ComboBox_Pattern_Layer.Enabled)
        Assert.Equal(Color.Gray, form.ComboBox_Pattern_Layer.BackColor)
        ' Once current is no longer on the X axis it must be entered; 30 A is used, and the layer
        ' axis then yields rows 2, 4, 6, 8.
        form.TextBox_Irms.Text = "30"
        form.Button_Exe_CS.PerformClick()
        Assert.Equal({"2", "4", "6", "8"}, Results().Rows.Cast(Of DataRow)().Select(Function(r) CStr(r(0))))

        form.ComboBox_Axis_Y.Text = "Effective Current [A]"
        Assert.True(form.TextBox_HeatTemp.Enabled)
    End Sub

    <Fact>
    Public Sub CurrentAsYIsSearchedForTheGivenDeltaT()
        form.ComboBox_CS_Name.Text = "CZ37XX"
        form.ComboBox_Axis_Y.Text = "Effective Current [A]"
        form.ComboBox_Axis_X.Text = "Trace width [mm]"
        ' This first run fills column 1 (read below as ΔT 20), and the run at 40 fills column 2.
        form.Button_Exe_CS.PerformClick()
        form.TextBox_HeatTemp.Text = "40"
        form.Button_Exe_CS.PerformClick()
        Dim at20 = Results().Rows.Cast(Of DataRow)().Select(Function(r) CDbl(r(1))).ToList()
        Dim at40 = Results().Rows.Cast(Of DataRow)().Select(Function(r) CDbl(r(2))).ToList()
        Assert.InRange(at20(0), 5, 50)
        ' Current allowed for a given rise is expected to grow with trace width row by row and to
        ' be higher at every width for the larger rise.
        Assert.True(at20.Zip(at20.Skip(1), Function(a, b) b > a).All(Function(up) up), String.Join(" ", at20))
        Assert.True(at20.Zip(at40, Function(a, b) b > a).All(Function(up) up))
    End Sub

    <Fact>
    Public Sub DeltaTAsXCalculatesTheAxisVariablesItClears()
        form.ComboBox_CS_Name.Text = "CZ37XX"
        form.ComboBox_Axis_X.Text = "Temperature rise (ΔT) [℃]"
        form.ComboBox_Axis_Y.Text = "Effective Current [A]"
        ' A Nothing caption means no dialog opened, so the run was accepted although the X axis
        ' variable's input is greyed and cleared.
        Assert.Null(Dialog(AddressOf form.Button_Exe_CS.PerformClick))
        form.TextBox_Irms.Text = "30"
        form.ComboBox_Axis_Y.Text = "Number of layers"
        Assert.Null(Dialog(AddressOf form.Button_Exe_CS.PerformClick))
        ' ΔT on the X axis gives 19 rows in this run.
        Assert.Equal(19, Results().Rows.Count)
    End Sub

    <Fact>
    Public Sub UnlistedAxisPairGreysEveryInput()
        form.ComboBox_Axis_Y.Text = ""
        form.ComboBox_Axis_X.Text = "Trace width [mm]"
        Dim inputs As Control() = {form.ComboBox_Pattern_Layer, form.TextBox_Pattern_Thick, form.TextBox_Pattern_Width, form.TextBox_Pattern_Length,
            form.TextBox_Ta, form.TextBox_Irms, form.TextBox_HeatTemp, form.ComboBox_Surface, form.ComboBox_Direction, form.TextBox_Qr, form.TextBox_Qc}
        ' The control's name is the failure message, so a failing assertion shows which input
        ' stayed enabled.
        Assert.All(inputs, Sub(c) Assert.False(c.Enabled, c.Name))
    End Sub

    <Fact>
    Public Sub PickingAnotherXItemClearsTheChartAndRestartsAtSlotOne()
        OverCurrent()
        form.Button_Exe_CS.PerformClick()
        form.Button_Exe_CS.PerformClick()
        ' The item text must match the list exactly ("Length" is capitalised), since IndexOf gives
        ' -1 otherwise and selection would just be cleared.
        form.ComboBox_Axis_X.SelectedIndex = form.ComboBox_Axis_X.Items.IndexOf("Trace Length [mm]")
        Assert.Empty(form.Chart1.Series)
        form.TextBox_Irms.Text = "30"
        form.Button_Exe_CS.PerformClick()
        ' After the chart is cleared, the next run yields only the X column plus one result
        ' column, and its name shows the legend counter back at Name1.
        Assert.Equal({"Trace Length [mm]", "Name1_CZ37XX"}, Results().Columns.Cast(Of DataColumn)().Select(Function(c) c.ColumnName))
        Assert.Single(form.Chart1.Series)
    End Sub

    <Fact>
    Public Sub ProductSetsResistanceAndLinkAndAnEmptyNameBlocksCalculation()
        form.ComboBox_CS_Name.Text = "CZ3AXX"
        ' Choosing a product fills the resistance box and retitles the link button with the
        ' product's name.
        Assert.Equal("0.27", form.TextBox_CS_Resistance.Text)
        Assert.EndsWith("of CZ3AXX", form.Button_URL.Text)

        OverCurrent("")
        Assert.Equal("", form.TextBox_CS_Resistance.Text)
        Assert.EndsWith("of RENVIREL Current Sensor IC", form.Button_URL.Text)
        ' With no product the run is refused with an Error dialog, nothing is bound to the results
        ' grid, and the legend counter is not advanced.
        Assert.Equal("Error", Dialog(AddressOf form.Button_Exe_CS.PerformClick))
        Assert.Null(form.DataGridView1.DataSource)
        Assert.Equal("Name1", form.TextBox_Legend.Text)
    End Sub

    <Fact>
    Public Sub CalculateCurrentSensorFillsTablesAndChart()
        OverCurrent()
        form.Button_Exe_CS.PerformClick()
        ' Result columns are named legend text, an underscore and the product, e.g. Name1 and
        ' CZ37XX give Name1_CZ37XX.
        Dim first = Results().Rows.Cast(Of DataRow)().Select(Function(r) CDbl(r("Name1_CZ37XX"))).ToList()
        Assert.Equal(12, first.Count)
        Assert.True(first.Zip(first.Skip(1), Function(a, b) b > a).All(Function(up) up), String.Join(" ", first))
        Assert.Equal(15, Conditions().Rows.Count)
        Assert.Equal({"current detection unit", "CZ37XX"}, Conditions().Rows(0).ItemArray)
        ' The conditions table keeps one row per input, 15 in all, with the product in row 0 and
        ' the layer count (4 here) in row 4.
        Assert.Equal({"Number of layers", "4"}, Conditions().Rows(4).ItemArray)
        Assert.Equal("Name1_CZ37XX", form.Chart1.Series.Single().LegendText)
        ' Chart points hold Single values, so the expected results are converted with CSng before
        ' comparing.
        Assert.Equal(first.Select(Function(y) CSng(y)), form.Chart1.Series(0).Points.Select(Function(p) p.Y))
        Assert.Equal("Name2", form.TextBox_Legend.Text)

        form.TextBox_Pattern_Width.Text = "40"
        form.Button_Exe_CS.PerformClick()
        ' A second run adds a column without changing the first run's values.
        Assert.Equal(first, Results().Rows.Cast(Of DataRow)().Select(Function(r) CDbl(r("Name1_CZ37XX"))))
        ' Each run appends its own value to every conditions row, so trace width reads 20 for run
        ' one and 40 for run two.
        Assert.Equal({"Trace width(mm)", "20", "40"}, Conditions().Rows(6).ItemArray)
        Assert.Equal({"Name1_CZ37XX", "Name2_CZ37XX"}, form.Chart1.Series.Select(Function(s) s.Name))
        ' Row 11 is the 60 A step, where the wider trace is expected to heat less.
        Assert.True(CDbl(Results().Rows(11)("Name2_CZ37XX")) < first(11))
    End Sub

    <Fact>
    Public Sub SixthRunIsRefusedUntilTheGraphDataIsCleared()
        OverCurrent()
        For i = 1 To 5
            form.Button_Exe_CS.PerformClick()
        Next
        Dim table = Results()
        ' After the fifth run the legend box holds this message instead of a next name.
        Assert.Equal("Output is up to 5.", form.TextBox_Legend.Text)
        Assert.Equal("Notification", Dialog(AddressOf form.Button_Exe_CS.PerformClick))
        ' Assert.Same checks the table is the same instance, so a refused sixth run neither
        ' rebuilds nor replaces the results.
        Assert.Same(table, Results())
        Assert.Equal(5, form.Chart1.Series.Count)

        form.Button_DataClear.PerformClick()
        Assert.Null(Dialog(AddressOf form.Button_Exe_CS.PerformClick))
        ' After clearing, the run starts a fresh table of two columns: the X axis and one result.
        Assert.Equal(2, Results().Columns.Count)
    End Sub

    <Fact>
    Public Sub ClearGraphDataResetsLegendAndChart()
        OverCurrent()
        form.Button_Exe_CS.PerformClick()
        form.Button_DataClear.PerformClick()
        ' Clearing restarts the legend counter, so the next series is named Name1_CZ37XX again.
        Assert.Equal("Name1", form.TextBox_Legend.Text)
        Assert.Empty(form.Chart1.Series)
        form.Button_Exe_CS.PerformClick()
        Assert.Equal("Name1_CZ37XX", form.Chart1.Series.Single().Name)
    End Sub

    <Fact>
    Public Sub EmptyInputIsRefusedUnlessItIsTheXAxis()
        OverCurrent()
        form.TextBox_Pattern_Thick.Text = ""
        ' An empty thickness is refused while thickness is not the X axis.
        Assert.Equal("Error", Dialog(AddressOf form.Button_Exe_CS.PerformClick))
        Assert.Null(form.DataGridView1.DataSource)

        form.ComboBox_Axis_X.Text = "Copper thickness [um]"
        form.TextBox_Irms.Text = "30"
        Assert.Null(Dialog(AddressOf form.Button_Exe_CS.PerformClick))
        ' With thickness on the X axis its box may stay empty and the rows start at 35.
        Assert.Equal("35", Results().Rows(0)(0))

        form.TextBox_Ta.Text = ""
        ' Ambient temperature and substrate length are still required whatever the axes are.
        Assert.Equal("Error", Dialog(AddressOf form.Button_Exe_CS.PerformClick))
        form.TextBox_Ta.Text = "25"
        form.TextBox_SubLength.Text = ""
        Assert.Equal("Error", Dialog(AddressOf form.Button_Exe_CS.PerformClick))
    End Sub

    <Fact>
    Public Sub EnabledDeltaTLeftEmptyAndNoXAxisAreRefused()
        form.ComboBox_CS_Name.Text = "CZ37XX"
        ' With no axes chosen the run is refused.
        Assert.Equal("Error", Dialog(AddressOf form.Button_Exe_CS.PerformClick))
        OverCurrent()
        form.ComboBox_Axis_Y.Text = "Effective Current [A]"
        form.ComboBox_Axis_X.Text = "Copper thickness [um]"
        ' Setting Y to ΔT in OverCurrent cleared the ΔT box; switching Y to current re-enables it
        ' but leaves it empty, which is refused.
        Assert.Equal("Error", Dialog(AddressOf form.Button_Exe_CS.PerformClick))
        Assert.Null(form.DataGridView1.DataSource)
    End Sub

    <Fact>
    Public Sub CalculateShuntResistorChecksResistanceAndSize()
        OverCurrent()
        ' The shunt run is refused step by step: first without resistance, then without the third
        ' size, then without a resistor type, then without ambient temperature.
        Assert.Equal("Error", Dialog(AddressOf form.Button_Exe_Shunt.PerformClick))
        form.TextBox_Shunt_Resistance.Text = "0.5"
        form.TextBox_Shunt_SizeX.Text = "6.4"
        form.TextBox_Shunt_SizeY.Text = "3.2"
        Assert.Equal("Error", Dialog(AddressOf form.Button_Exe_Shunt.PerformClick))
        Assert.Null(form.DataGridView1.DataSource)

        form.TextBox_Shunt_SizeZ.Text = "1"
        Assert.Equal("Error", Dialog(AddressOf form.Button_Exe_Shunt.PerformClick))
        form.ComboBox_Shunt_Name.Text = "Shunt Resistor(Normal type)"
        form.TextBox_Ta.Text = ""
        Assert.Equal("Error", Dialog(AddressOf form.Button_Exe_Shunt.PerformClick))
        form.TextBox_Ta.Text = "85"
        form.Button_Exe_Shunt.PerformClick()
        form.TextBox_TSR.Text = "0"
        form.Button_Exe_Shunt.PerformClick()
        ' Size is recorded as X/Y/Z joined with slashes, once per run.
        Assert.Equal({"Size(mm)", "6.4/3.2/1", "6.4/3.2/1"}, Conditions().Rows(2).ItemArray)
        ' The first run left the temperature coefficient empty, shown as "-"; the second used 0.
        Assert.Equal({"Temperature Coefficient(ppm/℃)", "-", "0"}, Conditions().Rows(3).ItemArray)
        Assert.Equal({"Resistance(mΩ)", "0.5", "0.5"}, Conditions().Rows(1).ItemArray)
        For Each row As DataRow In Results().Rows
            ' An empty coefficient and a coefficient of 0 are expected to give the same result in
            ' every row.
            Assert.Equal(row(1), row(2))
        Next

        form.TextBox_TSR.Text = "3000"
        form.Button_Exe_Shunt.PerformClick()
        ' A 3000 ppm/℃ coefficient is expected to raise the value at the last row above the
        ' zero-coefficient run.
        Assert.True(CDbl(Results().Rows(11)(3)) > CDbl(Results().Rows(11)(2)))
    End Sub

    <Fact>
    Public Sub ShuntRunLeavesTheSensorResultAsItWas()
        OverCurrent("CQ33XX")
        form.Button_Exe_CS.PerformClick()
        form.ComboBox_Shunt_Name.Text = "Cement Resistor"
        form.TextBox_Shunt_Resistance.Text = "0.5"
        form.TextBox_Shunt_SizeX.Text = "6.4"
        form.TextBox_Shunt_SizeY.Text = "3.2"
        form.TextBox_Shunt_SizeZ.Text = "1"
        form.Button_Exe_Shunt.PerformClick()
        form.Button_Exe_CS.PerformClick()
        For Each row As DataRow In Results().Rows
            ' Columns 1 and 3 are the two sensor runs around the shunt run; equal rows show the
            ' shunt run changed no sensor input.
            Assert.Equal(row(1), row(3))
        Next
    End Sub

    <Fact>
    Public Sub WindSpeedFillsHcFromTheTypicalPcbLength()
        form.TextBox_WindVerocity.Text = "1"
        ' The precision argument rounds both values to 3 decimals before comparing.
        Assert.Equal(7.047, CDbl(form.TextBox_Qc.Text), 3)

        form.TextBox_SubLength.Text = ""
        ' With the substrate length empty, changing the wind speed opens an Error dialog and hc
        ' keeps its previous value.
        Assert.Equal("Error", Dialog(Sub() form.TextBox_WindVerocity.Text = "2"))
        Assert.Equal(7.047, CDbl(form.TextBox_Qc.Text), 3)
    End Sub

    <Fact>
    Public Sub SaveWritesShiftJisCsv()
        ' Saving before any run is refused.
        Assert.Equal("Error", Dialog(AddressOf form.Button_Save_CSV.PerformClick))
        OverCurrent()
        form.Button_Exe_CS.PerformClick()
        Dim path = IO.Path.Combine(IO.Path.GetTempPath(), "save-test.csv")
        IO.File.Delete(path)
        ' The save dialog is answered by typing the full path into the box whose text is
        ' "name.csv" and clicking its Save button.
        Dialog(AddressOf form.Button_Save_CSV.PerformClick, Sub(d)
                                                              Find(Of ComboBox)(d, "name.csv").Text = path
                                                              Find(Of Button)(d, "Save").PerformClick()
                                                          End Sub)
        Dim lines = IO.File.ReadAllLines(path, Text.Encoding.GetEncoding("Shift_JIS"))
        ' Parse throws on a malformed first line, which fails the test without an explicit
        ' assertion.
        DateTime.Parse(lines(0))
        Assert.Equal(",,Name1_CZ37XX,", lines(1))
        Assert.Contains("current detection unit,CZ37XX", lines)
        Assert.Contains(",X axis:Effective Current [A],Y_axis:Temperature rise (ΔT) [℃]", lines)
        Dim header = Array.IndexOf(lines, ",Effective Current [A],Name1_CZ37XX,")
        Assert.StartsWith("5,", lines(header + 1))
        ' The twelve rows after the header span the current steps, 5 A first and 60 A twelfth.
        Assert.StartsWith("60,", lines(header + 12))
    End Sub

    <Fact>
    Public Sub HelpOpensForm2AsADialog()
        Dim modal As Boolean
        Assert.Equal("Help", Dialog(AddressOf form.Button1.PerformClick, Sub(d)
                                                                              ' Modal is read while the dialog is open, since it
                                                                              ' is false again once the form closes.
                                                                              modal = TypeOf d Is Form2 AndAlso d.Modal
                                                                              d.Close()
                                                                          End Sub))
        Assert.True(modal)
        ' The main form stays shown after the Help dialog is closed.
        Assert.True(form.Visible)
    End Sub
End Class
