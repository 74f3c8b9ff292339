<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmCapacity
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
        Dim ChartArea2 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim Legend2 As System.Windows.Forms.DataVisualization.Charting.Legend = New System.Windows.Forms.DataVisualization.Charting.Legend()
        Dim Series2 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim ChartArea3 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim Legend3 As System.Windows.Forms.DataVisualization.Charting.Legend = New System.Windows.Forms.DataVisualization.Charting.Legend()
        Dim Series3 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Me.ChartYesterday = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.GrpYesterday = New System.Windows.Forms.GroupBox()
        Me.GrpChartTomorrow = New System.Windows.Forms.GroupBox()
        Me.ChartTomorrow = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.GrpChartToday = New System.Windows.Forms.GroupBox()
        Me.ChartToday = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.LblTomorrowCapacity = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.LblTomorrowArea = New System.Windows.Forms.Label()
        Me.LblTomorrowPercent = New System.Windows.Forms.Label()
        Me.LblTodayPercent = New System.Windows.Forms.Label()
        Me.LblTodayArea = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.LblTodayCapacity = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.LblYesterdayPercent = New System.Windows.Forms.Label()
        Me.LblYesterdayArea = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.LblYesterdayCapacity = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        CType(Me.ChartYesterday, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrpYesterday.SuspendLayout()
        Me.GrpChartTomorrow.SuspendLayout()
        CType(Me.ChartTomorrow, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrpChartToday.SuspendLayout()
        CType(Me.ChartToday, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.SuspendLayout()
        '
        'ChartYesterday
        '
        ChartArea1.Name = "ChartArea1"
        Me.ChartYesterday.ChartAreas.Add(ChartArea1)
        Legend1.Name = "Legend1"
        Me.ChartYesterday.Legends.Add(Legend1)
        Me.ChartYesterday.Location = New System.Drawing.Point(6, 19)
        Me.ChartYesterday.Name = "ChartYesterday"
        Series1.ChartArea = "ChartArea1"
        Series1.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Pie
        Series1.Legend = "Legend1"
        Series1.Name = "Series1"
        Me.ChartYesterday.Series.Add(Series1)
        Me.ChartYesterday.Size = New System.Drawing.Size(238, 225)
        Me.ChartYesterday.TabIndex = 0
        Me.ChartYesterday.Text = "ChartYesterday"
        '
        'GrpYesterday
        '
        Me.GrpYesterday.Controls.Add(Me.ChartYesterday)
        Me.GrpYesterday.Location = New System.Drawing.Point(12, 12)
        Me.GrpYesterday.Name = "GrpYesterday"
        Me.GrpYesterday.Size = New System.Drawing.Size(250, 250)
        Me.GrpYesterday.TabIndex = 1
        Me.GrpYesterday.TabStop = False
        Me.GrpYesterday.Text = "Ontem"
        '
        'GrpChartTomorrow
        '
        Me.GrpChartTomorrow.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GrpChartTomorrow.Controls.Add(Me.ChartTomorrow)
        Me.GrpChartTomorrow.Location = New System.Drawing.Point(682, 12)
        Me.GrpChartTomorrow.Name = "GrpChartTomorrow"
        Me.GrpChartTomorrow.Size = New System.Drawing.Size(250, 250)
        Me.GrpChartTomorrow.TabIndex = 2
        Me.GrpChartTomorrow.TabStop = False
        Me.GrpChartTomorrow.Text = "Amanhã"
        '
        'ChartTomorrow
        '
        ChartArea2.Name = "ChartArea1"
        Me.ChartTomorrow.ChartAreas.Add(ChartArea2)
        Legend2.Name = "Legend1"
        Me.ChartTomorrow.Legends.Add(Legend2)
        Me.ChartTomorrow.Location = New System.Drawing.Point(6, 19)
        Me.ChartTomorrow.Name = "ChartTomorrow"
        Series2.ChartArea = "ChartArea1"
        Series2.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Pie
        Series2.Legend = "Legend1"
        Series2.Name = "Series1"
        Me.ChartTomorrow.Series.Add(Series2)
        Me.ChartTomorrow.Size = New System.Drawing.Size(238, 225)
        Me.ChartTomorrow.TabIndex = 0
        Me.ChartTomorrow.Text = "Chart2"
        '
        'GrpChartToday
        '
        Me.GrpChartToday.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GrpChartToday.Controls.Add(Me.ChartToday)
        Me.GrpChartToday.Location = New System.Drawing.Point(268, 12)
        Me.GrpChartToday.Name = "GrpChartToday"
        Me.GrpChartToday.Size = New System.Drawing.Size(408, 408)
        Me.GrpChartToday.TabIndex = 3
        Me.GrpChartToday.TabStop = False
        Me.GrpChartToday.Text = "Hoje"
        '
        'ChartToday
        '
        Me.ChartToday.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        ChartArea3.Name = "ChartArea1"
        Me.ChartToday.ChartAreas.Add(ChartArea3)
        Legend3.Name = "Legend1"
        Me.ChartToday.Legends.Add(Legend3)
        Me.ChartToday.Location = New System.Drawing.Point(6, 19)
        Me.ChartToday.Name = "ChartToday"
        Series3.ChartArea = "ChartArea1"
        Series3.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Pie
        Series3.Legend = "Legend1"
        Series3.Name = "Series1"
        Me.ChartToday.Series.Add(Series3)
        Me.ChartToday.Size = New System.Drawing.Size(396, 383)
        Me.ChartToday.TabIndex = 0
        Me.ChartToday.Text = "Chart3"
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.Controls.Add(Me.LblTomorrowPercent)
        Me.GroupBox1.Controls.Add(Me.LblTomorrowArea)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.LblTomorrowCapacity)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Location = New System.Drawing.Point(682, 268)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(250, 84)
        Me.GroupBox1.TabIndex = 4
        Me.GroupBox1.TabStop = False
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.LblYesterdayPercent)
        Me.GroupBox2.Controls.Add(Me.LblYesterdayArea)
        Me.GroupBox2.Controls.Add(Me.Label15)
        Me.GroupBox2.Controls.Add(Me.Label16)
        Me.GroupBox2.Controls.Add(Me.LblYesterdayCapacity)
        Me.GroupBox2.Controls.Add(Me.Label18)
        Me.GroupBox2.Location = New System.Drawing.Point(12, 268)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(250, 84)
        Me.GroupBox2.TabIndex = 5
        Me.GroupBox2.TabStop = False
        '
        'GroupBox3
        '
        Me.GroupBox3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox3.Controls.Add(Me.LblTodayPercent)
        Me.GroupBox3.Controls.Add(Me.LblTodayArea)
        Me.GroupBox3.Controls.Add(Me.Label9)
        Me.GroupBox3.Controls.Add(Me.Label10)
        Me.GroupBox3.Controls.Add(Me.LblTodayCapacity)
        Me.GroupBox3.Controls.Add(Me.Label12)
        Me.GroupBox3.Location = New System.Drawing.Point(268, 426)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(408, 84)
        Me.GroupBox3.TabIndex = 6
        Me.GroupBox3.TabStop = False
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(50, 16)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(70, 20)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Capacidade:"
        '
        'LblTomorrowCapacity
        '
        Me.LblTomorrowCapacity.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTomorrowCapacity.Location = New System.Drawing.Point(126, 16)
        Me.LblTomorrowCapacity.Name = "LblTomorrowCapacity"
        Me.LblTomorrowCapacity.Size = New System.Drawing.Size(70, 20)
        Me.LblTomorrowCapacity.TabIndex = 1
        Me.LblTomorrowCapacity.Text = "0.00"
        Me.LblTomorrowCapacity.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(50, 36)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(70, 20)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "Produção:"
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(50, 56)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(70, 20)
        Me.Label4.TabIndex = 3
        Me.Label4.Text = "Percentagem:"
        '
        'LblTomorrowArea
        '
        Me.LblTomorrowArea.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTomorrowArea.Location = New System.Drawing.Point(126, 36)
        Me.LblTomorrowArea.Name = "LblTomorrowArea"
        Me.LblTomorrowArea.Size = New System.Drawing.Size(70, 20)
        Me.LblTomorrowArea.TabIndex = 4
        Me.LblTomorrowArea.Text = "0.00"
        Me.LblTomorrowArea.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblTomorrowPercent
        '
        Me.LblTomorrowPercent.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTomorrowPercent.Location = New System.Drawing.Point(126, 56)
        Me.LblTomorrowPercent.Name = "LblTomorrowPercent"
        Me.LblTomorrowPercent.Size = New System.Drawing.Size(70, 20)
        Me.LblTomorrowPercent.TabIndex = 5
        Me.LblTomorrowPercent.Text = "0.00"
        Me.LblTomorrowPercent.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblTodayPercent
        '
        Me.LblTodayPercent.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTodayPercent.Location = New System.Drawing.Point(199, 56)
        Me.LblTodayPercent.Name = "LblTodayPercent"
        Me.LblTodayPercent.Size = New System.Drawing.Size(70, 20)
        Me.LblTodayPercent.TabIndex = 11
        Me.LblTodayPercent.Text = "0.00"
        Me.LblTodayPercent.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblTodayArea
        '
        Me.LblTodayArea.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTodayArea.Location = New System.Drawing.Point(199, 36)
        Me.LblTodayArea.Name = "LblTodayArea"
        Me.LblTodayArea.Size = New System.Drawing.Size(70, 20)
        Me.LblTodayArea.TabIndex = 10
        Me.LblTodayArea.Text = "0.00"
        Me.LblTodayArea.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label9
        '
        Me.Label9.Location = New System.Drawing.Point(123, 56)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(70, 20)
        Me.Label9.TabIndex = 9
        Me.Label9.Text = "Percentagem:"
        '
        'Label10
        '
        Me.Label10.Location = New System.Drawing.Point(123, 36)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(70, 20)
        Me.Label10.TabIndex = 8
        Me.Label10.Text = "Produção:"
        '
        'LblTodayCapacity
        '
        Me.LblTodayCapacity.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTodayCapacity.Location = New System.Drawing.Point(199, 16)
        Me.LblTodayCapacity.Name = "LblTodayCapacity"
        Me.LblTodayCapacity.Size = New System.Drawing.Size(70, 20)
        Me.LblTodayCapacity.TabIndex = 7
        Me.LblTodayCapacity.Text = "0.00"
        Me.LblTodayCapacity.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label12
        '
        Me.Label12.Location = New System.Drawing.Point(123, 16)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(70, 20)
        Me.Label12.TabIndex = 6
        Me.Label12.Text = "Capacidade:"
        '
        'LblYesterdayPercent
        '
        Me.LblYesterdayPercent.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblYesterdayPercent.Location = New System.Drawing.Point(128, 52)
        Me.LblYesterdayPercent.Name = "LblYesterdayPercent"
        Me.LblYesterdayPercent.Size = New System.Drawing.Size(70, 20)
        Me.LblYesterdayPercent.TabIndex = 11
        Me.LblYesterdayPercent.Text = "0.00"
        Me.LblYesterdayPercent.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblYesterdayArea
        '
        Me.LblYesterdayArea.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblYesterdayArea.Location = New System.Drawing.Point(128, 32)
        Me.LblYesterdayArea.Name = "LblYesterdayArea"
        Me.LblYesterdayArea.Size = New System.Drawing.Size(70, 20)
        Me.LblYesterdayArea.TabIndex = 10
        Me.LblYesterdayArea.Text = "0.00"
        Me.LblYesterdayArea.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label15
        '
        Me.Label15.Location = New System.Drawing.Point(52, 52)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(70, 20)
        Me.Label15.TabIndex = 9
        Me.Label15.Text = "Percentagem:"
        '
        'Label16
        '
        Me.Label16.Location = New System.Drawing.Point(52, 32)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(70, 20)
        Me.Label16.TabIndex = 8
        Me.Label16.Text = "Produção:"
        '
        'LblYesterdayCapacity
        '
        Me.LblYesterdayCapacity.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblYesterdayCapacity.Location = New System.Drawing.Point(128, 12)
        Me.LblYesterdayCapacity.Name = "LblYesterdayCapacity"
        Me.LblYesterdayCapacity.Size = New System.Drawing.Size(70, 20)
        Me.LblYesterdayCapacity.TabIndex = 7
        Me.LblYesterdayCapacity.Text = "0.00"
        Me.LblYesterdayCapacity.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label18
        '
        Me.Label18.Location = New System.Drawing.Point(52, 12)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(70, 20)
        Me.Label18.TabIndex = 6
        Me.Label18.Text = "Capacidade:"
        '
        'FrmCapacity
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(944, 561)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.GrpChartToday)
        Me.Controls.Add(Me.GrpChartTomorrow)
        Me.Controls.Add(Me.GrpYesterday)
        Me.Name = "FrmCapacity"
        Me.Text = "% de Capacidade Produção"
        CType(Me.ChartYesterday, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrpYesterday.ResumeLayout(False)
        Me.GrpChartTomorrow.ResumeLayout(False)
        CType(Me.ChartTomorrow, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrpChartToday.ResumeLayout(False)
        CType(Me.ChartToday, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ChartYesterday As System.Windows.Forms.DataVisualization.Charting.Chart
    Friend WithEvents GrpYesterday As System.Windows.Forms.GroupBox
    Friend WithEvents GrpChartTomorrow As System.Windows.Forms.GroupBox
    Friend WithEvents ChartTomorrow As System.Windows.Forms.DataVisualization.Charting.Chart
    Friend WithEvents GrpChartToday As System.Windows.Forms.GroupBox
    Friend WithEvents ChartToday As System.Windows.Forms.DataVisualization.Charting.Chart
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents LblTomorrowPercent As System.Windows.Forms.Label
    Friend WithEvents LblTomorrowArea As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents LblTomorrowCapacity As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents LblYesterdayPercent As System.Windows.Forms.Label
    Friend WithEvents LblYesterdayArea As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents LblYesterdayCapacity As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents LblTodayPercent As System.Windows.Forms.Label
    Friend WithEvents LblTodayArea As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents LblTodayCapacity As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
End Class
