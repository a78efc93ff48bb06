Partial Class frmSnapshots
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeCharts()
        Dim ChartArea113 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim Legend113 As System.Windows.Forms.DataVisualization.Charting.Legend = New System.Windows.Forms.DataVisualization.Charting.Legend()
        Dim Series113 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim ChartArea114 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim Legend114 As System.Windows.Forms.DataVisualization.Charting.Legend = New System.Windows.Forms.DataVisualization.Charting.Legend()
        Dim Series114 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim ChartArea115 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim Legend115 As System.Windows.Forms.DataVisualization.Charting.Legend = New System.Windows.Forms.DataVisualization.Charting.Legend()
        Dim Series115 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim ChartArea116 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim Legend116 As System.Windows.Forms.DataVisualization.Charting.Legend = New System.Windows.Forms.DataVisualization.Charting.Legend()
        Dim Series116 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim ChartArea117 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim Legend117 As System.Windows.Forms.DataVisualization.Charting.Legend = New System.Windows.Forms.DataVisualization.Charting.Legend()
        Dim Series117 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim ChartArea118 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim Legend118 As System.Windows.Forms.DataVisualization.Charting.Legend = New System.Windows.Forms.DataVisualization.Charting.Legend()
        Dim Series118 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim ChartArea119 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim Legend119 As System.Windows.Forms.DataVisualization.Charting.Legend = New System.Windows.Forms.DataVisualization.Charting.Legend()
        Dim Series119 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim ChartArea120 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim Legend120 As System.Windows.Forms.DataVisualization.Charting.Legend = New System.Windows.Forms.DataVisualization.Charting.Legend()
        Dim Series120 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim ChartArea121 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim Legend121 As System.Windows.Forms.DataVisualization.Charting.Legend = New System.Windows.Forms.DataVisualization.Charting.Legend()
        Dim Series121 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim ChartArea122 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim Legend122 As System.Windows.Forms.DataVisualization.Charting.Legend = New System.Windows.Forms.DataVisualization.Charting.Legend()
        Dim Series122 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim ChartArea123 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim Legend123 As System.Windows.Forms.DataVisualization.Charting.Legend = New System.Windows.Forms.DataVisualization.Charting.Legend()
        Dim Series123 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim ChartArea124 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim Legend124 As System.Windows.Forms.DataVisualization.Charting.Legend = New System.Windows.Forms.DataVisualization.Charting.Legend()
        Dim Series124 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim ChartArea125 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim Legend125 As System.Windows.Forms.DataVisualization.Charting.Legend = New System.Windows.Forms.DataVisualization.Charting.Legend()
        Dim Series125 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim ChartArea126 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim Legend126 As System.Windows.Forms.DataVisualization.Charting.Legend = New System.Windows.Forms.DataVisualization.Charting.Legend()
        Dim Series126 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim ChartArea127 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim Legend127 As System.Windows.Forms.DataVisualization.Charting.Legend = New System.Windows.Forms.DataVisualization.Charting.Legend()
        Dim Series127 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim ChartArea128 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim Legend128 As System.Windows.Forms.DataVisualization.Charting.Legend = New System.Windows.Forms.DataVisualization.Charting.Legend()
        Dim Series128 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim ChartArea129 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim Legend129 As System.Windows.Forms.DataVisualization.Charting.Legend = New System.Windows.Forms.DataVisualization.Charting.Legend()
        Dim Series129 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim ChartArea130 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim Legend130 As System.Windows.Forms.DataVisualization.Charting.Legend = New System.Windows.Forms.DataVisualization.Charting.Legend()
        Dim Series130 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim ChartArea131 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim Legend131 As System.Windows.Forms.DataVisualization.Charting.Legend = New System.Windows.Forms.DataVisualization.Charting.Legend()
        Dim Series131 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim ChartArea132 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim Legend132 As System.Windows.Forms.DataVisualization.Charting.Legend = New System.Windows.Forms.DataVisualization.Charting.Legend()
        Dim Series132 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim ChartArea133 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim Legend133 As System.Windows.Forms.DataVisualization.Charting.Legend = New System.Windows.Forms.DataVisualization.Charting.Legend()
        Dim Series133 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim ChartArea134 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim Legend134 As System.Windows.Forms.DataVisualization.Charting.Legend = New System.Windows.Forms.DataVisualization.Charting.Legend()
        Dim Series134 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim ChartArea135 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim Legend135 As System.Windows.Forms.DataVisualization.Charting.Legend = New System.Windows.Forms.DataVisualization.Charting.Legend()
        Dim Series135 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim ChartArea136 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim Legend136 As System.Windows.Forms.DataVisualization.Charting.Legend = New System.Windows.Forms.DataVisualization.Charting.Legend()
        Dim Series136 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim ChartArea137 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim Legend137 As System.Windows.Forms.DataVisualization.Charting.Legend = New System.Windows.Forms.DataVisualization.Charting.Legend()
        Dim Series137 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim ChartArea138 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim Legend138 As System.Windows.Forms.DataVisualization.Charting.Legend = New System.Windows.Forms.DataVisualization.Charting.Legend()
        Dim Series138 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim CircularGauge3 As Dundas.Gauges.WinControl.CircularGauge = New Dundas.Gauges.WinControl.CircularGauge()
        Dim CircularPointer5 As Dundas.Gauges.WinControl.CircularPointer = New Dundas.Gauges.WinControl.CircularPointer()
        Dim CircularScale5 As Dundas.Gauges.WinControl.CircularScale = New Dundas.Gauges.WinControl.CircularScale()
        Dim StateIndicator5 As Dundas.Gauges.WinControl.StateIndicator = New Dundas.Gauges.WinControl.StateIndicator()
        Dim State5 As Dundas.Gauges.WinControl.State = New Dundas.Gauges.WinControl.State()
        Dim InputValue9 As Dundas.Gauges.WinControl.InputValue = New Dundas.Gauges.WinControl.InputValue()
        Dim CircularGauge13 As Dundas.Gauges.WinControl.CircularGauge = New Dundas.Gauges.WinControl.CircularGauge()
        Dim CircularPointer13 As Dundas.Gauges.WinControl.CircularPointer = New Dundas.Gauges.WinControl.CircularPointer()
        Dim CircularScale13 As Dundas.Gauges.WinControl.CircularScale = New Dundas.Gauges.WinControl.CircularScale()
        Dim StateIndicator13 As Dundas.Gauges.WinControl.StateIndicator = New Dundas.Gauges.WinControl.StateIndicator()
        Dim State13 As Dundas.Gauges.WinControl.State = New Dundas.Gauges.WinControl.State()
        Dim InputValue17 As Dundas.Gauges.WinControl.InputValue = New Dundas.Gauges.WinControl.InputValue()
        '
        'Chart22
        '
        Me.Chart22.Size = New System.Drawing.Size(55, 52)
        Me.Chart22.TabIndex = 29
        Me.Chart22.Text = "Chart3"
        '
        'Chart21
        '
        Me.Chart21.BackColor = System.Drawing.Color.LightGray
        Me.Chart21.BorderlineColor = System.Drawing.SystemColors.Control
        ChartArea113.BackColor = System.Drawing.Color.LightGray
        ChartArea113.Name = "ChartArea1"
        Me.Chart21.ChartAreas.Add(ChartArea113)
        Legend113.Name = "Legend1"
        Me.Chart21.Legends.Add(Legend113)
        Me.Chart21.Location = New System.Drawing.Point(2, 427)
        Me.Chart21.Margin = New System.Windows.Forms.Padding(2)
        Me.Chart21.Name = "Chart21"
        Series113.ChartArea = "ChartArea1"
        Series113.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Pie
        Series113.CustomProperties = "PieLabelStyle=Disabled"
        Series113.Legend = "Legend1"
        Series113.Name = "Series1"
        Me.Chart21.Series.Add(Series113)
        Me.Chart21.Size = New System.Drawing.Size(55, 52)
        Me.Chart21.TabIndex = 29
        Me.Chart21.Text = "Chart3"
        '
        'Chart20
        '
        Me.Chart20.BackColor = System.Drawing.Color.LightGray
        Me.Chart20.BorderlineColor = System.Drawing.SystemColors.Control
        ChartArea114.BackColor = System.Drawing.Color.LightGray
        ChartArea114.Name = "ChartArea1"
        Me.Chart20.ChartAreas.Add(ChartArea114)
        Legend114.Name = "Legend1"
        Me.Chart20.Legends.Add(Legend114)
        Me.Chart20.Location = New System.Drawing.Point(776, 336)
        Me.Chart20.Margin = New System.Windows.Forms.Padding(2)
        Me.Chart20.Name = "Chart20"
        Series114.ChartArea = "ChartArea1"
        Series114.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Pie
        Series114.CustomProperties = "PieLabelStyle=Disabled"
        Series114.Legend = "Legend1"
        Series114.Name = "Series1"
        Me.Chart20.Series.Add(Series114)
        Me.Chart20.Size = New System.Drawing.Size(91, 57)
        Me.Chart20.TabIndex = 29
        Me.Chart20.Text = "Chart3"
        '
        'Chart30
        '
        Me.Chart30.BackColor = System.Drawing.Color.LightGray
        Me.Chart30.BorderlineColor = System.Drawing.SystemColors.Control
        ChartArea115.BackColor = System.Drawing.Color.LightGray
        ChartArea115.Name = "ChartArea1"
        Me.Chart30.ChartAreas.Add(ChartArea115)
        Legend115.Name = "Legend1"
        Me.Chart30.Legends.Add(Legend115)
        Me.Chart30.Location = New System.Drawing.Point(776, 427)
        Me.Chart30.Margin = New System.Windows.Forms.Padding(2)
        Me.Chart30.Name = "Chart30"
        Series115.ChartArea = "ChartArea1"
        Series115.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Pie
        Series115.CustomProperties = "PieLabelStyle=Disabled"
        Series115.Legend = "Legend1"
        Series115.Name = "Series1"
        Me.Chart30.Series.Add(Series115)
        Me.Chart30.Size = New System.Drawing.Size(82, 22)
        Me.Chart30.TabIndex = 29
        Me.Chart30.Text = "Chart3"
        '
        'Chart19
        '
        Me.Chart19.BackColor = System.Drawing.Color.LightGray
        Me.Chart19.BorderlineColor = System.Drawing.SystemColors.Control
        ChartArea116.BackColor = System.Drawing.Color.LightGray
        ChartArea116.Name = "ChartArea1"
        Me.Chart19.ChartAreas.Add(ChartArea116)
        Legend116.Name = "Legend1"
        Me.Chart19.Legends.Add(Legend116)
        Me.Chart19.Location = New System.Drawing.Point(690, 336)
        Me.Chart19.Margin = New System.Windows.Forms.Padding(2)
        Me.Chart19.Name = "Chart19"
        Series116.ChartArea = "ChartArea1"
        Series116.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Pie
        Series116.CustomProperties = "PieLabelStyle=Disabled"
        Series116.Legend = "Legend1"
        Series116.Name = "Series1"
        Me.Chart19.Series.Add(Series116)
        Me.Chart19.Size = New System.Drawing.Size(82, 57)
        Me.Chart19.TabIndex = 29
        Me.Chart19.Text = "Chart3"
        '
        'Chart29
        '
        Me.Chart29.BackColor = System.Drawing.Color.LightGray
        Me.Chart29.BorderlineColor = System.Drawing.SystemColors.Control
        ChartArea117.BackColor = System.Drawing.Color.LightGray
        ChartArea117.Name = "ChartArea1"
        Me.Chart29.ChartAreas.Add(ChartArea117)
        Legend117.Name = "Legend1"
        Me.Chart29.Legends.Add(Legend117)
        Me.Chart29.Location = New System.Drawing.Point(690, 427)
        Me.Chart29.Margin = New System.Windows.Forms.Padding(2)
        Me.Chart29.Name = "Chart29"
        Series117.ChartArea = "ChartArea1"
        Series117.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Pie
        Series117.CustomProperties = "PieLabelStyle=Disabled"
        Series117.Legend = "Legend1"
        Series117.Name = "Series1"
        Me.Chart29.Series.Add(Series117)
        Me.Chart29.Size = New System.Drawing.Size(82, 22)
        Me.Chart29.TabIndex = 29
        Me.Chart29.Text = "Chart3"
        '
        'Chart18
        '
        Me.Chart18.BackColor = System.Drawing.Color.LightGray
        Me.Chart18.BorderlineColor = System.Drawing.SystemColors.Control
        ChartArea118.BackColor = System.Drawing.Color.LightGray
        ChartArea118.Name = "ChartArea1"
        Me.Chart18.ChartAreas.Add(ChartArea118)
        Legend118.Name = "Legend1"
        Me.Chart18.Legends.Add(Legend118)
        Me.Chart18.Location = New System.Drawing.Point(604, 336)
        Me.Chart18.Margin = New System.Windows.Forms.Padding(2)
        Me.Chart18.Name = "Chart18"
        Series118.ChartArea = "ChartArea1"
        Series118.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Pie
        Series118.CustomProperties = "PieLabelStyle=Disabled"
        Series118.Legend = "Legend1"
        Series118.Name = "Series1"
        Me.Chart18.Series.Add(Series118)
        Me.Chart18.Size = New System.Drawing.Size(82, 57)
        Me.Chart18.TabIndex = 29
        Me.Chart18.Text = "Chart3"
        '
        'Chart28
        '
        Me.Chart28.BackColor = System.Drawing.Color.LightGray
        Me.Chart28.BorderlineColor = System.Drawing.SystemColors.Control
        ChartArea119.BackColor = System.Drawing.Color.LightGray
        ChartArea119.Name = "ChartArea1"
        Me.Chart28.ChartAreas.Add(ChartArea119)
        Legend119.Name = "Legend1"
        Me.Chart28.Legends.Add(Legend119)
        Me.Chart28.Location = New System.Drawing.Point(604, 427)
        Me.Chart28.Margin = New System.Windows.Forms.Padding(2)
        Me.Chart28.Name = "Chart28"
        Series119.ChartArea = "ChartArea1"
        Series119.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Pie
        Series119.CustomProperties = "PieLabelStyle=Disabled"
        Series119.Legend = "Legend1"
        Series119.Name = "Series1"
        Me.Chart28.Series.Add(Series119)
        Me.Chart28.Size = New System.Drawing.Size(82, 57)
        Me.Chart28.TabIndex = 29
        Me.Chart28.Text = "Chart3"
        '
        'Chart17
        '
        Me.Chart17.BackColor = System.Drawing.Color.LightGray
        Me.Chart17.BorderlineColor = System.Drawing.SystemColors.Control
        ChartArea120.BackColor = System.Drawing.Color.LightGray
        ChartArea120.Name = "ChartArea1"
        Me.Chart17.ChartAreas.Add(ChartArea120)
        Legend120.Name = "Legend1"
        Me.Chart17.Legends.Add(Legend120)
        Me.Chart17.Location = New System.Drawing.Point(518, 336)
        Me.Chart17.Margin = New System.Windows.Forms.Padding(2)
        Me.Chart17.Name = "Chart17"
        Series120.ChartArea = "ChartArea1"
        Series120.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Pie
        Series120.CustomProperties = "PieLabelStyle=Disabled"
        Series120.Legend = "Legend1"
        Series120.Name = "Series1"
        Me.Chart17.Series.Add(Series120)
        Me.Chart17.Size = New System.Drawing.Size(55, 52)
        Me.Chart17.TabIndex = 29
        Me.Chart17.Text = "Chart3"
        '
        'Chart16
        '
        Me.Chart16.BackColor = System.Drawing.Color.LightGray
        Me.Chart16.BorderlineColor = System.Drawing.SystemColors.Control
        ChartArea121.BackColor = System.Drawing.Color.LightGray
        ChartArea121.Name = "ChartArea1"
        Me.Chart16.ChartAreas.Add(ChartArea121)
        Legend121.Name = "Legend1"
        Me.Chart16.Legends.Add(Legend121)
        Me.Chart16.Location = New System.Drawing.Point(432, 336)
        Me.Chart16.Margin = New System.Windows.Forms.Padding(2)
        Me.Chart16.Name = "Chart16"
        Series121.ChartArea = "ChartArea1"
        Series121.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Pie
        Series121.CustomProperties = "PieLabelStyle=Disabled"
        Series121.Legend = "Legend1"
        Series121.Name = "Series1"
        Me.Chart16.Series.Add(Series121)
        Me.Chart16.Size = New System.Drawing.Size(55, 52)
        Me.Chart16.TabIndex = 29
        Me.Chart16.Text = "Chart3"
        '
        'Chart15
        '
        Me.Chart15.BackColor = System.Drawing.Color.LightGray
        Me.Chart15.BorderlineColor = System.Drawing.SystemColors.Control
        ChartArea122.BackColor = System.Drawing.Color.LightGray
        ChartArea122.Name = "ChartArea1"
        Me.Chart15.ChartAreas.Add(ChartArea122)
        Legend122.Name = "Legend1"
        Me.Chart15.Legends.Add(Legend122)
        Me.Chart15.Location = New System.Drawing.Point(346, 336)
        Me.Chart15.Margin = New System.Windows.Forms.Padding(2)
        Me.Chart15.Name = "Chart15"
        Series122.ChartArea = "ChartArea1"
        Series122.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Pie
        Series122.CustomProperties = "PieLabelStyle=Disabled"
        Series122.Legend = "Legend1"
        Series122.Name = "Series1"
        Me.Chart15.Series.Add(Series122)
        Me.Chart15.Size = New System.Drawing.Size(55, 52)
        Me.Chart15.TabIndex = 29
        Me.Chart15.Text = "Chart3"
        '
        'Chart14
        '
        Me.Chart14.BackColor = System.Drawing.Color.LightGray
        Me.Chart14.BorderlineColor = System.Drawing.SystemColors.Control
        ChartArea123.BackColor = System.Drawing.Color.LightGray
        ChartArea123.Name = "ChartArea1"
        Me.Chart14.ChartAreas.Add(ChartArea123)
        Legend123.Name = "Legend1"
        Me.Chart14.Legends.Add(Legend123)
        Me.Chart14.Location = New System.Drawing.Point(260, 336)
        Me.Chart14.Margin = New System.Windows.Forms.Padding(2)
        Me.Chart14.Name = "Chart14"
        Series123.ChartArea = "ChartArea1"
        Series123.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Pie
        Series123.CustomProperties = "PieLabelStyle=Disabled"
        Series123.Legend = "Legend1"
        Series123.Name = "Series1"
        Me.Chart14.Series.Add(Series123)
        Me.Chart14.Size = New System.Drawing.Size(55, 52)
        Me.Chart14.TabIndex = 29
        Me.Chart14.Text = "Chart3"
        '
        'Chart13
        '
        Me.Chart13.BackColor = System.Drawing.Color.LightGray
        Me.Chart13.BorderlineColor = System.Drawing.SystemColors.Control
        ChartArea124.BackColor = System.Drawing.Color.LightGray
        ChartArea124.Name = "ChartArea1"
        Me.Chart13.ChartAreas.Add(ChartArea124)
        Legend124.Name = "Legend1"
        Me.Chart13.Legends.Add(Legend124)
        Me.Chart13.Location = New System.Drawing.Point(174, 336)
        Me.Chart13.Margin = New System.Windows.Forms.Padding(2)
        Me.Chart13.Name = "Chart13"
        Series124.ChartArea = "ChartArea1"
        Series124.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Pie
        Series124.CustomProperties = "PieLabelStyle=Disabled"
        Series124.Legend = "Legend1"
        Series124.Name = "Series1"
        Me.Chart13.Series.Add(Series124)
        Me.Chart13.Size = New System.Drawing.Size(55, 52)
        Me.Chart13.TabIndex = 29
        Me.Chart13.Text = "Chart3"
        '
        'Chart12
        '
        Me.Chart12.BackColor = System.Drawing.Color.LightGray
        Me.Chart12.BorderlineColor = System.Drawing.SystemColors.Control
        ChartArea125.BackColor = System.Drawing.Color.LightGray
        ChartArea125.Name = "ChartArea1"
        Me.Chart12.ChartAreas.Add(ChartArea125)
        Legend125.Name = "Legend1"
        Me.Chart12.Legends.Add(Legend125)
        Me.Chart12.Location = New System.Drawing.Point(88, 336)
        Me.Chart12.Margin = New System.Windows.Forms.Padding(2)
        Me.Chart12.Name = "Chart12"
        Series125.ChartArea = "ChartArea1"
        Series125.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Pie
        Series125.CustomProperties = "PieLabelStyle=Disabled"
        Series125.Legend = "Legend1"
        Series125.Name = "Series1"
        Me.Chart12.Series.Add(Series125)
        Me.Chart12.Size = New System.Drawing.Size(55, 52)
        Me.Chart12.TabIndex = 29
        Me.Chart12.Text = "Chart3"
        '
        'Chart27
        '
        Me.Chart27.BackColor = System.Drawing.Color.LightGray
        Me.Chart27.BorderlineColor = System.Drawing.SystemColors.Control
        ChartArea126.BackColor = System.Drawing.Color.LightGray
        ChartArea126.Name = "ChartArea1"
        Me.Chart27.ChartAreas.Add(ChartArea126)
        Legend126.Name = "Legend1"
        Me.Chart27.Legends.Add(Legend126)
        Me.Chart27.Location = New System.Drawing.Point(518, 427)
        Me.Chart27.Margin = New System.Windows.Forms.Padding(2)
        Me.Chart27.Name = "Chart27"
        Series126.ChartArea = "ChartArea1"
        Series126.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Pie
        Series126.CustomProperties = "PieLabelStyle=Disabled"
        Series126.Legend = "Legend1"
        Series126.Name = "Series1"
        Me.Chart27.Series.Add(Series126)
        Me.Chart27.Size = New System.Drawing.Size(55, 52)
        Me.Chart27.TabIndex = 29
        Me.Chart27.Text = "Chart3"
        '
        'Chart11
        '
        Me.Chart11.BackColor = System.Drawing.Color.LightGray
        Me.Chart11.BorderlineColor = System.Drawing.SystemColors.Control
        ChartArea127.BackColor = System.Drawing.Color.LightGray
        ChartArea127.Name = "ChartArea1"
        Me.Chart11.ChartAreas.Add(ChartArea127)
        Legend127.Name = "Legend1"
        Me.Chart11.Legends.Add(Legend127)
        Me.Chart11.Location = New System.Drawing.Point(2, 336)
        Me.Chart11.Margin = New System.Windows.Forms.Padding(2)
        Me.Chart11.Name = "Chart11"
        Series127.ChartArea = "ChartArea1"
        Series127.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Pie
        Series127.CustomProperties = "PieLabelStyle=Disabled"
        Series127.Legend = "Legend1"
        Series127.Name = "Series1"
        Me.Chart11.Series.Add(Series127)
        Me.Chart11.Size = New System.Drawing.Size(55, 52)
        Me.Chart11.TabIndex = 29
        Me.Chart11.Text = "Chart3"
        '
        'Chart26
        '
        Me.Chart26.BackColor = System.Drawing.Color.LightGray
        Me.Chart26.BorderlineColor = System.Drawing.SystemColors.Control
        ChartArea128.BackColor = System.Drawing.Color.LightGray
        ChartArea128.Name = "ChartArea1"
        Me.Chart26.ChartAreas.Add(ChartArea128)
        Legend128.Name = "Legend1"
        Me.Chart26.Legends.Add(Legend128)
        Me.Chart26.Location = New System.Drawing.Point(432, 427)
        Me.Chart26.Margin = New System.Windows.Forms.Padding(2)
        Me.Chart26.Name = "Chart26"
        Series128.ChartArea = "ChartArea1"
        Series128.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Pie
        Series128.CustomProperties = "PieLabelStyle=Disabled"
        Series128.Legend = "Legend1"
        Series128.Name = "Series1"
        Me.Chart26.Series.Add(Series128)
        Me.Chart26.Size = New System.Drawing.Size(55, 52)
        Me.Chart26.TabIndex = 29
        Me.Chart26.Text = "Chart3"
        '
        'Chart25
        '
        Me.Chart25.BackColor = System.Drawing.Color.LightGray
        Me.Chart25.BorderlineColor = System.Drawing.SystemColors.Control
        ChartArea129.BackColor = System.Drawing.Color.LightGray
        ChartArea129.Name = "ChartArea1"
        Me.Chart25.ChartAreas.Add(ChartArea129)
        Legend129.Name = "Legend1"
        Me.Chart25.Legends.Add(Legend129)
        Me.Chart25.Location = New System.Drawing.Point(346, 427)
        Me.Chart25.Margin = New System.Windows.Forms.Padding(2)
        Me.Chart25.Name = "Chart25"
        Series129.ChartArea = "ChartArea1"
        Series129.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Pie
        Series129.CustomProperties = "PieLabelStyle=Disabled"
        Series129.Legend = "Legend1"
        Series129.Name = "Series1"
        Me.Chart25.Series.Add(Series129)
        Me.Chart25.Size = New System.Drawing.Size(55, 52)
        Me.Chart25.TabIndex = 29
        Me.Chart25.Text = "Chart3"
        '
        'Label7
        '
        Me.Label7.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(539, 230)
        Me.Label7.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(39, 13)
        Me.Label7.TabIndex = 37
        Me.Label7.Text = "Label7"
        '
        'Label10
        '
        Me.Label10.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(799, 230)
        Me.Label10.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(45, 13)
        Me.Label10.TabIndex = 36
        Me.Label10.Text = "Label10"
        '
        'Label9
        '
        Me.Label9.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(711, 230)
        Me.Label9.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(39, 13)
        Me.Label9.TabIndex = 36
        Me.Label9.Text = "Label9"
        '
        'Label8
        '
        Me.Label8.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(625, 230)
        Me.Label8.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(39, 13)
        Me.Label8.TabIndex = 36
        Me.Label8.Text = "Label8"
        '
        'Label6
        '
        Me.Label6.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(453, 230)
        Me.Label6.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(39, 13)
        Me.Label6.TabIndex = 35
        Me.Label6.Text = "Label6"
        '
        'Label5
        '
        Me.Label5.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(367, 230)
        Me.Label5.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(39, 13)
        Me.Label5.TabIndex = 34
        Me.Label5.Text = "Label5"
        '
        'Label4
        '
        Me.Label4.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(281, 230)
        Me.Label4.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(39, 13)
        Me.Label4.TabIndex = 33
        Me.Label4.Text = "Label4"
        '
        'Label3
        '
        Me.Label3.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(195, 230)
        Me.Label3.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(39, 13)
        Me.Label3.TabIndex = 32
        Me.Label3.Text = "Label3"
        '
        'Label2
        '
        Me.Label2.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(109, 230)
        Me.Label2.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(39, 13)
        Me.Label2.TabIndex = 31
        Me.Label2.Text = "Label2"
        '
        'Chart10
        '
        Me.Chart10.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Chart10.BackColor = System.Drawing.Color.LightGray
        Me.Chart10.BorderlineColor = System.Drawing.SystemColors.Control
        ChartArea130.BackColor = System.Drawing.Color.LightGray
        ChartArea130.Name = "ChartArea1"
        Me.Chart10.ChartAreas.Add(ChartArea130)
        Legend130.Name = "Legend1"
        Me.Chart10.Legends.Add(Legend130)
        Me.Chart10.Location = New System.Drawing.Point(776, 245)
        Me.Chart10.Margin = New System.Windows.Forms.Padding(2)
        Me.Chart10.Name = "Chart10"
        Series130.ChartArea = "ChartArea1"
        Series130.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Pie
        Series130.CustomProperties = "PieLabelStyle=Disabled"
        Series130.Legend = "Legend1"
        Series130.Name = "Series1"
        Me.Chart10.Series.Add(Series130)
        Me.Chart10.Size = New System.Drawing.Size(91, 72)
        Me.Chart10.TabIndex = 29
        Me.Chart10.Text = "Chart3"
        '
        'Chart9
        '
        Me.Chart9.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Chart9.BackColor = System.Drawing.Color.LightGray
        Me.Chart9.BorderlineColor = System.Drawing.SystemColors.Control
        ChartArea131.BackColor = System.Drawing.Color.LightGray
        ChartArea131.Name = "ChartArea1"
        Me.Chart9.ChartAreas.Add(ChartArea131)
        Legend131.Name = "Legend1"
        Me.Chart9.Legends.Add(Legend131)
        Me.Chart9.Location = New System.Drawing.Point(690, 245)
        Me.Chart9.Margin = New System.Windows.Forms.Padding(2)
        Me.Chart9.Name = "Chart9"
        Series131.ChartArea = "ChartArea1"
        Series131.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Pie
        Series131.CustomProperties = "PieLabelStyle=Disabled"
        Series131.Legend = "Legend1"
        Series131.Name = "Series1"
        Me.Chart9.Series.Add(Series131)
        Me.Chart9.Size = New System.Drawing.Size(82, 72)
        Me.Chart9.TabIndex = 29
        Me.Chart9.Text = "Chart3"
        '
        'Chart8
        '
        Me.Chart8.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Chart8.BackColor = System.Drawing.Color.LightGray
        Me.Chart8.BorderlineColor = System.Drawing.SystemColors.Control
        ChartArea132.BackColor = System.Drawing.Color.LightGray
        ChartArea132.Name = "ChartArea1"
        Me.Chart8.ChartAreas.Add(ChartArea132)
        Legend132.Name = "Legend1"
        Me.Chart8.Legends.Add(Legend132)
        Me.Chart8.Location = New System.Drawing.Point(604, 245)
        Me.Chart8.Margin = New System.Windows.Forms.Padding(2)
        Me.Chart8.Name = "Chart8"
        Series132.ChartArea = "ChartArea1"
        Series132.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Pie
        Series132.CustomProperties = "PieLabelStyle=Disabled"
        Series132.Legend = "Legend1"
        Series132.Name = "Series1"
        Me.Chart8.Series.Add(Series132)
        Me.Chart8.Size = New System.Drawing.Size(82, 72)
        Me.Chart8.TabIndex = 29
        Me.Chart8.Text = "Chart3"
        '
        'Chart7
        '
        Me.Chart7.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Chart7.BackColor = System.Drawing.Color.LightGray
        Me.Chart7.BorderlineColor = System.Drawing.SystemColors.Control
        ChartArea133.BackColor = System.Drawing.Color.LightGray
        ChartArea133.Name = "ChartArea1"
        Me.Chart7.ChartAreas.Add(ChartArea133)
        Legend133.Name = "Legend1"
        Me.Chart7.Legends.Add(Legend133)
        Me.Chart7.Location = New System.Drawing.Point(518, 245)
        Me.Chart7.Margin = New System.Windows.Forms.Padding(2)
        Me.Chart7.Name = "Chart7"
        Series133.ChartArea = "ChartArea1"
        Series133.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Pie
        Series133.CustomProperties = "PieLabelStyle=Disabled"
        Series133.Legend = "Legend1"
        Series133.Name = "Series1"
        Me.Chart7.Series.Add(Series133)
        Me.Chart7.Size = New System.Drawing.Size(82, 72)
        Me.Chart7.TabIndex = 29
        Me.Chart7.Text = "Chart3"
        '
        'Chart6
        '
        Me.Chart6.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Chart6.BackColor = System.Drawing.Color.LightGray
        Me.Chart6.BorderlineColor = System.Drawing.SystemColors.Control
        ChartArea134.BackColor = System.Drawing.Color.LightGray
        ChartArea134.Name = "ChartArea1"
        Me.Chart6.ChartAreas.Add(ChartArea134)
        Legend134.Name = "Legend1"
        Me.Chart6.Legends.Add(Legend134)
        Me.Chart6.Location = New System.Drawing.Point(432, 245)
        Me.Chart6.Margin = New System.Windows.Forms.Padding(2)
        Me.Chart6.Name = "Chart6"
        Series134.ChartArea = "ChartArea1"
        Series134.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Pie
        Series134.CustomProperties = "PieLabelStyle=Disabled"
        Series134.Legend = "Legend1"
        Series134.Name = "Series1"
        Me.Chart6.Series.Add(Series134)
        Me.Chart6.Size = New System.Drawing.Size(82, 72)
        Me.Chart6.TabIndex = 29
        Me.Chart6.Text = "Chart3"
        '
        'Chart5
        '
        Me.Chart5.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Chart5.BackColor = System.Drawing.Color.LightGray
        Me.Chart5.BorderlineColor = System.Drawing.SystemColors.Control
        ChartArea135.BackColor = System.Drawing.Color.LightGray
        ChartArea135.Name = "ChartArea1"
        Me.Chart5.ChartAreas.Add(ChartArea135)
        Legend135.Name = "Legend1"
        Me.Chart5.Legends.Add(Legend135)
        Me.Chart5.Location = New System.Drawing.Point(346, 245)
        Me.Chart5.Margin = New System.Windows.Forms.Padding(2)
        Me.Chart5.Name = "Chart5"
        Series135.ChartArea = "ChartArea1"
        Series135.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Pie
        Series135.CustomProperties = "PieLabelStyle=Disabled"
        Series135.Legend = "Legend1"
        Series135.Name = "Series1"
        Me.Chart5.Series.Add(Series135)
        Me.Chart5.Size = New System.Drawing.Size(82, 72)
        Me.Chart5.TabIndex = 29
        Me.Chart5.Text = "Chart3"
        '
        'Chart4
        '
        Me.Chart4.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Chart4.BackColor = System.Drawing.Color.LightGray
        Me.Chart4.BorderlineColor = System.Drawing.SystemColors.Control
        ChartArea136.BackColor = System.Drawing.Color.LightGray
        ChartArea136.Name = "ChartArea1"
        Me.Chart4.ChartAreas.Add(ChartArea136)
        Legend136.Name = "Legend1"
        Me.Chart4.Legends.Add(Legend136)
        Me.Chart4.Location = New System.Drawing.Point(258, 243)
        Me.Chart4.Margin = New System.Windows.Forms.Padding(0)
        Me.Chart4.Name = "Chart4"
        Series136.ChartArea = "ChartArea1"
        Series136.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Pie
        Series136.CustomProperties = "PieLabelStyle=Disabled"
        Series136.Legend = "Legend1"
        Series136.Name = "Series1"
        Me.Chart4.Series.Add(Series136)
        Me.Chart4.Size = New System.Drawing.Size(86, 76)
        Me.Chart4.TabIndex = 29
        Me.Chart4.Text = "Chart3"
        '
        'Chart3
        '
        Me.Chart3.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Chart3.BackColor = System.Drawing.Color.LightGray
        Me.Chart3.BorderlineColor = System.Drawing.SystemColors.Control
        ChartArea137.BackColor = System.Drawing.Color.LightGray
        ChartArea137.Name = "ChartArea1"
        Me.Chart3.ChartAreas.Add(ChartArea137)
        Legend137.Name = "Legend1"
        Me.Chart3.Legends.Add(Legend137)
        Me.Chart3.Location = New System.Drawing.Point(172, 243)
        Me.Chart3.Margin = New System.Windows.Forms.Padding(0)
        Me.Chart3.Name = "Chart3"
        Series137.ChartArea = "ChartArea1"
        Series137.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Pie
        Series137.CustomProperties = "PieLabelStyle=Disabled"
        Series137.Legend = "Legend1"
        Series137.Name = "Series1"
        Me.Chart3.Series.Add(Series137)
        Me.Chart3.Size = New System.Drawing.Size(86, 76)
        Me.Chart3.TabIndex = 29
        Me.Chart3.Text = "Chart3"
        '
        'Chart2
        '
        Me.Chart2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Chart2.BackColor = System.Drawing.Color.LightGray
        Me.Chart2.BackSecondaryColor = System.Drawing.Color.LightGray
        Me.Chart2.BorderlineColor = System.Drawing.SystemColors.Control
        ChartArea138.BackColor = System.Drawing.SystemColors.Control
        ChartArea138.Name = "ChartArea1"
        Me.Chart2.ChartAreas.Add(ChartArea138)
        Legend138.Name = "Legend1"
        Me.Chart2.Legends.Add(Legend138)
        Me.Chart2.Location = New System.Drawing.Point(86, 243)
        Me.Chart2.Margin = New System.Windows.Forms.Padding(0)
        Me.Chart2.Name = "Chart2"
        Series138.ChartArea = "ChartArea1"
        Series138.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Pie
        Series138.CustomProperties = "PieLabelStyle=Disabled"
        Series138.Legend = "Legend1"
        Series138.Name = "Series1"
        Me.Chart2.Series.Add(Series138)
        Me.Chart2.Size = New System.Drawing.Size(86, 76)
        Me.Chart2.TabIndex = 27
        Me.Chart2.Text = "Chart2"
        '
        'lblHost
        '
        Me.lblHost.AutoSize = True
        Me.lblHost.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!)
        Me.lblHost.Location = New System.Drawing.Point(374, -1)
        Me.lblHost.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lblHost.Name = "lblHost"
        Me.lblHost.Size = New System.Drawing.Size(0, 25)
        Me.lblHost.TabIndex = 27
        '
        'GaugeContainer5
        '
        Me.GaugeContainer5.BackColor = System.Drawing.Color.Transparent
        Me.GaugeContainer5.BackFrame.BackColor = System.Drawing.Color.FromArgb(CType(CType(5, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(146, Byte), Integer))
        Me.GaugeContainer5.BackFrame.BackGradientEndColor = System.Drawing.Color.FromArgb(CType(CType(26, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(105, Byte), Integer))
        Me.GaugeContainer5.BackFrame.FrameShape = Dundas.Gauges.WinControl.BackFrameShape.Rectangular
        Me.GaugeContainer5.BackFrame.FrameStyle = Dundas.Gauges.WinControl.BackFrameStyle.None
        Me.GaugeContainer5.BackFrame.FrameWidth = 5.0!
        CircularGauge3.BackFrame.BackColor = System.Drawing.Color.FromArgb(CType(CType(5, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(146, Byte), Integer))
        CircularGauge3.BackFrame.BackGradientEndColor = System.Drawing.Color.FromArgb(CType(CType(26, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(105, Byte), Integer))
        CircularGauge3.BackFrame.FrameShape = Dundas.Gauges.WinControl.BackFrameShape.CircularN4
        CircularGauge3.BackFrame.FrameStyle = Dundas.Gauges.WinControl.BackFrameStyle.Edged
        CircularGauge3.BackFrame.FrameWidth = 5.0!
        CircularGauge3.Location.X = 0.0!
        CircularGauge3.Location.Y = 0.0!
        CircularGauge3.Name = "Default"
        CircularGauge3.PivotPoint.X = 50.0!
        CircularGauge3.PivotPoint.Y = 50.0!
        CircularPointer5.CapWidth = 30.0!
        CircularPointer5.FillGradientEndColor = System.Drawing.Color.FromArgb(CType(CType(26, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(105, Byte), Integer))
        CircularPointer5.FillGradientType = Dundas.Gauges.WinControl.GradientType.None
        CircularPointer5.Name = "Default"
        CircularPointer5.NeedleStyle = Dundas.Gauges.WinControl.NeedleStyle.Style4
        CircularGauge3.Pointers.Add(CircularPointer5)
        CircularScale5.BorderColor = System.Drawing.Color.White
        CircularScale5.BorderWidth = 1
        CircularScale5.FillColor = System.Drawing.Color.White
        CircularScale5.LabelStyle.TextColor = System.Drawing.Color.White
        CircularScale5.MajorTickMark.FillColor = System.Drawing.Color.White
        CircularScale5.MajorTickMark.Shape = Dundas.Gauges.WinControl.MarkerStyle.Triangle
        CircularScale5.MajorTickMark.Width = 4.0!
        CircularScale5.MinorTickMark.FillColor = System.Drawing.Color.White
        CircularScale5.MinorTickMark.Width = 2.0!
        CircularScale5.Name = "Default"
        CircularGauge3.Scales.Add(CircularScale5)
        CircularGauge3.Size.Height = 100.0!
        CircularGauge3.Size.Width = 100.0!
        Me.GaugeContainer5.CircularGauges.Add(CircularGauge3)
        Me.GaugeContainer5.InternalBackgroundPaint = False
        Me.GaugeContainer5.Location = New System.Drawing.Point(236, 68)
        Me.GaugeContainer5.Margin = New System.Windows.Forms.Padding(2)
        Me.GaugeContainer5.Name = "GaugeContainer5"
        Me.GaugeContainer5.Size = New System.Drawing.Size(65, 63)
        StateIndicator5.BorderWidth = 2
        StateIndicator5.Location.X = 22.0!
        StateIndicator5.Location.Y = 47.0!
        StateIndicator5.Name = "StateIndicator1"
        StateIndicator5.Parent = "CircularGauges.Default"
        StateIndicator5.Size.Height = 12.0!
        StateIndicator5.Size.Width = 24.0!
        State5.Name = "State1"
        State5.StartValue = 20.0R
        StateIndicator5.States.Add(State5)
        Me.GaugeContainer5.StateIndicators.Add(StateIndicator5)
        Me.GaugeContainer5.TabIndex = 57
        Me.ToolTip1.SetToolTip(Me.GaugeContainer5, "Double Click to change the Gauge Face")
        InputValue9.Name = "Default"
        Me.GaugeContainer5.Values.Add(InputValue9)
        '
        'GaugeContainer13
        '
        Me.GaugeContainer13.BackColor = System.Drawing.Color.Transparent
        Me.GaugeContainer13.BackFrame.FrameShape = Dundas.Gauges.WinControl.BackFrameShape.Rectangular
        Me.GaugeContainer13.BackFrame.FrameStyle = Dundas.Gauges.WinControl.BackFrameStyle.None
        CircularGauge13.BackFrame.BackColor = System.Drawing.Color.WhiteSmoke
        CircularGauge13.BackFrame.FrameColor = System.Drawing.Color.FromArgb(CType(CType(131, Byte), Integer), CType(CType(184, Byte), Integer), CType(CType(255, Byte), Integer))
        CircularGauge13.BackFrame.FrameGradientEndColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(81, Byte), Integer), CType(CType(190, Byte), Integer))
        CircularGauge13.BackFrame.FrameShape = Dundas.Gauges.WinControl.BackFrameShape.CircularN4
        CircularGauge13.BackFrame.FrameStyle = Dundas.Gauges.WinControl.BackFrameStyle.Edged
        CircularGauge13.Location.X = 0.0!
        CircularGauge13.Location.Y = 0.0!
        CircularGauge13.Name = "Default"
        CircularGauge13.PivotPoint.X = 50.0!
        CircularGauge13.PivotPoint.Y = 50.0!
        CircularPointer13.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        CircularPointer13.CapFillColor = System.Drawing.Color.WhiteSmoke
        CircularPointer13.CapFillGradientEndColor = System.Drawing.Color.Gainsboro
        CircularPointer13.CapWidth = 30.0!
        CircularPointer13.Name = "Default"
        CircularGauge13.Pointers.Add(CircularPointer13)
        CircularScale13.BorderColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        CircularScale13.FillColor = System.Drawing.Color.FromArgb(CType(CType(16, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        CircularScale13.FillGradientEndColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        CircularScale13.MajorTickMark.BorderColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        CircularScale13.MajorTickMark.FillColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(65, Byte), Integer), CType(CType(140, Byte), Integer), CType(CType(240, Byte), Integer))
        CircularScale13.MajorTickMark.Width = 2.0!
        CircularScale13.MinorTickMark.BorderColor = System.Drawing.Color.Transparent
        CircularScale13.MinorTickMark.FillColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        CircularScale13.MinorTickMark.Width = 1.5!
        CircularScale13.Name = "Default"
        CircularScale13.Width = 0.0!
        CircularGauge13.Scales.Add(CircularScale13)
        CircularGauge13.Size.Height = 100.0!
        CircularGauge13.Size.Width = 100.0!
        Me.GaugeContainer13.CircularGauges.Add(CircularGauge13)
        Me.GaugeContainer13.InternalBackgroundPaint = False
        Me.GaugeContainer13.Location = New System.Drawing.Point(129, 11)
        Me.GaugeContainer13.Margin = New System.Windows.Forms.Padding(2)
        Me.GaugeContainer13.Name = "GaugeContainer13"
        Me.GaugeContainer13.Size = New System.Drawing.Size(65, 63)
        StateIndicator13.Location.X = 22.0!
        StateIndicator13.Location.Y = 47.0!
        StateIndicator13.Name = "StateIndicator1"
        StateIndicator13.Parent = "CircularGauges.Default"
        StateIndicator13.Size.Height = 12.0!
        StateIndicator13.Size.Width = 24.0!
        State13.Name = "State1"
        State13.StartValue = 20.0R
        StateIndicator13.States.Add(State13)
        Me.GaugeContainer13.StateIndicators.Add(StateIndicator13)
        Me.GaugeContainer13.TabIndex = 56
        Me.ToolTip1.SetToolTip(Me.GaugeContainer13, "Double Click to change the Gauge Face")
        InputValue17.Name = "Default"
        Me.GaugeContainer13.Values.Add(InputValue17)
        Me.GaugeContainer13.Visible = False
        '
        'GaugeContainer12
        '
        Me.GaugeContainer12.BackColor = System.Drawing.Color.Transparent
        Me.GaugeContainer12.BackFrame.FrameShape = Dundas.Gauges.WinControl.BackFrameShape.Rectangular
        Me.GaugeContainer12.BackFrame.FrameStyle = Dundas.Gauges.WinControl.BackFrameStyle.None
    End Sub

End Class
