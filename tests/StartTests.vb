''' <summary>
''' Runs the application's generated Main with no arguments and, from a 200 ms timer tick on the UI
''' thread, reads the title label, trace width and ambient temperature of the first open Form1, then
''' closes it so that Main can return and these defaults be asserted.
''' </summary>
Public Class StartTests

    <Fact>
    Public Sub StartOpensForm1WithDefaultInputs()
        Dim title As String = Nothing, width As String = Nothing, ta As String = Nothing
        Dim t As New Timer With {.Interval = 200}
        AddHandler t.Tick, Sub()
                               Dim f = Application.OpenForms.OfType(Of Form1)().FirstOrDefault()
                               If f Is Nothing Then Return
                               t.Stop()
                               title = f.Label52.Text : width = f.TextBox_Pattern_Width.Text : ta = f.TextBox_Ta.Text
                               f.Close()
                           End Sub
        t.Start()
        Global.WindowsApplication2.My.MyApplication.Main(New String() {})
        Assert.Equal("Coreless current sensor IC Thermal Simulation Tool", title)
        Assert.Equal("20", width)
        Assert.Equal("25", ta)
    End Sub
End Class
