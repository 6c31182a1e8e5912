<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form2
    Inherits System.Windows.Forms.Form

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

    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label1.Font = New System.Drawing.Font("Meiryo UI", 10.0!)
        Me.Label1.Name = "Label1"
        Me.Label1.Padding = New System.Windows.Forms.Padding(10)
        Me.Label1.Text = "Step1. Select the chart output format: choose the vertical and horizontal axes." & vbCrLf & vbCrLf &
            "Step2. Input the conditions: fill in the PCB, environment and current detection unit data. Greyed boxes are set by the chosen axes." & vbCrLf & vbCrLf &
            "Step3. Click the calculation button: enter a chart legend, then click ""Calculate Current Sensor"" or ""Calculate Shunt Resistor"". Up to 5 results are shown at once; ""Clear Graph Data"" starts again." & vbCrLf & vbCrLf &
            "Step4. Save output result: click ""Save"" to write the conditions and results to a CSV file."
        '
        'Form2
        '
        Me.ClientSize = New System.Drawing.Size(520, 300)
        Me.Controls.Add(Me.Label1)
        Me.Name = "Form2"
        Me.Text = "Help"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
End Class
