' Stand-in for the chart control (System.Windows.Forms.DataVisualization.Charting.Chart), whose
' Mono build cannot be created. It holds only the members that Form1 calls, binds the series to
' the data source's rows and draws each one as a line with its legend text and the axis titles.
Namespace Global.System.Windows.Forms.DataVisualization.Charting

    Public Enum SeriesChartType
        Line
        Spline
    End Enum

    Public Class Axis
        Public Property Title As String = ""
        Public Property TitleFont As Font = SystemFonts.DefaultFont
    End Class

    Public Class ChartArea
        Public Property Name As String
        Public ReadOnly Property AxisX As New Axis
        Public ReadOnly Property AxisY As New Axis
    End Class

    Public Class Legend
        Public Property Name As String
    End Class

    Public Class Series
        Public Property Name As String
        Public Property ChartArea As String
        Public Property Legend As String
        Public Property ChartType As SeriesChartType
        Public Property XValueMember As String
        Public Property YValueMembers As String
        Public Property LegendText As String
        ''' <summary>
        ''' Points holds bare PointF values here, unlike the library's DataPointCollection of
        ''' DataPoint objects.
        ''' </summary>
        Public ReadOnly Property Points As New List(Of PointF)
    End Class

    Public Class SeriesCollection
        Inherits ObjectModel.Collection(Of Series)

        Private ReadOnly Owner As Control

        Public Sub New(owner As Control)
            Me.Owner = owner
        End Sub

        Public Overloads Function Add(name As String) As Series
            Dim s As New Series With {.Name = name}
            Add(s)
            Return s
        End Function

        Default Public Overloads ReadOnly Property Item(name As String) As Series
            Get
                Return Me.First(Function(s) s.Name = name)
            End Get
        End Property

        Protected Overrides Sub ClearItems()
            MyBase.ClearItems()
            Owner.Invalidate()
        End Sub
    End Class

    Public Class Chart
        Inherits Control
        Implements System.ComponentModel.ISupportInitialize

        Public ReadOnly Property ChartAreas As New List(Of ChartArea)
        Public ReadOnly Property Legends As New List(Of Legend)
        Public ReadOnly Property Series As SeriesCollection
        Public Property DataSource As Object
        Public Property BorderlineColor As Color

        Public Sub New()
            Series = New SeriesCollection(Me)
            BackColor = Color.White
            DoubleBuffered = True
        End Sub

        Public Sub BeginInit() Implements System.ComponentModel.ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements System.ComponentModel.ISupportInitialize.EndInit
        End Sub

        ''' <summary>Reads each row of the bound table into every series' points.</summary>
        Public Sub DataBind()
            ' Only a DataTable source is read, and YValueMembers is taken as a single column name;
            ' the library's Chart also accepts other enumerable sources and comma-separated Y
            ' members.
            For Each s In Series
                s.Points.Clear()
                For Each row As DataRow In CType(DataSource, DataTable).Rows
                    s.Points.Add(New PointF(CSng(row(s.XValueMember)), CSng(row(s.YValueMembers))))
                Next
            Next
            Invalidate()
        End Sub

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            Dim g = e.Graphics
            Dim plot As New Rectangle(60, 25, Width - 240, Height - 75)
            g.DrawRectangle(New Pen(BorderlineColor), 0, 0, Width - 1, Height - 1)
            g.DrawRectangle(Pens.Gray, plot)
            If ChartAreas.Count > 0 Then
                g.DrawString(ChartAreas(0).AxisX.Title, ChartAreas(0).AxisX.TitleFont, Brushes.Black, plot.Left, plot.Bottom + 25)
                g.DrawString(ChartAreas(0).AxisY.Title, ChartAreas(0).AxisY.TitleFont, Brushes.Black, 5, 5)
            End If
            Dim all = Series.SelectMany(Function(s) s.Points).ToList()
            If all.Count = 0 Then Return
            Dim xMin = all.Min(Function(p) p.X), xMax = all.Max(Function(p) p.X)
            Dim yMin = all.Min(Function(p) p.Y), yMax = all.Max(Function(p) p.Y)
            g.DrawString(yMax.ToString("G4"), Font, Brushes.Black, 5, plot.Top)
            g.DrawString(yMin.ToString("G4"), Font, Brushes.Black, 5, plot.Bottom - 15)
            g.DrawString(xMin.ToString("G4"), Font, Brushes.Black, plot.Left, plot.Bottom + 5)
            g.DrawString(xMax.ToString("G4"), Font, Brushes.Black, plot.Right - 30, plot.Bottom + 5)
            Dim colors = {Color.Blue, Color.Red, Color.Green, Color.Orange, Color.Purple}
            For i = 0 To Series.Count - 1
                Dim pen As New Pen(colors(i Mod colors.Length), 2)
                Dim pts = Series(i).Points.Select(Function(p) New PointF(
                    plot.Left + (p.X - xMin) / Math.Max(xMax - xMin, 1.0E-9F) * plot.Width,
                    plot.Bottom - (p.Y - yMin) / Math.Max(yMax - yMin, 1.0E-9F) * plot.Height)).ToArray()
                ' ChartType is never read, so Spline series are drawn as straight polylines,
                ' unlike the library, which draws splines as curves; series' ChartArea and Legend
                ' names are ignored as well.
                If pts.Length > 1 Then g.DrawLines(pen, pts)
                g.DrawLine(pen, plot.Right + 10, plot.Top + 10 + i * 20, plot.Right + 30, plot.Top + 10 + i * 20)
                g.DrawString(Series(i).LegendText, Font, Brushes.Black, plot.Right + 35, plot.Top + 3 + i * 20)
            Next
        End Sub
    End Class
End Namespace
