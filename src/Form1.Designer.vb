<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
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
    Dim ChartArea1 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
    Dim Legend1 As System.Windows.Forms.DataVisualization.Charting.Legend = New System.Windows.Forms.DataVisualization.Charting.Legend()
    Dim Series1 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
    Dim Series2 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
    Dim Series3 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
    Dim Series4 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
    Me.Chart1 = New System.Windows.Forms.DataVisualization.Charting.Chart()
    Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog()
    Me.SaveFileDialog2 = New System.Windows.Forms.SaveFileDialog()
    CType(Me.Chart1, System.ComponentModel.ISupportInitialize).BeginInit
    Me.SuspendLayout
    '
    'Chart1
    '
    Me.Chart1.BackHatchStyle = System.Windows.Forms.DataVisualization.Charting.ChartHatchStyle.Cross
    ChartArea1.AxisX.Title = "Question"
    ChartArea1.AxisY.LineDashStyle = System.Windows.Forms.DataVisualization.Charting.ChartDashStyle.Dash
    ChartArea1.AxisY.Title = "Time (seconds)/ Errors"
    ChartArea1.BorderDashStyle = System.Windows.Forms.DataVisualization.Charting.ChartDashStyle.Dash
    ChartArea1.Name = "ChartArea1"
    Me.Chart1.ChartAreas.Add(ChartArea1)
    Legend1.Name = "Legend1"
    Me.Chart1.Legends.Add(Legend1)
    Me.Chart1.Location = New System.Drawing.Point(0,0)
    Me.Chart1.Name = "Chart1"
    Series1.ChartArea = "ChartArea1"
    Series1.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Line
    Series1.Color = System.Drawing.Color.Gold
    Series1.Legend = "Legend1"
    Series1.LegendText = "Recommended Time (ie 4 marks = 4 mins)"
    Series1.Name = "Recotime"
    Series2.ChartArea = "ChartArea1"
    Series2.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Line
    Series2.Legend = "Legend1"
    Series2.LegendText = "Maximum Time Allowed (factoring in Exam Length)"
    Series2.Name = "Timeallow"
    Series2.XValueType = System.Windows.Forms.DataVisualization.Charting.ChartValueType.String
    Series3.ChartArea = "ChartArea1"
    Series3.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Line
    Series3.Color = System.Drawing.Color.Black
    Series3.Legend = "Legend1"
    Series3.LegendText = "Time Taken"
    Series3.Name = "Timetake"
    Series3.XValueType = System.Windows.Forms.DataVisualization.Charting.ChartValueType.String
    Series4.ChartArea = "ChartArea1"
    Series4.Color = System.Drawing.Color.Red
    Series4.Legend = "Legend1"
    Series4.LegendText = "Error Percentage (amount or time Wasted making errors)"
    Series4.Name = "Error"
    Series4.XValueType = System.Windows.Forms.DataVisualization.Charting.ChartValueType.String
    Me.Chart1.Series.Add(Series1)
    Me.Chart1.Series.Add(Series2)
    Me.Chart1.Series.Add(Series3)
    Me.Chart1.Series.Add(Series4)
    Me.Chart1.Size = New System.Drawing.Size(424,343)
    Me.Chart1.TabIndex = 0
    Me.Chart1.Text = "Chart1"
    '
    'SaveFileDialog1
    '
    Me.SaveFileDialog1.RestoreDirectory = true
    '
    'Form1
    '
    Me.AutoScaleDimensions = New System.Drawing.SizeF(6!,13!)
    Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
    Me.ClientSize = New System.Drawing.Size(424,343)
    Me.Controls.Add(Me.Chart1)
    Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
    Me.MaximizeBox = false
    Me.Name = "Form1"
    Me.Text = "P.E.A.T. Step 5- Graphed Output"
    CType(Me.Chart1, System.ComponentModel.ISupportInitialize).EndInit
    Me.ResumeLayout(false)

End Sub
    Friend WithEvents Chart1 As System.Windows.Forms.DataVisualization.Charting.Chart
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
    Friend WithEvents SaveFileDialog2 As System.Windows.Forms.SaveFileDialog

End Class
