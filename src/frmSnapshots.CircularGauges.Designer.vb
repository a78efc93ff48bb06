Partial Class frmSnapshots
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeCircularGauges()
        Dim CircularGauge4 As Dundas.Gauges.WinControl.CircularGauge = New Dundas.Gauges.WinControl.CircularGauge
        Dim CircularPointer4 As Dundas.Gauges.WinControl.CircularPointer = New Dundas.Gauges.WinControl.CircularPointer
        Dim CircularScale4 As Dundas.Gauges.WinControl.CircularScale = New Dundas.Gauges.WinControl.CircularScale
        Dim St4 As Dundas.Gauges.WinControl.StateIndicator = New Dundas.Gauges.WinControl.StateIndicator
        Dim State4 As Dundas.Gauges.WinControl.State = New Dundas.Gauges.WinControl.State
        Dim InputValue5 As Dundas.Gauges.WinControl.InputValue = New Dundas.Gauges.WinControl.InputValue
        Dim CircularGauge1_CopyMc As Dundas.Gauges.WinControl.CircularGauge = New Dundas.Gauges.WinControl.CircularGauge
        Dim CircularPointer1_CopyMc As Dundas.Gauges.WinControl.CircularPointer = New Dundas.Gauges.WinControl.CircularPointer
        Dim CircularScale1_CopyMc As Dundas.Gauges.WinControl.CircularScale = New Dundas.Gauges.WinControl.CircularScale
        Dim St1_CopyMc As Dundas.Gauges.WinControl.StateIndicator = New Dundas.Gauges.WinControl.StateIndicator
        Dim State1_CopyMc As Dundas.Gauges.WinControl.State = New Dundas.Gauges.WinControl.State
        Dim InputValue1_CopyMc As Dundas.Gauges.WinControl.InputValue = New Dundas.Gauges.WinControl.InputValue
        Dim CircularGauge2_CopyMc As Dundas.Gauges.WinControl.CircularGauge = New Dundas.Gauges.WinControl.CircularGauge
        Dim CircularPointer2_CopyMc As Dundas.Gauges.WinControl.CircularPointer = New Dundas.Gauges.WinControl.CircularPointer
        Dim CircularScale2_CopyMc As Dundas.Gauges.WinControl.CircularScale = New Dundas.Gauges.WinControl.CircularScale
        Dim CircularScale13 As Dundas.Gauges.WinControl.CircularScale = New Dundas.Gauges.WinControl.CircularScale
        Dim St2_CopyMc2 As Dundas.Gauges.WinControl.StateIndicator = New Dundas.Gauges.WinControl.StateIndicator
        Dim State2_CopyMc As Dundas.Gauges.WinControl.State = New Dundas.Gauges.WinControl.State
        Dim InputValue2_CopyMc2 As Dundas.Gauges.WinControl.InputValue = New Dundas.Gauges.WinControl.InputValue
        Dim CircularGauge1_CopyMc_Copy As Dundas.Gauges.WinControl.CircularGauge = New Dundas.Gauges.WinControl.CircularGauge
        Dim CircularPointer1_CopyMc_Copy As Dundas.Gauges.WinControl.CircularPointer = New Dundas.Gauges.WinControl.CircularPointer
        Dim CircularScale1_CopyMc_Copy As Dundas.Gauges.WinControl.CircularScale = New Dundas.Gauges.WinControl.CircularScale
        Dim St1_CopyMc_Copy As Dundas.Gauges.WinControl.StateIndicator = New Dundas.Gauges.WinControl.StateIndicator
        Dim State1_CopyMc_Copy As Dundas.Gauges.WinControl.State = New Dundas.Gauges.WinControl.State
        Dim InputValue1_CopyMc_Copy As Dundas.Gauges.WinControl.InputValue = New Dundas.Gauges.WinControl.InputValue
        Dim CircularGauge3_CopyMc As Dundas.Gauges.WinControl.CircularGauge = New Dundas.Gauges.WinControl.CircularGauge
        Dim CircularPointer10_CopyMc As Dundas.Gauges.WinControl.CircularPointer = New Dundas.Gauges.WinControl.CircularPointer
        Dim CircularScale3_CopyMc As Dundas.Gauges.WinControl.CircularScale = New Dundas.Gauges.WinControl.CircularScale
        Dim St3_CopyMc As Dundas.Gauges.WinControl.StateIndicator = New Dundas.Gauges.WinControl.StateIndicator
        Dim State3_CopyMc As Dundas.Gauges.WinControl.State = New Dundas.Gauges.WinControl.State
        Dim InputValue3_CopyMc As Dundas.Gauges.WinControl.InputValue = New Dundas.Gauges.WinControl.InputValue
        Dim CircularGauge4_CopyMc As Dundas.Gauges.WinControl.CircularGauge = New Dundas.Gauges.WinControl.CircularGauge
        Dim CircularPointer4_CopyMc As Dundas.Gauges.WinControl.CircularPointer = New Dundas.Gauges.WinControl.CircularPointer
        Dim CircularScale4_CopyMc As Dundas.Gauges.WinControl.CircularScale = New Dundas.Gauges.WinControl.CircularScale
        Dim St4_CopyMc As Dundas.Gauges.WinControl.StateIndicator = New Dundas.Gauges.WinControl.StateIndicator
        Dim State4_CopyMc As Dundas.Gauges.WinControl.State = New Dundas.Gauges.WinControl.State
        Dim InputValue4_CopyMc As Dundas.Gauges.WinControl.InputValue = New Dundas.Gauges.WinControl.InputValue
        Dim CircularGauge5_CopyMc As Dundas.Gauges.WinControl.CircularGauge = New Dundas.Gauges.WinControl.CircularGauge
        Dim CircularPointer5_CopyMc As Dundas.Gauges.WinControl.CircularPointer = New Dundas.Gauges.WinControl.CircularPointer
        Dim CircularScale5_CopyMc As Dundas.Gauges.WinControl.CircularScale = New Dundas.Gauges.WinControl.CircularScale
        Dim St5_CopyMc As Dundas.Gauges.WinControl.StateIndicator = New Dundas.Gauges.WinControl.StateIndicator
        Dim State5_CopyMc As Dundas.Gauges.WinControl.State = New Dundas.Gauges.WinControl.State
        Dim InputValue5_CopyMc As Dundas.Gauges.WinControl.InputValue = New Dundas.Gauges.WinControl.InputValue
        Dim CircularGauge6_CopyMc As Dundas.Gauges.WinControl.CircularGauge = New Dundas.Gauges.WinControl.CircularGauge
        Dim CircularPointer6_CopyMc As Dundas.Gauges.WinControl.CircularPointer = New Dundas.Gauges.WinControl.CircularPointer
        Dim CircularScale6_CopyMc As Dundas.Gauges.WinControl.CircularScale = New Dundas.Gauges.WinControl.CircularScale
        Dim Gl7 As Dundas.Gauges.WinControl.GaugeLabel = New Dundas.Gauges.WinControl.GaugeLabel
        Dim St7 As Dundas.Gauges.WinControl.StateIndicator = New Dundas.Gauges.WinControl.StateIndicator
        Dim State5 As Dundas.Gauges.WinControl.State = New Dundas.Gauges.WinControl.State
        Dim InputValue8 As Dundas.Gauges.WinControl.InputValue = New Dundas.Gauges.WinControl.InputValue
        Dim CircularGauge8 As Dundas.Gauges.WinControl.CircularGauge = New Dundas.Gauges.WinControl.CircularGauge
        Dim CircularPointer8 As Dundas.Gauges.WinControl.CircularPointer = New Dundas.Gauges.WinControl.CircularPointer
        Dim CircularScale8 As Dundas.Gauges.WinControl.CircularScale = New Dundas.Gauges.WinControl.CircularScale
        Dim St8 As Dundas.Gauges.WinControl.StateIndicator = New Dundas.Gauges.WinControl.StateIndicator
        Dim State6 As Dundas.Gauges.WinControl.State = New Dundas.Gauges.WinControl.State
        Dim InputValue9 As Dundas.Gauges.WinControl.InputValue = New Dundas.Gauges.WinControl.InputValue
        Dim CircularGauge9 As Dundas.Gauges.WinControl.CircularGauge = New Dundas.Gauges.WinControl.CircularGauge
        Dim CircularPointer9 As Dundas.Gauges.WinControl.CircularPointer = New Dundas.Gauges.WinControl.CircularPointer
        Dim CircularRange2 As Dundas.Gauges.WinControl.CircularRange = New Dundas.Gauges.WinControl.CircularRange
        Dim CircularScale9 As Dundas.Gauges.WinControl.CircularScale = New Dundas.Gauges.WinControl.CircularScale
        Dim St9 As Dundas.Gauges.WinControl.StateIndicator = New Dundas.Gauges.WinControl.StateIndicator
        Dim State7 As Dundas.Gauges.WinControl.State = New Dundas.Gauges.WinControl.State
        Dim InputValue10 As Dundas.Gauges.WinControl.InputValue = New Dundas.Gauges.WinControl.InputValue
        Dim CircularGauge10 As Dundas.Gauges.WinControl.CircularGauge = New Dundas.Gauges.WinControl.CircularGauge
        Dim CircularPointer10 As Dundas.Gauges.WinControl.CircularPointer = New Dundas.Gauges.WinControl.CircularPointer
        Dim CircularScale10 As Dundas.Gauges.WinControl.CircularScale = New Dundas.Gauges.WinControl.CircularScale
        Dim St10 As Dundas.Gauges.WinControl.StateIndicator = New Dundas.Gauges.WinControl.StateIndicator
        Dim State11 As Dundas.Gauges.WinControl.State = New Dundas.Gauges.WinControl.State
        Dim InputValue12 As Dundas.Gauges.WinControl.InputValue = New Dundas.Gauges.WinControl.InputValue
        Dim CircularGauge11 As Dundas.Gauges.WinControl.CircularGauge = New Dundas.Gauges.WinControl.CircularGauge
        Dim CircularPointer11 As Dundas.Gauges.WinControl.CircularPointer = New Dundas.Gauges.WinControl.CircularPointer
        Dim CircularScale11 As Dundas.Gauges.WinControl.CircularScale = New Dundas.Gauges.WinControl.CircularScale
        '
        'CircularGauge4
        '
        CircularGauge4.BackFrame.BackColor = System.Drawing.Color.FromArgb(CType(CType(205, Byte), Integer), CType(CType(220, Byte), Integer), CType(CType(228, Byte), Integer))
        CircularGauge4.BackFrame.FrameColor = System.Drawing.Color.FromArgb(CType(CType(188, Byte), Integer), CType(CType(205, Byte), Integer), CType(CType(215, Byte), Integer))
        CircularGauge4.BackFrame.FrameGradientEndColor = System.Drawing.Color.Black
        CircularGauge4.BackFrame.FrameShape = CType(1003, Dundas.Gauges.WinControl.BackFrameShape)
        CircularGauge4.BackFrame.FrameStyle = Dundas.Gauges.WinControl.BackFrameStyle.Edged
        CircularGauge4.Location.X = 0.0!
        CircularGauge4.Location.Y = 0.0!
        CircularGauge4.Name = "Default"
        CircularGauge4.PivotPoint.X = 50.0!
        CircularGauge4.PivotPoint.Y = 50.0!
        CircularPointer4.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        CircularPointer4.CapFillColor = System.Drawing.Color.FromArgb(CType(CType(188, Byte), Integer), CType(CType(205, Byte), Integer), CType(CType(215, Byte), Integer))
        CircularPointer4.CapFillGradientEndColor = System.Drawing.Color.DarkGray
        CircularPointer4.CapVisible = False
        CircularPointer4.CapWidth = 20.0!
        CircularPointer4.FillGradientEndColor = System.Drawing.Color.FromArgb(CType(CType(65, Byte), Integer), CType(CType(140, Byte), Integer), CType(CType(240, Byte), Integer))
        CircularPointer4.Name = "Default"
        CircularGauge4.Pointers.Add(CircularPointer4)
        CircularScale4.BorderColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        CircularScale4.FillColor = System.Drawing.Color.FromArgb(CType(CType(16, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        CircularScale4.FillGradientEndColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        CircularScale4.MajorTickMark.BorderColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        CircularScale4.MajorTickMark.FillColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(65, Byte), Integer), CType(CType(140, Byte), Integer), CType(CType(240, Byte), Integer))
        CircularScale4.MajorTickMark.Width = 4.0!
        CircularScale4.MinorTickMark.BorderColor = System.Drawing.Color.Transparent
        CircularScale4.MinorTickMark.FillColor = System.Drawing.Color.FromArgb(CType(CType(16, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        CircularScale4.MinorTickMark.Width = 2.0!
        CircularScale4.Name = "Default"
        CircularScale4.Width = 1.0!
        CircularGauge4.Scales.Add(CircularScale4)
        CircularGauge4.Size.Height = 100.0!
        CircularGauge4.Size.Width = 100.0!
        GaugeContainer12.CircularGauges.Add(CircularGauge4)
        GaugeContainer12.InternalBackgroundPaint = False
        Me.GaugeContainer12.Location = New System.Drawing.Point(268, 75)
        Me.GaugeContainer12.Margin = New System.Windows.Forms.Padding(2)
        Me.GaugeContainer12.Name = "GaugeContainer12"
        Me.GaugeContainer12.Size = New System.Drawing.Size(65, 63)
        St4.Location.X = 22.0!
        St4.Location.Y = 47.0!
        St4.Name = "StateIndicator1"
        St4.Parent = "CircularGauges.Default"
        St4.Size.Height = 12.0!
        St4.Size.Width = 24.0!
        State4.Name = "State1"
        State4.StartValue = 20.0R
        St4.States.Add(State4)
        GaugeContainer12.StateIndicators.Add(St4)
        Me.GaugeContainer12.TabIndex = 55
        ToolTip1.SetToolTip(Me.GaugeContainer12, "Double Click to change the Gauge Face")
        InputValue5.Name = "Default"
        GaugeContainer12.Values.Add(InputValue5)
        Me.GaugeContainer12.Visible = False
        '
        'CircularGauge1_CopyMc
        '
        Me.GaugeContainer11.BackColor = System.Drawing.Color.Transparent
        Me.GaugeContainer11.BackFrame.FrameShape = Dundas.Gauges.WinControl.BackFrameShape.Circular
        Me.GaugeContainer11.BackFrame.FrameStyle = Dundas.Gauges.WinControl.BackFrameStyle.None
        CircularGauge1_CopyMc.BackFrame.BackColor = System.Drawing.Color.DimGray
        CircularGauge1_CopyMc.BackFrame.FrameColor = System.Drawing.Color.DimGray
        CircularGauge1_CopyMc.BackFrame.FrameGradientEndColor = System.Drawing.Color.Black
        CircularGauge1_CopyMc.BackFrame.FrameShape = CType(1003, Dundas.Gauges.WinControl.BackFrameShape)
        CircularGauge1_CopyMc.BackFrame.FrameStyle = Dundas.Gauges.WinControl.BackFrameStyle.Edged
        CircularGauge1_CopyMc.Location.X = 0.0!
        CircularGauge1_CopyMc.Location.Y = 0.0!
        CircularGauge1_CopyMc.Name = "Default"
        CircularGauge1_CopyMc.PivotPoint.X = 50.0!
        CircularGauge1_CopyMc.PivotPoint.Y = 50.0!
        CircularPointer1_CopyMc.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        CircularPointer1_CopyMc.CapFillColor = System.Drawing.Color.Gray
        CircularPointer1_CopyMc.CapVisible = False
        CircularPointer1_CopyMc.CapWidth = 20.0!
        CircularPointer1_CopyMc.Name = "Default"
        CircularGauge1_CopyMc.Pointers.Add(CircularPointer1_CopyMc)
        CircularScale1_CopyMc.BorderColor = System.Drawing.Color.Transparent
        CircularScale1_CopyMc.FillColor = System.Drawing.Color.FromArgb(CType(CType(80, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        CircularScale1_CopyMc.FillGradientEndColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        CircularScale1_CopyMc.MajorTickMark.BorderColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        CircularScale1_CopyMc.MajorTickMark.FillColor = System.Drawing.Color.FromArgb(CType(CType(65, Byte), Integer), CType(CType(140, Byte), Integer), CType(CType(240, Byte), Integer))
        CircularScale1_CopyMc.MajorTickMark.Width = 4.0!
        CircularScale1_CopyMc.MinorTickMark.BorderColor = System.Drawing.Color.Transparent
        CircularScale1_CopyMc.MinorTickMark.FillColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        CircularScale1_CopyMc.MinorTickMark.Width = 2.0!
        CircularScale1_CopyMc.Name = "Default"
        CircularScale1_CopyMc.Width = 1.0!
        CircularGauge1_CopyMc.Scales.Add(CircularScale1_CopyMc)
        CircularGauge1_CopyMc.Size.Height = 100.0!
        CircularGauge1_CopyMc.Size.Width = 100.0!
        Me.GaugeContainer11.CircularGauges.Add(CircularGauge1_CopyMc)
        Me.GaugeContainer11.InternalBackgroundPaint = False
        Me.GaugeContainer11.Location = New System.Drawing.Point(230, 68)
        Me.GaugeContainer11.Margin = New System.Windows.Forms.Padding(2)
        Me.GaugeContainer11.Name = "GaugeContainer11"
        Me.GaugeContainer11.Size = New System.Drawing.Size(65, 63)
        St1_CopyMc.Location.X = 22.0!
        St1_CopyMc.Location.Y = 47.0!
        St1_CopyMc.Name = "StateIndicator1"
        St1_CopyMc.Parent = "CircularGauges.Default"
        St1_CopyMc.Size.Height = 12.0!
        St1_CopyMc.Size.Width = 24.0!
        State1_CopyMc.Name = "State1"
        State1_CopyMc.StartValue = 20.0R
        St1_CopyMc.States.Add(State1_CopyMc)
        Me.GaugeContainer11.StateIndicators.Add(St1_CopyMc)
        Me.GaugeContainer11.TabIndex = 54
        ToolTip1.SetToolTip(Me.GaugeContainer11, "Double Click to change the Gauge Face")
        InputValue1_CopyMc.Name = "Default"
        Me.GaugeContainer11.Values.Add(InputValue1_CopyMc)
        Me.GaugeContainer11.Visible = False
        '
        'CircularGauge2_CopyMc
        '
        Me.GaugeContainer10.BackColor = System.Drawing.Color.Transparent
        Me.GaugeContainer10.BackFrame.FrameShape = Dundas.Gauges.WinControl.BackFrameShape.Circular
        Me.GaugeContainer10.BackFrame.FrameStyle = Dundas.Gauges.WinControl.BackFrameStyle.None
        CircularGauge2_CopyMc.BackFrame.BackColor = System.Drawing.Color.Black
        CircularGauge2_CopyMc.BackFrame.FrameColor = System.Drawing.Color.DimGray
        CircularGauge2_CopyMc.BackFrame.FrameGradientEndColor = System.Drawing.Color.Black
        CircularGauge2_CopyMc.BackFrame.FrameShape = CType(1003, Dundas.Gauges.WinControl.BackFrameShape)
        CircularGauge2_CopyMc.BackFrame.FrameStyle = Dundas.Gauges.WinControl.BackFrameStyle.Edged
        CircularGauge2_CopyMc.Location.X = 0.0!
        CircularGauge2_CopyMc.Location.Y = 0.0!
        CircularGauge2_CopyMc.Name = "Default"
        CircularGauge2_CopyMc.PivotPoint.X = 50.0!
        CircularGauge2_CopyMc.PivotPoint.Y = 50.0!
        CircularPointer2_CopyMc.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        CircularPointer2_CopyMc.CapFillColor = System.Drawing.Color.Gray
        CircularPointer2_CopyMc.CapVisible = False
        CircularPointer2_CopyMc.CapWidth = 20.0!
        CircularPointer2_CopyMc.FillGradientEndColor = System.Drawing.Color.FromArgb(CType(CType(65, Byte), Integer), CType(CType(140, Byte), Integer), CType(CType(240, Byte), Integer))
        CircularPointer2_CopyMc.Name = "Default"
        CircularGauge2_CopyMc.Pointers.Add(CircularPointer2_CopyMc)
        CircularScale2_CopyMc.BorderColor = System.Drawing.Color.Transparent
        CircularScale2_CopyMc.FillColor = System.Drawing.Color.Transparent
        CircularScale2_CopyMc.FillGradientEndColor = System.Drawing.Color.Transparent
        CircularScale2_CopyMc.MajorTickMark.BorderColor = System.Drawing.Color.FromArgb(CType(CType(252, Byte), Integer), CType(CType(180, Byte), Integer), CType(CType(65, Byte), Integer))
        CircularScale2_CopyMc.MajorTickMark.FillColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        CircularScale2_CopyMc.MajorTickMark.Width = 4.0!
        CircularScale2_CopyMc.MinorTickMark.BorderColor = System.Drawing.Color.Transparent
        CircularScale2_CopyMc.MinorTickMark.FillColor = System.Drawing.Color.FromArgb(CType(CType(65, Byte), Integer), CType(CType(140, Byte), Integer), CType(CType(240, Byte), Integer))
        CircularScale2_CopyMc.MinorTickMark.Width = 2.0!
        CircularScale2_CopyMc.Name = "Default"
        CircularScale2_CopyMc.Width = 1.0!
        CircularScale13.Name = "Scale2"
        CircularGauge2_CopyMc.Scales.Add(CircularScale2_CopyMc)
        CircularGauge2_CopyMc.Scales.Add(CircularScale13)
        CircularGauge2_CopyMc.Size.Height = 100.0!
        CircularGauge2_CopyMc.Size.Width = 100.0!
        Me.GaugeContainer10.CircularGauges.Add(CircularGauge2_CopyMc)
        Me.GaugeContainer10.InternalBackgroundPaint = False
        Me.GaugeContainer10.Location = New System.Drawing.Point(70, 78)
        Me.GaugeContainer10.Margin = New System.Windows.Forms.Padding(2)
        Me.GaugeContainer10.Name = "GaugeContainer10"
        Me.GaugeContainer10.Size = New System.Drawing.Size(102, 103)
        St2_CopyMc2.Location.X = 22.0!
        St2_CopyMc2.Location.Y = 47.0!
        St2_CopyMc2.Name = "StateIndicator1"
        St2_CopyMc2.Parent = "CircularGauges.Default"
        St2_CopyMc2.Size.Height = 12.0!
        St2_CopyMc2.Size.Width = 24.0!
        State2_CopyMc.Name = "State1"
        State2_CopyMc.StartValue = 20.0R
        St2_CopyMc2.States.Add(State2_CopyMc)
        Me.GaugeContainer10.StateIndicators.Add(St2_CopyMc2)
        Me.GaugeContainer10.TabIndex = 53
        ToolTip1.SetToolTip(Me.GaugeContainer10, "Double Click to change the Gauge Face")
        InputValue2_CopyMc2.Name = "Default"
        Me.GaugeContainer10.Values.Add(InputValue2_CopyMc2)
        '
        'CircularGauge1_CopyMc_Copy
        '
        Me.GaugeContainer9.BackColor = System.Drawing.Color.Transparent
        Me.GaugeContainer9.BackFrame.FrameShape = Dundas.Gauges.WinControl.BackFrameShape.Circular
        Me.GaugeContainer9.BackFrame.FrameStyle = Dundas.Gauges.WinControl.BackFrameStyle.None
        CircularGauge1_CopyMc_Copy.BackFrame.BackColor = System.Drawing.Color.FromArgb(CType(CType(234, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(245, Byte), Integer))
        CircularGauge1_CopyMc_Copy.BackFrame.FrameColor = System.Drawing.Color.FromArgb(CType(CType(241, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(249, Byte), Integer))
        CircularGauge1_CopyMc_Copy.BackFrame.FrameGradientEndColor = System.Drawing.Color.FromArgb(CType(CType(26, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(105, Byte), Integer))
        CircularGauge1_CopyMc_Copy.BackFrame.FrameShape = CType(1003, Dundas.Gauges.WinControl.BackFrameShape)
        CircularGauge1_CopyMc_Copy.BackFrame.FrameStyle = Dundas.Gauges.WinControl.BackFrameStyle.Edged
        CircularGauge1_CopyMc_Copy.Location.X = 0.0!
        CircularGauge1_CopyMc_Copy.Location.Y = 0.0!
        CircularGauge1_CopyMc_Copy.Name = "Default"
        CircularGauge1_CopyMc_Copy.PivotPoint.X = 50.0!
        CircularGauge1_CopyMc_Copy.PivotPoint.Y = 50.0!
        CircularPointer1_CopyMc_Copy.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        CircularPointer1_CopyMc_Copy.CapFillColor = System.Drawing.Color.FromArgb(CType(CType(241, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(249, Byte), Integer))
        CircularPointer1_CopyMc_Copy.CapFillGradientEndColor = System.Drawing.Color.FromArgb(CType(CType(177, Byte), Integer), CType(CType(203, Byte), Integer), CType(CType(234, Byte), Integer))
        CircularPointer1_CopyMc_Copy.CapVisible = False
        CircularPointer1_CopyMc_Copy.CapWidth = 20.0!
        CircularPointer1_CopyMc_Copy.Name = "Default"
        CircularGauge1_CopyMc_Copy.Pointers.Add(CircularPointer1_CopyMc_Copy)
        CircularScale1_CopyMc_Copy.BorderColor = System.Drawing.Color.Transparent
        CircularScale1_CopyMc_Copy.FillColor = System.Drawing.Color.Transparent
        CircularScale1_CopyMc_Copy.FillGradientEndColor = System.Drawing.Color.Transparent
        CircularScale1_CopyMc_Copy.MajorTickMark.BorderColor = System.Drawing.Color.Transparent
        CircularScale1_CopyMc_Copy.MajorTickMark.FillColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(26, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(105, Byte), Integer))
        CircularScale1_CopyMc_Copy.MajorTickMark.Width = 4.0!
        CircularScale1_CopyMc_Copy.MinorTickMark.BorderColor = System.Drawing.Color.Transparent
        CircularScale1_CopyMc_Copy.MinorTickMark.FillColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(26, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(105, Byte), Integer))
        CircularScale1_CopyMc_Copy.MinorTickMark.Width = 2.0!
        CircularScale1_CopyMc_Copy.Name = "Default"
        CircularScale1_CopyMc_Copy.Width = 1.0!
        CircularGauge1_CopyMc_Copy.Scales.Add(CircularScale1_CopyMc_Copy)
        CircularGauge1_CopyMc_Copy.Size.Height = 100.0!
        CircularGauge1_CopyMc_Copy.Size.Width = 100.0!
        Me.GaugeContainer9.CircularGauges.Add(CircularGauge1_CopyMc_Copy)
        Me.GaugeContainer9.InternalBackgroundPaint = False
        Me.GaugeContainer9.Location = New System.Drawing.Point(145, 68)
        Me.GaugeContainer9.Margin = New System.Windows.Forms.Padding(2)
        Me.GaugeContainer9.Name = "GaugeContainer9"
        Me.GaugeContainer9.Size = New System.Drawing.Size(65, 63)
        St1_CopyMc_Copy.Location.X = 22.0!
        St1_CopyMc_Copy.Location.Y = 47.0!
        St1_CopyMc_Copy.Name = "StateIndicator1"
        St1_CopyMc_Copy.Parent = "CircularGauges.Default"
        St1_CopyMc_Copy.Size.Height = 12.0!
        St1_CopyMc_Copy.Size.Width = 24.0!
        State1_CopyMc_Copy.Name = "State1"
        State1_CopyMc_Copy.StartValue = 20.0R
        St1_CopyMc_Copy.States.Add(State1_CopyMc_Copy)
        Me.GaugeContainer9.StateIndicators.Add(St1_CopyMc_Copy)
        Me.GaugeContainer9.TabIndex = 51
        ToolTip1.SetToolTip(Me.GaugeContainer9, "Double Click to change the Gauge Face")
        InputValue1_CopyMc_Copy.Name = "Default"
        Me.GaugeContainer9.Values.Add(InputValue1_CopyMc_Copy)
        Me.GaugeContainer9.Visible = False
        '
        'CircularGauge3_CopyMc
        '
        Me.GaugeContainer6.BackColor = System.Drawing.Color.Transparent
        Me.GaugeContainer6.BackFrame.BackColor = System.Drawing.Color.Gold
        Me.GaugeContainer6.BackFrame.BackGradientType = Dundas.Gauges.WinControl.GradientType.None
        Me.GaugeContainer6.BackFrame.FrameColor = System.Drawing.Color.DimGray
        Me.GaugeContainer6.BackFrame.FrameGradientEndColor = System.Drawing.Color.Black
        Me.GaugeContainer6.BackFrame.FrameShape = Dundas.Gauges.WinControl.BackFrameShape.Circular
        Me.GaugeContainer6.BackFrame.FrameStyle = Dundas.Gauges.WinControl.BackFrameStyle.None
        Me.GaugeContainer6.BackFrame.FrameWidth = 2.0!
        CircularGauge3_CopyMc.BackFrame.BackColor = System.Drawing.Color.Gold
        CircularGauge3_CopyMc.BackFrame.BackGradientType = Dundas.Gauges.WinControl.GradientType.None
        CircularGauge3_CopyMc.BackFrame.FrameColor = System.Drawing.Color.DimGray
        CircularGauge3_CopyMc.BackFrame.FrameGradientEndColor = System.Drawing.Color.Black
        CircularGauge3_CopyMc.BackFrame.FrameShape = CType(1003, Dundas.Gauges.WinControl.BackFrameShape)
        CircularGauge3_CopyMc.BackFrame.FrameStyle = Dundas.Gauges.WinControl.BackFrameStyle.Edged
        CircularGauge3_CopyMc.BackFrame.FrameWidth = 4.0!
        CircularGauge3_CopyMc.Location.X = 0.0!
        CircularGauge3_CopyMc.Location.Y = 0.0!
        CircularGauge3_CopyMc.Name = "Default"
        CircularGauge3_CopyMc.PivotPoint.X = 50.0!
        CircularGauge3_CopyMc.PivotPoint.Y = 50.0!
        CircularPointer10_CopyMc.CapWidth = 20.0!
        CircularPointer10_CopyMc.FillGradientType = Dundas.Gauges.WinControl.GradientType.None
        CircularPointer10_CopyMc.Name = "Default"
        CircularPointer10_CopyMc.NeedleStyle = CType(3, Dundas.Gauges.WinControl.NeedleStyle)
        CircularGauge3_CopyMc.Pointers.Add(CircularPointer10_CopyMc)
        CircularScale3_CopyMc.BorderColor = System.Drawing.Color.White
        CircularScale3_CopyMc.FillColor = System.Drawing.Color.Black
        CircularScale3_CopyMc.MajorTickMark.BorderWidth = 0
        CircularScale3_CopyMc.MajorTickMark.FillColor = System.Drawing.Color.Black
        CircularScale3_CopyMc.MajorTickMark.Shape = CType(1, Dundas.Gauges.WinControl.MarkerStyle)
        CircularScale3_CopyMc.MajorTickMark.Width = 4.0!
        CircularScale3_CopyMc.MinorTickMark.BorderWidth = 0
        CircularScale3_CopyMc.MinorTickMark.FillColor = System.Drawing.Color.Black
        CircularScale3_CopyMc.MinorTickMark.Width = 2.0!
        CircularScale3_CopyMc.Name = "Default"
        CircularScale3_CopyMc.Width = 3.0!
        CircularGauge3_CopyMc.Scales.Add(CircularScale3_CopyMc)
        CircularGauge3_CopyMc.Size.Height = 100.0!
        CircularGauge3_CopyMc.Size.Width = 100.0!
        Me.GaugeContainer6.CircularGauges.Add(CircularGauge3_CopyMc)
        Me.GaugeContainer6.InternalBackgroundPaint = False
        Me.GaugeContainer6.Location = New System.Drawing.Point(218, 68)
        Me.GaugeContainer6.Margin = New System.Windows.Forms.Padding(2)
        Me.GaugeContainer6.Name = "GaugeContainer6"
        Me.GaugeContainer6.Size = New System.Drawing.Size(65, 63)
        St3_CopyMc.BorderWidth = 2
        St3_CopyMc.Location.X = 22.0!
        St3_CopyMc.Location.Y = 47.0!
        St3_CopyMc.Name = "StateIndicator1"
        St3_CopyMc.Parent = "CircularGauges.Default"
        St3_CopyMc.Size.Height = 12.0!
        St3_CopyMc.Size.Width = 24.0!
        State3_CopyMc.Name = "State1"
        State3_CopyMc.StartValue = 20.0R
        St3_CopyMc.States.Add(State3_CopyMc)
        Me.GaugeContainer6.StateIndicators.Add(St3_CopyMc)
        Me.GaugeContainer6.TabIndex = 50
        ToolTip1.SetToolTip(Me.GaugeContainer6, "Double Click to change the Gauge Face")
        InputValue3_CopyMc.Name = "Default"
        Me.GaugeContainer6.Values.Add(InputValue3_CopyMc)
        Me.GaugeContainer6.Visible = False
        '
        'CircularGauge4_CopyMc
        '
        Me.GaugeContainer7.BackColor = System.Drawing.Color.Transparent
        Me.GaugeContainer7.BackFrame.BackColor = System.Drawing.Color.Olive
        Me.GaugeContainer7.BackFrame.BackGradientType = Dundas.Gauges.WinControl.GradientType.None
        Me.GaugeContainer7.BackFrame.BorderWidth = 1
        Me.GaugeContainer7.BackFrame.FrameShape = Dundas.Gauges.WinControl.BackFrameShape.Circular
        Me.GaugeContainer7.BackFrame.FrameStyle = Dundas.Gauges.WinControl.BackFrameStyle.None
        Me.GaugeContainer7.BackFrame.FrameWidth = 0.0!
        CircularGauge4_CopyMc.BackFrame.BackColor = System.Drawing.Color.Olive
        CircularGauge4_CopyMc.BackFrame.BackGradientType = Dundas.Gauges.WinControl.GradientType.None
        CircularGauge4_CopyMc.BackFrame.BorderWidth = 1
        CircularGauge4_CopyMc.BackFrame.FrameShape = CType(1003, Dundas.Gauges.WinControl.BackFrameShape)
        CircularGauge4_CopyMc.BackFrame.FrameStyle = Dundas.Gauges.WinControl.BackFrameStyle.Simple
        CircularGauge4_CopyMc.BackFrame.FrameWidth = 0.0!
        CircularGauge4_CopyMc.Location.X = 0.0!
        CircularGauge4_CopyMc.Location.Y = 0.0!
        CircularGauge4_CopyMc.Name = "Default"
        CircularGauge4_CopyMc.PivotPoint.X = 50.0!
        CircularGauge4_CopyMc.PivotPoint.Y = 50.0!
        CircularPointer4_CopyMc.BorderWidth = 0
        CircularPointer4_CopyMc.CapVisible = False
        CircularPointer4_CopyMc.CapWidth = 30.0!
        CircularPointer4_CopyMc.FillColor = System.Drawing.Color.Black
        CircularPointer4_CopyMc.FillGradientType = Dundas.Gauges.WinControl.GradientType.None
        CircularPointer4_CopyMc.Name = "Default"
        CircularPointer4_CopyMc.NeedleStyle = CType(3, Dundas.Gauges.WinControl.NeedleStyle)
        CircularPointer4_CopyMc.ShadowOffset = 0.0!
        CircularGauge4_CopyMc.Pointers.Add(CircularPointer4_CopyMc)
        CircularScale4_CopyMc.FillColor = System.Drawing.Color.Black
        CircularScale4_CopyMc.MajorTickMark.BorderWidth = 0
        CircularScale4_CopyMc.MajorTickMark.FillColor = System.Drawing.Color.Black
        CircularScale4_CopyMc.MajorTickMark.Shape = CType(1, Dundas.Gauges.WinControl.MarkerStyle)
        CircularScale4_CopyMc.MajorTickMark.Width = 2.0!
        CircularScale4_CopyMc.MinorTickMark.BorderWidth = 0
        CircularScale4_CopyMc.MinorTickMark.FillColor = System.Drawing.Color.Black
        CircularScale4_CopyMc.MinorTickMark.Width = 1.5!
        CircularScale4_CopyMc.Name = "Default"
        CircularScale4_CopyMc.ShadowOffset = 0.0!
        CircularScale4_CopyMc.Width = 1.0!
        CircularGauge4_CopyMc.Scales.Add(CircularScale4_CopyMc)
        CircularGauge4_CopyMc.Size.Height = 100.0!
        CircularGauge4_CopyMc.Size.Width = 100.0!
        Me.GaugeContainer7.CircularGauges.Add(CircularGauge4_CopyMc)
        Me.GaugeContainer7.InternalBackgroundPaint = False
        Me.GaugeContainer7.Location = New System.Drawing.Point(174, 68)
        Me.GaugeContainer7.Margin = New System.Windows.Forms.Padding(2)
        Me.GaugeContainer7.Name = "GaugeContainer7"
        Me.GaugeContainer7.Size = New System.Drawing.Size(65, 63)
        St4_CopyMc.BorderWidth = 2
        St4_CopyMc.Location.X = 22.0!
        St4_CopyMc.Location.Y = 47.0!
        St4_CopyMc.Name = "StateIndicator1"
        St4_CopyMc.Parent = "CircularGauges.Default"
        St4_CopyMc.ShadowOffset = 0.0!
        St4_CopyMc.Size.Height = 12.0!
        St4_CopyMc.Size.Width = 24.0!
        State4_CopyMc.Name = "State1"
        State4_CopyMc.StartValue = 20.0R
        St4_CopyMc.States.Add(State4_CopyMc)
        Me.GaugeContainer7.StateIndicators.Add(St4_CopyMc)
        Me.GaugeContainer7.TabIndex = 48
        ToolTip1.SetToolTip(Me.GaugeContainer7, "Double Click to change the Gauge Face")
        InputValue4_CopyMc.Name = "Default"
        Me.GaugeContainer7.Values.Add(InputValue4_CopyMc)
        Me.GaugeContainer7.Visible = False
        '
        'CircularGauge5_CopyMc
        '
        Me.GaugeContainer8.BackColor = System.Drawing.Color.Transparent
        Me.GaugeContainer8.BackFrame.BackColor = System.Drawing.Color.LightGray
        Me.GaugeContainer8.BackFrame.BackGradientEndColor = System.Drawing.Color.White
        Me.GaugeContainer8.BackFrame.BackGradientType = Dundas.Gauges.WinControl.GradientType.Center
        Me.GaugeContainer8.BackFrame.BorderWidth = 1
        Me.GaugeContainer8.BackFrame.FrameGradientEndColor = System.Drawing.Color.Black
        Me.GaugeContainer8.BackFrame.FrameGradientType = Dundas.Gauges.WinControl.GradientType.TopBottom
        Me.GaugeContainer8.BackFrame.FrameShape = Dundas.Gauges.WinControl.BackFrameShape.Circular
        Me.GaugeContainer8.BackFrame.FrameStyle = Dundas.Gauges.WinControl.BackFrameStyle.None
        CircularGauge5_CopyMc.BackFrame.BackColor = System.Drawing.Color.LightGray
        CircularGauge5_CopyMc.BackFrame.BackGradientEndColor = System.Drawing.Color.White
        CircularGauge5_CopyMc.BackFrame.BackGradientType = Dundas.Gauges.WinControl.GradientType.Center
        CircularGauge5_CopyMc.BackFrame.BorderWidth = 1
        CircularGauge5_CopyMc.BackFrame.FrameGradientEndColor = System.Drawing.Color.Black
        CircularGauge5_CopyMc.BackFrame.FrameGradientType = Dundas.Gauges.WinControl.GradientType.TopBottom
        CircularGauge5_CopyMc.BackFrame.FrameShape = CType(1003, Dundas.Gauges.WinControl.BackFrameShape)
        CircularGauge5_CopyMc.BackFrame.FrameStyle = Dundas.Gauges.WinControl.BackFrameStyle.Edged
        CircularGauge5_CopyMc.Location.X = 0.0!
        CircularGauge5_CopyMc.Location.Y = 0.0!
        CircularGauge5_CopyMc.Name = "Default"
        CircularGauge5_CopyMc.PivotPoint.X = 50.0!
        CircularGauge5_CopyMc.PivotPoint.Y = 50.0!
        CircularPointer5_CopyMc.CapFillColor = System.Drawing.Color.White
        CircularPointer5_CopyMc.CapFillGradientEndColor = System.Drawing.Color.Silver
        CircularPointer5_CopyMc.CapFillGradientType = Dundas.Gauges.WinControl.GradientType.TopBottom
        CircularPointer5_CopyMc.CapVisible = False
        CircularPointer5_CopyMc.CapWidth = 20.0!
        CircularPointer5_CopyMc.FillColor = System.Drawing.Color.Red
        CircularPointer5_CopyMc.FillGradientEndColor = System.Drawing.Color.White
        CircularPointer5_CopyMc.Name = "Default"
        CircularPointer5_CopyMc.NeedleStyle = CType(3, Dundas.Gauges.WinControl.NeedleStyle)
        CircularGauge5_CopyMc.Pointers.Add(CircularPointer5_CopyMc)
        CircularScale5_CopyMc.BorderWidth = 1
        CircularScale5_CopyMc.FillColor = System.Drawing.Color.Black
        CircularScale5_CopyMc.FillGradientType = Dundas.Gauges.WinControl.GradientType.TopBottom
        CircularScale5_CopyMc.MajorTickMark.FillColor = System.Drawing.Color.Black
        CircularScale5_CopyMc.MajorTickMark.Shape = CType(2, Dundas.Gauges.WinControl.MarkerStyle)
        CircularScale5_CopyMc.MajorTickMark.Width = 4.0!
        CircularScale5_CopyMc.MinorTickMark.Width = 2.0!
        CircularScale5_CopyMc.Name = "Default"
        CircularScale5_CopyMc.Width = 1.0!
        CircularGauge5_CopyMc.Scales.Add(CircularScale5_CopyMc)
        CircularGauge5_CopyMc.Size.Height = 100.0!
        CircularGauge5_CopyMc.Size.Width = 100.0!
        Me.GaugeContainer8.CircularGauges.Add(CircularGauge5_CopyMc)
        Me.GaugeContainer8.InternalBackgroundPaint = False
        Me.GaugeContainer8.Location = New System.Drawing.Point(174, 54)
        Me.GaugeContainer8.Margin = New System.Windows.Forms.Padding(2)
        Me.GaugeContainer8.Name = "GaugeContainer8"
        Me.GaugeContainer8.Size = New System.Drawing.Size(65, 63)
        St5_CopyMc.BorderWidth = 1
        St5_CopyMc.Location.X = 22.0!
        St5_CopyMc.Location.Y = 47.0!
        St5_CopyMc.Name = "StateIndicator1"
        St5_CopyMc.Parent = "CircularGauges.Default"
        St5_CopyMc.Size.Height = 12.0!
        St5_CopyMc.Size.Width = 24.0!
        State5_CopyMc.Name = "State1"
        State5_CopyMc.StartValue = 20.0R
        St5_CopyMc.States.Add(State5_CopyMc)
        Me.GaugeContainer8.StateIndicators.Add(St5_CopyMc)
        Me.GaugeContainer8.TabIndex = 47
        ToolTip1.SetToolTip(Me.GaugeContainer8, "Double Click to change the Gauge Face")
        InputValue5_CopyMc.Name = "Default"
        Me.GaugeContainer8.Values.Add(InputValue5_CopyMc)
        Me.GaugeContainer8.Visible = False
        '
        'CircularGauge6_CopyMc
        '
        Me.GaugeContainer1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.GaugeContainer1.BackColor = System.Drawing.Color.Transparent
        Me.GaugeContainer1.BackFrame.FrameShape = Dundas.Gauges.WinControl.BackFrameShape.Circular
        Me.GaugeContainer1.BackFrame.FrameStyle = Dundas.Gauges.WinControl.BackFrameStyle.None
        CircularGauge6_CopyMc.BackFrame.FrameShape = CType(1003, Dundas.Gauges.WinControl.BackFrameShape)
        CircularGauge6_CopyMc.BackFrame.FrameStyle = Dundas.Gauges.WinControl.BackFrameStyle.Simple
        CircularGauge6_CopyMc.Location.X = 0.0!
        CircularGauge6_CopyMc.Location.Y = 0.0!
        CircularGauge6_CopyMc.Name = "Default"
        CircularGauge6_CopyMc.PivotPoint.X = 50.0!
        CircularGauge6_CopyMc.PivotPoint.Y = 50.0!
        CircularPointer6_CopyMc.CapWidth = 30.0!
        CircularPointer6_CopyMc.Name = "Default"
        CircularGauge6_CopyMc.Pointers.Add(CircularPointer6_CopyMc)
        CircularScale6_CopyMc.FillColor = System.Drawing.Color.White
        CircularScale6_CopyMc.MajorTickMark.Width = 2.0!
        CircularScale6_CopyMc.MinorTickMark.Width = 1.5!
        CircularScale6_CopyMc.Name = "Default"
        CircularScale6_CopyMc.Width = 0.0!
        CircularGauge6_CopyMc.Scales.Add(CircularScale6_CopyMc)
        CircularGauge6_CopyMc.Size.Height = 100.0!
        CircularGauge6_CopyMc.Size.Width = 100.0!
        Me.GaugeContainer1.CircularGauges.Add(CircularGauge6_CopyMc)
        Me.GaugeContainer1.InternalBackgroundPaint = False
        Gl7.BackColor = System.Drawing.Color.Empty
        Gl7.BackGradientEndColor = System.Drawing.Color.Empty
        Gl7.BackGradientType = Dundas.Gauges.WinControl.GradientType.DiagonalRight
        Gl7.Location.X = 20.0!
        Gl7.Location.Y = 20.0!
        Gl7.Name = "lblCPU_Rate"
        Gl7.Parent = "CircularGauges.Default"
        Gl7.Size.Height = 10.0!
        Gl7.Size.Width = 60.0!
        Gl7.Text = "Total CPU"
        Gl7.TextAlignment = System.Drawing.ContentAlignment.MiddleCenter
        Me.GaugeContainer1.Labels.Add(Gl7)
        Me.GaugeContainer1.Location = New System.Drawing.Point(4, 0)
        Me.GaugeContainer1.Margin = New System.Windows.Forms.Padding(2)
        Me.GaugeContainer1.Name = "GaugeContainer1"
        Me.GaugeContainer1.Size = New System.Drawing.Size(250, 224)
        St7.Location.X = 22.0!
        St7.Location.Y = 47.0!
        St7.Name = "StateIndicator1"
        St7.Parent = "CircularGauges.Default"
        St7.Size.Height = 12.0!
        St7.Size.Width = 24.0!
        State5.FillColor = System.Drawing.Color.Orange
        State5.Name = "State1"
        St7.States.Add(State5)
        Me.GaugeContainer1.StateIndicators.Add(St7)
        Me.GaugeContainer1.TabIndex = 22
        ToolTip1.SetToolTip(Me.GaugeContainer1, "Double Click to change the Gauge Face")
        InputValue8.Name = "Default"
        Me.GaugeContainer1.Values.Add(InputValue8)
        '
        'CircularGauge8
        '
        Me.GaugeContainer3.BackColor = System.Drawing.Color.Transparent
        Me.GaugeContainer3.BackFrame.BackColor = System.Drawing.Color.White
        Me.GaugeContainer3.BackFrame.BackGradientEndColor = System.Drawing.Color.FromArgb(CType(CType(26, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(105, Byte), Integer))
        Me.GaugeContainer3.BackFrame.BackGradientType = Dundas.Gauges.WinControl.GradientType.None
        Me.GaugeContainer3.BackFrame.FrameGradientEndColor = System.Drawing.Color.DimGray
        Me.GaugeContainer3.BackFrame.FrameGradientType = Dundas.Gauges.WinControl.GradientType.None
        Me.GaugeContainer3.BackFrame.FrameShape = Dundas.Gauges.WinControl.BackFrameShape.Circular
        Me.GaugeContainer3.BackFrame.FrameStyle = Dundas.Gauges.WinControl.BackFrameStyle.None
        Me.GaugeContainer3.BackFrame.FrameWidth = 2.0!
        CircularGauge8.BackFrame.BackColor = System.Drawing.Color.White
        CircularGauge8.BackFrame.BackGradientEndColor = System.Drawing.Color.FromArgb(CType(CType(26, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(105, Byte), Integer))
        CircularGauge8.BackFrame.BackGradientType = Dundas.Gauges.WinControl.GradientType.None
        CircularGauge8.BackFrame.BorderColor = System.Drawing.Color.White
        CircularGauge8.BackFrame.FrameGradientEndColor = System.Drawing.Color.DimGray
        CircularGauge8.BackFrame.FrameGradientType = Dundas.Gauges.WinControl.GradientType.None
        CircularGauge8.BackFrame.FrameShape = CType(1003, Dundas.Gauges.WinControl.BackFrameShape)
        CircularGauge8.BackFrame.FrameStyle = Dundas.Gauges.WinControl.BackFrameStyle.Edged
        CircularGauge8.BackFrame.FrameWidth = 2.0!
        CircularGauge8.Location.X = 0.0!
        CircularGauge8.Location.Y = 0.0!
        CircularGauge8.Name = "Default"
        CircularGauge8.PivotPoint.X = 50.0!
        CircularGauge8.PivotPoint.Y = 50.0!
        CircularPointer8.BorderWidth = 0
        CircularPointer8.CapFillColor = System.Drawing.Color.Silver
        CircularPointer8.CapFillGradientType = Dundas.Gauges.WinControl.GradientType.None
        CircularPointer8.CapWidth = 30.0!
        CircularPointer8.FillColor = System.Drawing.Color.Black
        CircularPointer8.FillGradientType = Dundas.Gauges.WinControl.GradientType.None
        CircularPointer8.Name = "Default"
        CircularPointer8.NeedleStyle = CType(3, Dundas.Gauges.WinControl.NeedleStyle)
        CircularPointer8.ShadowOffset = 0.0!
        CircularGauge8.Pointers.Add(CircularPointer8)
        CircularScale8.BorderColor = System.Drawing.Color.White
        CircularScale8.BorderWidth = 1
        CircularScale8.FillColor = System.Drawing.Color.Black
        CircularScale8.MajorTickMark.BorderWidth = 0
        CircularScale8.MajorTickMark.FillColor = System.Drawing.Color.Black
        CircularScale8.MajorTickMark.Shape = CType(1, Dundas.Gauges.WinControl.MarkerStyle)
        CircularScale8.MajorTickMark.Width = 2.0!
        CircularScale8.MinorTickMark.BorderWidth = 0
        CircularScale8.MinorTickMark.FillColor = System.Drawing.Color.Black
        CircularScale8.MinorTickMark.Width = 1.5!
        CircularScale8.Name = "Default"
        CircularScale8.ShadowOffset = 0.0!
        CircularScale8.Width = 0.0!
        CircularGauge8.Scales.Add(CircularScale8)
        CircularGauge8.Size.Height = 100.0!
        CircularGauge8.Size.Width = 100.0!
        Me.GaugeContainer3.CircularGauges.Add(CircularGauge8)
        Me.GaugeContainer3.InternalBackgroundPaint = False
        Me.GaugeContainer3.Location = New System.Drawing.Point(198, 68)
        Me.GaugeContainer3.Margin = New System.Windows.Forms.Padding(2)
        Me.GaugeContainer3.Name = "GaugeContainer3"
        Me.GaugeContainer3.Size = New System.Drawing.Size(65, 63)
        St8.BorderWidth = 2
        St8.Location.X = 22.0!
        St8.Location.Y = 47.0!
        St8.Name = "StateIndicator1"
        St8.Parent = "CircularGauges.Default"
        St8.ShadowOffset = 0.0!
        St8.Size.Height = 12.0!
        St8.Size.Width = 24.0!
        State6.Name = "State1"
        State6.StartValue = 20.0R
        St8.States.Add(State6)
        Me.GaugeContainer3.StateIndicators.Add(St8)
        Me.GaugeContainer3.TabIndex = 31
        ToolTip1.SetToolTip(Me.GaugeContainer3, "Double Click to change the Gauge Face")
        InputValue9.Name = "Default"
        Me.GaugeContainer3.Values.Add(InputValue9)
        '
        'CircularGauge9
        '
        Me.GaugeContainer2.BackColor = System.Drawing.Color.Transparent
        Me.GaugeContainer2.BackFrame.BackColor = System.Drawing.Color.Black
        Me.GaugeContainer2.BackFrame.BackGradientEndColor = System.Drawing.Color.FromArgb(CType(CType(126, Byte), Integer), CType(CType(126, Byte), Integer), CType(CType(126, Byte), Integer))
        Me.GaugeContainer2.BackFrame.BackGradientType = Dundas.Gauges.WinControl.GradientType.TopBottom
        Me.GaugeContainer2.BackFrame.FrameColor = System.Drawing.Color.Gray
        Me.GaugeContainer2.BackFrame.FrameGradientEndColor = System.Drawing.Color.Black
        Me.GaugeContainer2.BackFrame.FrameShape = Dundas.Gauges.WinControl.BackFrameShape.Circular
        Me.GaugeContainer2.BackFrame.FrameStyle = Dundas.Gauges.WinControl.BackFrameStyle.None
        Me.GaugeContainer2.BackFrame.FrameWidth = 5.0!
        CircularGauge9.BackFrame.BackColor = System.Drawing.Color.Black
        CircularGauge9.BackFrame.BackGradientEndColor = System.Drawing.Color.FromArgb(CType(CType(126, Byte), Integer), CType(CType(126, Byte), Integer), CType(CType(126, Byte), Integer))
        CircularGauge9.BackFrame.BackGradientType = Dundas.Gauges.WinControl.GradientType.TopBottom
        CircularGauge9.BackFrame.FrameColor = System.Drawing.Color.Gray
        CircularGauge9.BackFrame.FrameGradientEndColor = System.Drawing.Color.Black
        CircularGauge9.BackFrame.FrameShape = CType(1003, Dundas.Gauges.WinControl.BackFrameShape)
        CircularGauge9.BackFrame.FrameStyle = Dundas.Gauges.WinControl.BackFrameStyle.Edged
        CircularGauge9.BackFrame.FrameWidth = 10.0!
        CircularGauge9.Location.X = 0.0!
        CircularGauge9.Location.Y = 0.0!
        CircularGauge9.Name = "Default"
        CircularGauge9.PivotPoint.X = 50.0!
        CircularGauge9.PivotPoint.Y = 50.0!
        CircularPointer9.CapWidth = 30.0!
        CircularPointer9.FillColor = System.Drawing.Color.Red
        CircularPointer9.FillGradientEndColor = System.Drawing.Color.White
        CircularPointer9.Name = "Default"
        CircularPointer9.NeedleStyle = CType(10, Dundas.Gauges.WinControl.NeedleStyle)
        CircularGauge9.Pointers.Add(CircularPointer9)
        CircularRange2.FillColor = System.Drawing.Color.Red
        CircularRange2.FillGradientType = Dundas.Gauges.WinControl.RangeGradientType.None
        CircularRange2.Name = "Range1"
        CircularGauge9.Ranges.Add(CircularRange2)
        CircularScale9.BorderWidth = 1
        CircularScale9.FillColor = System.Drawing.Color.Transparent
        CircularScale9.FillGradientEndColor = System.Drawing.Color.Black
        CircularScale9.FillGradientType = Dundas.Gauges.WinControl.GradientType.TopBottom
        CircularScale9.LabelStyle.TextColor = System.Drawing.Color.White
        CircularScale9.MajorTickMark.Shape = CType(1, Dundas.Gauges.WinControl.MarkerStyle)
        CircularScale9.MajorTickMark.Width = 4.0!
        CircularScale9.Name = "Default"
        CircularScale9.Width = 0.0!
        CircularGauge9.Scales.Add(CircularScale9)
        CircularGauge9.Size.Height = 100.0!
        CircularGauge9.Size.Width = 100.0!
        Me.GaugeContainer2.CircularGauges.Add(CircularGauge9)
        Me.GaugeContainer2.InternalBackgroundPaint = False
        Me.GaugeContainer2.Location = New System.Drawing.Point(123, 21)
        Me.GaugeContainer2.Margin = New System.Windows.Forms.Padding(2)
        Me.GaugeContainer2.Name = "GaugeContainer2"
        Me.GaugeContainer2.Size = New System.Drawing.Size(65, 63)
        St9.BorderWidth = 2
        St9.Location.X = 20.0!
        St9.Location.Y = 47.0!
        St9.Name = "StateIndicator1"
        St9.Parent = ""
        St9.Size.Height = 12.0!
        St9.Size.Width = 24.0!
        State7.Name = "State1"
        St9.States.Add(State7)
        Me.GaugeContainer2.StateIndicators.Add(St9)
        Me.GaugeContainer2.TabIndex = 30
        ToolTip1.SetToolTip(Me.GaugeContainer2, "Double Click to change the Gauge Face")
        InputValue10.Name = "Default"
        Me.GaugeContainer2.Values.Add(InputValue10)
        '
        'CircularGauge10
        '
        Me.GaugeContainer34.BackColor = System.Drawing.Color.Transparent
        Me.GaugeContainer34.BackFrame.BackColor = System.Drawing.Color.FromArgb(CType(CType(5, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(146, Byte), Integer))
        Me.GaugeContainer34.BackFrame.BackGradientEndColor = System.Drawing.Color.FromArgb(CType(CType(26, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(105, Byte), Integer))
        Me.GaugeContainer34.BackFrame.FrameShape = Dundas.Gauges.WinControl.BackFrameShape.Circular
        Me.GaugeContainer34.BackFrame.FrameStyle = Dundas.Gauges.WinControl.BackFrameStyle.None
        Me.GaugeContainer34.BackFrame.FrameWidth = 5.0!
        CircularGauge10.BackFrame.BackColor = System.Drawing.Color.FromArgb(CType(CType(5, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(146, Byte), Integer))
        CircularGauge10.BackFrame.BackGradientEndColor = System.Drawing.Color.FromArgb(CType(CType(26, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(105, Byte), Integer))
        CircularGauge10.BackFrame.FrameShape = CType(1003, Dundas.Gauges.WinControl.BackFrameShape)
        CircularGauge10.BackFrame.FrameStyle = Dundas.Gauges.WinControl.BackFrameStyle.Edged
        CircularGauge10.BackFrame.FrameWidth = 5.0!
        CircularGauge10.Location.X = 0.0!
        CircularGauge10.Location.Y = 0.0!
        CircularGauge10.Name = "Default"
        CircularGauge10.PivotPoint.X = 50.0!
        CircularGauge10.PivotPoint.Y = 50.0!
        CircularPointer10.CapWidth = 30.0!
        CircularPointer10.FillGradientEndColor = System.Drawing.Color.FromArgb(CType(CType(26, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(105, Byte), Integer))
        CircularPointer10.FillGradientType = Dundas.Gauges.WinControl.GradientType.None
        CircularPointer10.Name = "Default"
        CircularPointer10.NeedleStyle = CType(3, Dundas.Gauges.WinControl.NeedleStyle)
        CircularGauge10.Pointers.Add(CircularPointer10)
        CircularScale10.BorderColor = System.Drawing.Color.White
        CircularScale10.BorderWidth = 1
        CircularScale10.FillColor = System.Drawing.Color.White
        CircularScale10.LabelStyle.TextColor = System.Drawing.Color.White
        CircularScale10.MajorTickMark.FillColor = System.Drawing.Color.White
        CircularScale10.MajorTickMark.Shape = CType(1, Dundas.Gauges.WinControl.MarkerStyle)
        CircularScale10.MajorTickMark.Width = 4.0!
        CircularScale10.MinorTickMark.FillColor = System.Drawing.Color.White
        CircularScale10.MinorTickMark.Width = 2.0!
        CircularScale10.Name = "Default"
        CircularGauge10.Scales.Add(CircularScale10)
        CircularGauge10.Size.Height = 100.0!
        CircularGauge10.Size.Width = 100.0!
        Me.GaugeContainer34.CircularGauges.Add(CircularGauge10)
        Me.GaugeContainer34.InternalBackgroundPaint = False
        Me.GaugeContainer34.Location = New System.Drawing.Point(81, 35)
        Me.GaugeContainer34.Margin = New System.Windows.Forms.Padding(2)
        Me.GaugeContainer34.Name = "GaugeContainer34"
        Me.GaugeContainer34.Size = New System.Drawing.Size(65, 63)
        St10.BorderWidth = 2
        St10.Location.X = 22.0!
        St10.Location.Y = 47.0!
        St10.Name = "StateIndicator1"
        St10.Parent = "CircularGauges.Default"
        St10.Size.Height = 12.0!
        St10.Size.Width = 24.0!
        State11.Name = "State1"
        State11.StartValue = 20.0R
        St10.States.Add(State11)
        Me.GaugeContainer34.StateIndicators.Add(St10)
        Me.GaugeContainer34.TabIndex = 68
        ToolTip1.SetToolTip(Me.GaugeContainer34, "Double Click to change the Gauge Face")
        InputValue12.Name = "Default"
        Me.GaugeContainer34.Values.Add(InputValue12)
        '
        'CircularGauge11
        '
        Me.GaugeContainer15.BackColor = System.Drawing.Color.Transparent
        Me.GaugeContainer15.BackFrame.FrameShape = Dundas.Gauges.WinControl.BackFrameShape.Circular
        Me.GaugeContainer15.BackFrame.FrameStyle = Dundas.Gauges.WinControl.BackFrameStyle.None
        CircularGauge11.BackFrame.BackColor = System.Drawing.Color.WhiteSmoke
        CircularGauge11.BackFrame.FrameColor = System.Drawing.Color.FromArgb(CType(CType(131, Byte), Integer), CType(CType(184, Byte), Integer), CType(CType(255, Byte), Integer))
        CircularGauge11.BackFrame.FrameGradientEndColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(81, Byte), Integer), CType(CType(190, Byte), Integer))
        CircularGauge11.BackFrame.FrameShape = CType(1003, Dundas.Gauges.WinControl.BackFrameShape)
        CircularGauge11.BackFrame.FrameStyle = Dundas.Gauges.WinControl.BackFrameStyle.Edged
        CircularGauge11.Location.X = 0.0!
        CircularGauge11.Location.Y = 0.0!
        CircularGauge11.Name = "Default"
        CircularGauge11.PivotPoint.X = 50.0!
        CircularGauge11.PivotPoint.Y = 50.0!
        CircularPointer11.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        CircularPointer11.CapFillColor = System.Drawing.Color.WhiteSmoke
        CircularPointer11.CapFillGradientEndColor = System.Drawing.Color.Gainsboro
        CircularPointer11.CapWidth = 30.0!
        CircularPointer11.Name = "Default"
        CircularGauge11.Pointers.Add(CircularPointer11)
        CircularScale11.BorderColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        CircularScale11.FillColor = System.Drawing.Color.FromArgb(CType(CType(16, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        CircularScale11.FillGradientEndColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        CircularScale11.MajorTickMark.BorderColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        CircularScale11.MajorTickMark.FillColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(65, Byte), Integer), CType(CType(140, Byte), Integer), CType(CType(240, Byte), Integer))
        CircularScale11.MajorTickMark.Width = 2.0!
        CircularScale11.MinorTickMark.BorderColor = System.Drawing.Color.Transparent
        CircularScale11.MinorTickMark.FillColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        CircularScale11.MinorTickMark.Width = 1.5!
        CircularScale11.Name = "Default"
        CircularScale11.Width = 0.0!
        CircularGauge11.Scales.Add(CircularScale11)
        CircularGauge11.Size.Height = 100.0!
        CircularGauge11.Size.Width = 100.0!
        Me.GaugeContainer15.CircularGauges.Add(CircularGauge11)
        Me.GaugeContainer15.InternalBackgroundPaint = False
        Me.GaugeContainer15.Location = New System.Drawing.Point(98, 75)
        Me.GaugeContainer15.Margin = New System.Windows.Forms.Padding(2)
        Me.GaugeContainer15.Name = "GaugeContainer15"
        Me.GaugeContainer15.Size = New System.Drawing.Size(65, 63)
    End Sub

End Class
