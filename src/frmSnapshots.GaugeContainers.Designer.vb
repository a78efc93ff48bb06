Partial Class frmSnapshots
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeGaugeContainers()
        Dim StateIndicator6 As Dundas.Gauges.WinControl.StateIndicator = New Dundas.Gauges.WinControl.StateIndicator
        Dim State30 As Dundas.Gauges.WinControl.State = New Dundas.Gauges.WinControl.State
        Dim InputValue30 As Dundas.Gauges.WinControl.InputValue = New Dundas.Gauges.WinControl.InputValue
        Dim CircularGauge30 As Dundas.Gauges.WinControl.CircularGauge = New Dundas.Gauges.WinControl.CircularGauge
        Dim CircularPointer30 As Dundas.Gauges.WinControl.CircularPointer = New Dundas.Gauges.WinControl.CircularPointer
        Dim CircularScale30 As Dundas.Gauges.WinControl.CircularScale = New Dundas.Gauges.WinControl.CircularScale
        Dim StateIndicator17 As Dundas.Gauges.WinControl.StateIndicator = New Dundas.Gauges.WinControl.StateIndicator
        Dim State31 As Dundas.Gauges.WinControl.State = New Dundas.Gauges.WinControl.State
        Dim InputValue31 As Dundas.Gauges.WinControl.InputValue = New Dundas.Gauges.WinControl.InputValue
        Dim CircularGauge31 As Dundas.Gauges.WinControl.CircularGauge = New Dundas.Gauges.WinControl.CircularGauge
        Dim CircularPointer31 As Dundas.Gauges.WinControl.CircularPointer = New Dundas.Gauges.WinControl.CircularPointer
        Dim CircularScale31 As Dundas.Gauges.WinControl.CircularScale = New Dundas.Gauges.WinControl.CircularScale
        Dim StateIndicator7 As Dundas.Gauges.WinControl.StateIndicator = New Dundas.Gauges.WinControl.StateIndicator
        Dim State32 As Dundas.Gauges.WinControl.State = New Dundas.Gauges.WinControl.State
        Dim InputValue32 As Dundas.Gauges.WinControl.InputValue = New Dundas.Gauges.WinControl.InputValue
        Dim CircularGauge32 As Dundas.Gauges.WinControl.CircularGauge = New Dundas.Gauges.WinControl.CircularGauge
        Dim CircularPointer32 As Dundas.Gauges.WinControl.CircularPointer = New Dundas.Gauges.WinControl.CircularPointer
        Dim CircularScale32 As Dundas.Gauges.WinControl.CircularScale = New Dundas.Gauges.WinControl.CircularScale
        Dim StateIndicator18 As Dundas.Gauges.WinControl.StateIndicator = New Dundas.Gauges.WinControl.StateIndicator
        Dim State33 As Dundas.Gauges.WinControl.State = New Dundas.Gauges.WinControl.State
        Dim InputValue33 As Dundas.Gauges.WinControl.InputValue = New Dundas.Gauges.WinControl.InputValue
        Dim CircularGauge33 As Dundas.Gauges.WinControl.CircularGauge = New Dundas.Gauges.WinControl.CircularGauge
        Dim CircularPointer33 As Dundas.Gauges.WinControl.CircularPointer = New Dundas.Gauges.WinControl.CircularPointer
        Dim CircularScale33 As Dundas.Gauges.WinControl.CircularScale = New Dundas.Gauges.WinControl.CircularScale
        Dim StateIndicator8 As Dundas.Gauges.WinControl.StateIndicator = New Dundas.Gauges.WinControl.StateIndicator
        Dim State34 As Dundas.Gauges.WinControl.State = New Dundas.Gauges.WinControl.State
        Dim InputValue34 As Dundas.Gauges.WinControl.InputValue = New Dundas.Gauges.WinControl.InputValue
        Dim CircularGauge34 As Dundas.Gauges.WinControl.CircularGauge = New Dundas.Gauges.WinControl.CircularGauge
        Dim CircularPointer34 As Dundas.Gauges.WinControl.CircularPointer = New Dundas.Gauges.WinControl.CircularPointer
        Dim CircularScale34 As Dundas.Gauges.WinControl.CircularScale = New Dundas.Gauges.WinControl.CircularScale
        Dim StateIndicator19 As Dundas.Gauges.WinControl.StateIndicator = New Dundas.Gauges.WinControl.StateIndicator
        Dim State35 As Dundas.Gauges.WinControl.State = New Dundas.Gauges.WinControl.State
        Dim InputValue35 As Dundas.Gauges.WinControl.InputValue = New Dundas.Gauges.WinControl.InputValue
        Dim CircularGauge35 As Dundas.Gauges.WinControl.CircularGauge = New Dundas.Gauges.WinControl.CircularGauge
        Dim CircularPointer35 As Dundas.Gauges.WinControl.CircularPointer = New Dundas.Gauges.WinControl.CircularPointer
        Dim CircularScale35 As Dundas.Gauges.WinControl.CircularScale = New Dundas.Gauges.WinControl.CircularScale
        Dim StateIndicator20 As Dundas.Gauges.WinControl.StateIndicator = New Dundas.Gauges.WinControl.StateIndicator
        Dim State36 As Dundas.Gauges.WinControl.State = New Dundas.Gauges.WinControl.State
        Dim InputValue36 As Dundas.Gauges.WinControl.InputValue = New Dundas.Gauges.WinControl.InputValue
        Dim CircularGauge36 As Dundas.Gauges.WinControl.CircularGauge = New Dundas.Gauges.WinControl.CircularGauge
        Dim CircularPointer36 As Dundas.Gauges.WinControl.CircularPointer = New Dundas.Gauges.WinControl.CircularPointer
        Dim CircularScale36 As Dundas.Gauges.WinControl.CircularScale = New Dundas.Gauges.WinControl.CircularScale
        Dim StateIndicator21 As Dundas.Gauges.WinControl.StateIndicator = New Dundas.Gauges.WinControl.StateIndicator
        Dim State37 As Dundas.Gauges.WinControl.State = New Dundas.Gauges.WinControl.State
        Dim InputValue37 As Dundas.Gauges.WinControl.InputValue = New Dundas.Gauges.WinControl.InputValue
        Dim CircularGauge37 As Dundas.Gauges.WinControl.CircularGauge = New Dundas.Gauges.WinControl.CircularGauge
        Dim CircularPointer37 As Dundas.Gauges.WinControl.CircularPointer = New Dundas.Gauges.WinControl.CircularPointer
        Dim CircularScale37 As Dundas.Gauges.WinControl.CircularScale = New Dundas.Gauges.WinControl.CircularScale
        Dim StateIndicator22 As Dundas.Gauges.WinControl.StateIndicator = New Dundas.Gauges.WinControl.StateIndicator
        Dim State39 As Dundas.Gauges.WinControl.State = New Dundas.Gauges.WinControl.State
        Dim InputValue39 As Dundas.Gauges.WinControl.InputValue = New Dundas.Gauges.WinControl.InputValue
        Dim CircularGauge39 As Dundas.Gauges.WinControl.CircularGauge = New Dundas.Gauges.WinControl.CircularGauge
        Dim CircularPointer39 As Dundas.Gauges.WinControl.CircularPointer = New Dundas.Gauges.WinControl.CircularPointer
        Dim CircularRange35 As Dundas.Gauges.WinControl.CircularRange = New Dundas.Gauges.WinControl.CircularRange
        Dim CircularScale39 As Dundas.Gauges.WinControl.CircularScale = New Dundas.Gauges.WinControl.CircularScale
        Dim StateIndicator23 As Dundas.Gauges.WinControl.StateIndicator = New Dundas.Gauges.WinControl.StateIndicator
        Dim State40 As Dundas.Gauges.WinControl.State = New Dundas.Gauges.WinControl.State
        Dim InputValue40 As Dundas.Gauges.WinControl.InputValue = New Dundas.Gauges.WinControl.InputValue
        Dim CircularGauge38 As Dundas.Gauges.WinControl.CircularGauge = New Dundas.Gauges.WinControl.CircularGauge
        Dim CircularPointer38 As Dundas.Gauges.WinControl.CircularPointer = New Dundas.Gauges.WinControl.CircularPointer
        Dim CircularScale38 As Dundas.Gauges.WinControl.CircularScale = New Dundas.Gauges.WinControl.CircularScale
        Dim StateIndicator38 As Dundas.Gauges.WinControl.StateIndicator = New Dundas.Gauges.WinControl.StateIndicator
        Dim State38 As Dundas.Gauges.WinControl.State = New Dundas.Gauges.WinControl.State
        Dim InputValue38 As Dundas.Gauges.WinControl.InputValue = New Dundas.Gauges.WinControl.InputValue
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmSnapshots))
        '
        'StateIndicator6
        '
        StateIndicator6.Location.X = 22.0!
        StateIndicator6.Location.Y = 47.0!
        StateIndicator6.Name = "StateIndicator1"
        StateIndicator6.Parent = "CircularGauges.Default"
        StateIndicator6.Size.Height = 12.0!
        StateIndicator6.Size.Width = 24.0!
        State30.Name = "State1"
        State30.StartValue = 20.0R
        StateIndicator6.States.Add(State30)
        Me.GaugeContainer15.StateIndicators.Add(StateIndicator6)
        Me.GaugeContainer15.TabIndex = 67
        Me.ToolTip1.SetToolTip(Me.GaugeContainer15, "Double Click to change the Gauge Face")
        InputValue30.Name = "Default"
        Me.GaugeContainer15.Values.Add(InputValue30)
        Me.GaugeContainer15.Visible = False
        '
        'GaugeContainer16
        '
        Me.GaugeContainer16.BackColor = System.Drawing.Color.Transparent
        Me.GaugeContainer16.BackFrame.FrameShape = Dundas.Gauges.WinControl.BackFrameShape.Circular
        Me.GaugeContainer16.BackFrame.FrameStyle = Dundas.Gauges.WinControl.BackFrameStyle.Simple
        CircularGauge30.BackFrame.BackColor = System.Drawing.Color.DimGray
        CircularGauge30.BackFrame.FrameColor = System.Drawing.Color.DimGray
        CircularGauge30.BackFrame.FrameGradientEndColor = System.Drawing.Color.Black
        CircularGauge30.BackFrame.FrameShape = Dundas.Gauges.WinControl.BackFrameShape.Circular_10
        CircularGauge30.BackFrame.FrameStyle = Dundas.Gauges.WinControl.BackFrameStyle.Edged
        CircularGauge30.Location.X = 0.0!
        CircularGauge30.Location.Y = 0.0!
        CircularGauge30.Name = "Default"
        CircularGauge30.PivotPoint.X = 50.0!
        CircularGauge30.PivotPoint.Y = 50.0!
        CircularPointer30.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        CircularPointer30.CapFillColor = System.Drawing.Color.Gray
        CircularPointer30.CapVisible = False
        CircularPointer30.CapWidth = 20.0!
        CircularPointer30.Name = "Default"
        CircularGauge30.Pointers.Add(CircularPointer30)
        CircularScale30.BorderColor = System.Drawing.Color.Transparent
        CircularScale30.FillColor = System.Drawing.Color.FromArgb(CType(CType(80, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        CircularScale30.FillGradientEndColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        CircularScale30.MajorTickMark.BorderColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        CircularScale30.MajorTickMark.FillColor = System.Drawing.Color.FromArgb(CType(CType(65, Byte), Integer), CType(CType(140, Byte), Integer), CType(CType(240, Byte), Integer))
        CircularScale30.MajorTickMark.Width = 4.0!
        CircularScale30.MinorTickMark.BorderColor = System.Drawing.Color.Transparent
        CircularScale30.MinorTickMark.FillColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        CircularScale30.MinorTickMark.Width = 2.0!
        CircularScale30.Name = "Default"
        CircularScale30.Width = 1.0!
        CircularGauge30.Scales.Add(CircularScale30)
        CircularGauge30.Size.Height = 100.0!
        CircularGauge30.Size.Width = 100.0!
        Me.GaugeContainer16.CircularGauges.Add(CircularGauge30)
        Me.GaugeContainer16.InternalBackgroundPaint = False
        Me.GaugeContainer16.Location = New System.Drawing.Point(223, 50)
        Me.GaugeContainer16.Margin = New System.Windows.Forms.Padding(2)
        Me.GaugeContainer16.Name = "GaugeContainer16"
        Me.GaugeContainer16.Size = New System.Drawing.Size(65, 63)
        '
        'StateIndicator17
        '
        StateIndicator17.Location.X = 22.0!
        StateIndicator17.Location.Y = 47.0!
        StateIndicator17.Name = "StateIndicator1"
        StateIndicator17.Parent = "CircularGauges.Default"
        StateIndicator17.Size.Height = 12.0!
        StateIndicator17.Size.Width = 24.0!
        State31.Name = "State1"
        State31.StartValue = 20.0R
        StateIndicator17.States.Add(State31)
        Me.GaugeContainer16.StateIndicators.Add(StateIndicator17)
        Me.GaugeContainer16.TabIndex = 66
        Me.ToolTip1.SetToolTip(Me.GaugeContainer16, "Double Click to change the Gauge Face")
        InputValue31.Name = "Default"
        Me.GaugeContainer16.Values.Add(InputValue31)
        Me.GaugeContainer16.Visible = False
        '
        'GaugeContainer17
        '
        Me.GaugeContainer17.BackColor = System.Drawing.Color.Transparent
        Me.GaugeContainer17.BackFrame.FrameShape = Dundas.Gauges.WinControl.BackFrameShape.Circular
        Me.GaugeContainer17.BackFrame.FrameStyle = Dundas.Gauges.WinControl.BackFrameStyle.Simple
        CircularGauge31.BackFrame.BackColor = System.Drawing.Color.Black
        CircularGauge31.BackFrame.FrameColor = System.Drawing.Color.DimGray
        CircularGauge31.BackFrame.FrameGradientEndColor = System.Drawing.Color.Black
        CircularGauge31.BackFrame.FrameShape = Dundas.Gauges.WinControl.BackFrameShape.Circular_10
        CircularGauge31.BackFrame.FrameStyle = Dundas.Gauges.WinControl.BackFrameStyle.Edged
        CircularGauge31.Location.X = 0.0!
        CircularGauge31.Location.Y = 0.0!
        CircularGauge31.Name = "Default"
        CircularGauge31.PivotPoint.X = 50.0!
        CircularGauge31.PivotPoint.Y = 50.0!
        CircularPointer31.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        CircularPointer31.CapFillColor = System.Drawing.Color.Gray
        CircularPointer31.CapVisible = False
        CircularPointer31.CapWidth = 20.0!
        CircularPointer31.FillGradientEndColor = System.Drawing.Color.FromArgb(CType(CType(65, Byte), Integer), CType(CType(140, Byte), Integer), CType(CType(240, Byte), Integer))
        CircularPointer31.Name = "Default"
        CircularGauge31.Pointers.Add(CircularPointer31)
        CircularScale31.BorderColor = System.Drawing.Color.Transparent
        CircularScale31.FillColor = System.Drawing.Color.Transparent
        CircularScale31.FillGradientEndColor = System.Drawing.Color.Transparent
        CircularScale31.MajorTickMark.BorderColor = System.Drawing.Color.FromArgb(CType(CType(252, Byte), Integer), CType(CType(180, Byte), Integer), CType(CType(65, Byte), Integer))
        CircularScale31.MajorTickMark.FillColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        CircularScale31.MajorTickMark.Width = 4.0!
        CircularScale31.MinorTickMark.BorderColor = System.Drawing.Color.Transparent
        CircularScale31.MinorTickMark.FillColor = System.Drawing.Color.FromArgb(CType(CType(65, Byte), Integer), CType(CType(140, Byte), Integer), CType(CType(240, Byte), Integer))
        CircularScale31.MinorTickMark.Width = 2.0!
        CircularScale31.Name = "Default"
        CircularScale31.Width = 1.0!
        CircularGauge31.Scales.Add(CircularScale31)
        CircularGauge31.Size.Height = 100.0!
        CircularGauge31.Size.Width = 100.0!
        Me.GaugeContainer17.CircularGauges.Add(CircularGauge31)
        Me.GaugeContainer17.InternalBackgroundPaint = False
        Me.GaugeContainer17.Location = New System.Drawing.Point(223, 50)
        Me.GaugeContainer17.Margin = New System.Windows.Forms.Padding(2)
        Me.GaugeContainer17.Name = "GaugeContainer17"
        Me.GaugeContainer17.Size = New System.Drawing.Size(65, 63)
        '
        'StateIndicator7
        '
        StateIndicator7.Location.X = 22.0!
        StateIndicator7.Location.Y = 47.0!
        StateIndicator7.Name = "StateIndicator1"
        StateIndicator7.Parent = "CircularGauges.Default"
        StateIndicator7.Size.Height = 12.0!
        StateIndicator7.Size.Width = 24.0!
        State32.Name = "State1"
        State32.StartValue = 20.0R
        StateIndicator7.States.Add(State32)
        Me.GaugeContainer17.StateIndicators.Add(StateIndicator7)
        Me.GaugeContainer17.TabIndex = 65
        Me.ToolTip1.SetToolTip(Me.GaugeContainer17, "Double Click to change the Gauge Face")
        InputValue32.Name = "Default"
        Me.GaugeContainer17.Values.Add(InputValue32)
        '
        'GaugeContainer18
        '
        Me.GaugeContainer18.BackColor = System.Drawing.Color.Transparent
        Me.GaugeContainer18.BackFrame.FrameShape = Dundas.Gauges.WinControl.BackFrameShape.Circular
        Me.GaugeContainer18.BackFrame.FrameStyle = Dundas.Gauges.WinControl.BackFrameStyle.Simple
        CircularGauge32.BackFrame.BackColor = System.Drawing.Color.FromArgb(CType(CType(234, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(245, Byte), Integer))
        CircularGauge32.BackFrame.FrameColor = System.Drawing.Color.FromArgb(CType(CType(241, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(249, Byte), Integer))
        CircularGauge32.BackFrame.FrameGradientEndColor = System.Drawing.Color.FromArgb(CType(CType(26, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(105, Byte), Integer))
        CircularGauge32.BackFrame.FrameShape = Dundas.Gauges.WinControl.BackFrameShape.Circular_10
        CircularGauge32.BackFrame.FrameStyle = Dundas.Gauges.WinControl.BackFrameStyle.Edged
        CircularGauge32.Location.X = 0.0!
        CircularGauge32.Location.Y = 0.0!
        CircularGauge32.Name = "Default"
        CircularGauge32.PivotPoint.X = 50.0!
        CircularGauge32.PivotPoint.Y = 50.0!
        CircularPointer32.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        CircularPointer32.CapFillColor = System.Drawing.Color.FromArgb(CType(CType(241, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(249, Byte), Integer))
        CircularPointer32.CapFillGradientEndColor = System.Drawing.Color.FromArgb(CType(CType(177, Byte), Integer), CType(CType(203, Byte), Integer), CType(CType(234, Byte), Integer))
        CircularPointer32.CapVisible = False
        CircularPointer32.CapWidth = 20.0!
        CircularPointer32.Name = "Default"
        CircularGauge32.Pointers.Add(CircularPointer32)
        CircularScale32.BorderColor = System.Drawing.Color.Transparent
        CircularScale32.FillColor = System.Drawing.Color.Transparent
        CircularScale32.FillGradientEndColor = System.Drawing.Color.Transparent
        CircularScale32.MajorTickMark.BorderColor = System.Drawing.Color.Transparent
        CircularScale32.MajorTickMark.FillColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(26, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(105, Byte), Integer))
        CircularScale32.MajorTickMark.Width = 4.0!
        CircularScale32.MinorTickMark.BorderColor = System.Drawing.Color.Transparent
        CircularScale32.MinorTickMark.FillColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(26, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(105, Byte), Integer))
        CircularScale32.MinorTickMark.Width = 2.0!
        CircularScale32.Name = "Default"
        CircularScale32.Width = 1.0!
        CircularGauge32.Scales.Add(CircularScale32)
        CircularGauge32.Size.Height = 100.0!
        CircularGauge32.Size.Width = 100.0!
        Me.GaugeContainer18.CircularGauges.Add(CircularGauge32)
        Me.GaugeContainer18.InternalBackgroundPaint = False
        Me.GaugeContainer18.Location = New System.Drawing.Point(137, 50)
        Me.GaugeContainer18.Margin = New System.Windows.Forms.Padding(2)
        Me.GaugeContainer18.Name = "GaugeContainer18"
        Me.GaugeContainer18.Size = New System.Drawing.Size(65, 63)
        '
        'StateIndicator8
        '
        StateIndicator8.Location.X = 22.0!
        StateIndicator8.Location.Y = 47.0!
        StateIndicator8.Name = "StateIndicator1"
        StateIndicator8.Parent = "CircularGauges.Default"
        StateIndicator8.Size.Height = 12.0!
        StateIndicator8.Size.Width = 24.0!
        State33.Name = "State1"
        State33.StartValue = 20.0R
        StateIndicator8.States.Add(State33)
        Me.GaugeContainer18.StateIndicators.Add(StateIndicator8)
        Me.GaugeContainer18.TabIndex = 64
        Me.ToolTip1.SetToolTip(Me.GaugeContainer18, "Double Click to change the Gauge Face")
        InputValue33.Name = "Default"
        Me.GaugeContainer18.Values.Add(InputValue33)
        Me.GaugeContainer18.Visible = False
        '
        'GaugeContainer19
        '
        Me.GaugeContainer19.BackColor = System.Drawing.Color.Transparent
        Me.GaugeContainer19.BackFrame.BackColor = System.Drawing.Color.Gold
        Me.GaugeContainer19.BackFrame.BackGradientType = Dundas.Gauges.WinControl.GradientType.None
        Me.GaugeContainer19.BackFrame.FrameColor = System.Drawing.Color.DimGray
        Me.GaugeContainer19.BackFrame.FrameGradientEndColor = System.Drawing.Color.Black
        Me.GaugeContainer19.BackFrame.FrameShape = Dundas.Gauges.WinControl.BackFrameShape.Circular
        Me.GaugeContainer19.BackFrame.FrameStyle = Dundas.Gauges.WinControl.BackFrameStyle.Simple
        Me.GaugeContainer19.BackFrame.FrameWidth = 2.0!
        CircularGauge33.BackFrame.BackColor = System.Drawing.Color.Gold
        CircularGauge33.BackFrame.BackGradientType = Dundas.Gauges.WinControl.GradientType.None
        CircularGauge33.BackFrame.FrameColor = System.Drawing.Color.DimGray
        CircularGauge33.BackFrame.FrameGradientEndColor = System.Drawing.Color.Black
        CircularGauge33.BackFrame.FrameShape = Dundas.Gauges.WinControl.BackFrameShape.Circular_10
        CircularGauge33.BackFrame.FrameStyle = Dundas.Gauges.WinControl.BackFrameStyle.Edged
        CircularGauge33.BackFrame.FrameWidth = 4.0!
        CircularGauge33.Location.X = 0.0!
        CircularGauge33.Location.Y = 0.0!
        CircularGauge33.Name = "Default"
        CircularGauge33.PivotPoint.X = 50.0!
        CircularGauge33.PivotPoint.Y = 50.0!
        CircularPointer33.CapWidth = 20.0!
        CircularPointer33.FillGradientType = Dundas.Gauges.WinControl.GradientType.None
        CircularPointer33.Name = "Default"
        CircularPointer33.NeedleStyle = Dundas.Gauges.WinControl.NeedleStyle.Tapered
        CircularGauge33.Pointers.Add(CircularPointer33)
        CircularScale33.BorderColor = System.Drawing.Color.White
        CircularScale33.FillColor = System.Drawing.Color.Black
        CircularScale33.MajorTickMark.BorderWidth = 0
        CircularScale33.MajorTickMark.FillColor = System.Drawing.Color.Black
        CircularScale33.MajorTickMark.Shape = Dundas.Gauges.WinControl.MarkerStyle.Triangle
        CircularScale33.MajorTickMark.Width = 4.0!
        CircularScale33.MinorTickMark.BorderWidth = 0
        CircularScale33.MinorTickMark.FillColor = System.Drawing.Color.Black
        CircularScale33.MinorTickMark.Width = 2.0!
        CircularScale33.Name = "Default"
        CircularScale33.Width = 3.0!
        CircularGauge33.Scales.Add(CircularScale33)
        CircularGauge33.Size.Height = 100.0!
        CircularGauge33.Size.Width = 100.0!
        Me.GaugeContainer19.CircularGauges.Add(CircularGauge33)
        Me.GaugeContainer19.InternalBackgroundPaint = False
        Me.GaugeContainer19.Location = New System.Drawing.Point(211, 50)
        Me.GaugeContainer19.Margin = New System.Windows.Forms.Padding(2)
        Me.GaugeContainer19.Name = "GaugeContainer19"
        Me.GaugeContainer19.Size = New System.Drawing.Size(65, 63)
        '
        'StateIndicator18
        '
        StateIndicator18.BorderWidth = 2
        StateIndicator18.Location.X = 22.0!
        StateIndicator18.Location.Y = 47.0!
        StateIndicator18.Name = "StateIndicator1"
        StateIndicator18.Parent = "CircularGauges.Default"
        StateIndicator18.Size.Height = 12.0!
        StateIndicator18.Size.Width = 24.0!
        State34.Name = "State1"
        State34.StartValue = 20.0R
        StateIndicator18.States.Add(State34)
        Me.GaugeContainer19.StateIndicators.Add(StateIndicator18)
        Me.GaugeContainer19.TabIndex = 63
        Me.ToolTip1.SetToolTip(Me.GaugeContainer19, "Double Click to change the Gauge Face")
        InputValue34.Name = "Default"
        Me.GaugeContainer19.Values.Add(InputValue34)
        Me.GaugeContainer19.Visible = False
        '
        'GaugeContainer20
        '
        Me.GaugeContainer20.BackColor = System.Drawing.Color.Transparent
        Me.GaugeContainer20.BackFrame.BackColor = System.Drawing.Color.Olive
        Me.GaugeContainer20.BackFrame.BackGradientType = Dundas.Gauges.WinControl.GradientType.None
        Me.GaugeContainer20.BackFrame.BorderWidth = 1
        Me.GaugeContainer20.BackFrame.FrameShape = Dundas.Gauges.WinControl.BackFrameShape.Circular
        Me.GaugeContainer20.BackFrame.FrameStyle = Dundas.Gauges.WinControl.BackFrameStyle.Simple
        Me.GaugeContainer20.BackFrame.FrameWidth = 0.0!
        CircularGauge34.BackFrame.BackColor = System.Drawing.Color.Olive
        CircularGauge34.BackFrame.BackGradientType = Dundas.Gauges.WinControl.GradientType.None
        CircularGauge34.BackFrame.BorderWidth = 1
        CircularGauge34.BackFrame.FrameShape = Dundas.Gauges.WinControl.BackFrameShape.Circular_10
        CircularGauge34.BackFrame.FrameStyle = Dundas.Gauges.WinControl.BackFrameStyle.Thick
        CircularGauge34.BackFrame.FrameWidth = 0.0!
        CircularGauge34.Location.X = 0.0!
        CircularGauge34.Location.Y = 0.0!
        CircularGauge34.Name = "Default"
        CircularGauge34.PivotPoint.X = 50.0!
        CircularGauge34.PivotPoint.Y = 50.0!
        CircularPointer34.BorderWidth = 0
        CircularPointer34.CapVisible = False
        CircularPointer34.CapWidth = 30.0!
        CircularPointer34.FillColor = System.Drawing.Color.Black
        CircularPointer34.FillGradientType = Dundas.Gauges.WinControl.GradientType.None
        CircularPointer34.Name = "Default"
        CircularPointer34.NeedleStyle = Dundas.Gauges.WinControl.NeedleStyle.Tapered
        CircularPointer34.ShadowOffset = 0.0!
        CircularGauge34.Pointers.Add(CircularPointer34)
        CircularScale34.FillColor = System.Drawing.Color.Black
        CircularScale34.MajorTickMark.BorderWidth = 0
        CircularScale34.MajorTickMark.FillColor = System.Drawing.Color.Black
        CircularScale34.MajorTickMark.Shape = Dundas.Gauges.WinControl.MarkerStyle.Triangle
        CircularScale34.MajorTickMark.Width = 2.0!
        CircularScale34.MinorTickMark.BorderWidth = 0
        CircularScale34.MinorTickMark.FillColor = System.Drawing.Color.Black
        CircularScale34.MinorTickMark.Width = 1.5!
        CircularScale34.Name = "Default"
        CircularScale34.ShadowOffset = 0.0!
        CircularScale34.Width = 1.0!
        CircularGauge34.Scales.Add(CircularScale34)
        CircularGauge34.Size.Height = 100.0!
        CircularGauge34.Size.Width = 100.0!
        Me.GaugeContainer20.CircularGauges.Add(CircularGauge34)
        Me.GaugeContainer20.InternalBackgroundPaint = False
        Me.GaugeContainer20.Location = New System.Drawing.Point(167, 50)
        Me.GaugeContainer20.Margin = New System.Windows.Forms.Padding(2)
        Me.GaugeContainer20.Name = "GaugeContainer20"
        Me.GaugeContainer20.Size = New System.Drawing.Size(65, 63)
        '
        'StateIndicator19
        '
        StateIndicator19.BorderWidth = 2
        StateIndicator19.Location.X = 22.0!
        StateIndicator19.Location.Y = 47.0!
        StateIndicator19.Name = "StateIndicator1"
        StateIndicator19.Parent = "CircularGauges.Default"
        StateIndicator19.ShadowOffset = 0.0!
        StateIndicator19.Size.Height = 12.0!
        StateIndicator19.Size.Width = 24.0!
        State35.Name = "State1"
        State35.StartValue = 20.0R
        StateIndicator19.States.Add(State35)
        Me.GaugeContainer20.StateIndicators.Add(StateIndicator19)
        Me.GaugeContainer20.TabIndex = 62
        Me.ToolTip1.SetToolTip(Me.GaugeContainer20, "Double Click to change the Gauge Face")
        InputValue35.Name = "Default"
        Me.GaugeContainer20.Values.Add(InputValue35)
        Me.GaugeContainer20.Visible = False
        '
        'GaugeContainer21
        '
        Me.GaugeContainer21.BackColor = System.Drawing.Color.Transparent
        Me.GaugeContainer21.BackFrame.BackColor = System.Drawing.Color.LightGray
        Me.GaugeContainer21.BackFrame.BackGradientEndColor = System.Drawing.Color.White
        Me.GaugeContainer21.BackFrame.BackGradientType = Dundas.Gauges.WinControl.GradientType.Center
        Me.GaugeContainer21.BackFrame.BorderWidth = 1
        Me.GaugeContainer21.BackFrame.FrameGradientEndColor = System.Drawing.Color.Black
        Me.GaugeContainer21.BackFrame.FrameGradientType = Dundas.Gauges.WinControl.GradientType.TopBottom
        Me.GaugeContainer21.BackFrame.FrameShape = Dundas.Gauges.WinControl.BackFrameShape.Circular
        Me.GaugeContainer21.BackFrame.FrameStyle = Dundas.Gauges.WinControl.BackFrameStyle.Simple
        CircularGauge35.BackFrame.BackColor = System.Drawing.Color.LightGray
        CircularGauge35.BackFrame.BackGradientEndColor = System.Drawing.Color.White
        CircularGauge35.BackFrame.BackGradientType = Dundas.Gauges.WinControl.GradientType.Center
        CircularGauge35.BackFrame.BorderWidth = 1
        CircularGauge35.BackFrame.FrameGradientEndColor = System.Drawing.Color.Black
        CircularGauge35.BackFrame.FrameGradientType = Dundas.Gauges.WinControl.GradientType.TopBottom
        CircularGauge35.BackFrame.FrameShape = Dundas.Gauges.WinControl.BackFrameShape.Circular_10
        CircularGauge35.BackFrame.FrameStyle = Dundas.Gauges.WinControl.BackFrameStyle.Edged
        CircularGauge35.Location.X = 0.0!
        CircularGauge35.Location.Y = 0.0!
        CircularGauge35.Name = "Default"
        CircularGauge35.PivotPoint.X = 50.0!
        CircularGauge35.PivotPoint.Y = 50.0!
        CircularPointer35.CapFillColor = System.Drawing.Color.White
        CircularPointer35.CapFillGradientEndColor = System.Drawing.Color.Silver
        CircularPointer35.CapFillGradientType = Dundas.Gauges.WinControl.GradientType.TopBottom
        CircularPointer35.CapVisible = False
        CircularPointer35.CapWidth = 20.0!
        CircularPointer35.FillColor = System.Drawing.Color.Red
        CircularPointer35.FillGradientEndColor = System.Drawing.Color.White
        CircularPointer35.Name = "Default"
        CircularPointer35.NeedleStyle = Dundas.Gauges.WinControl.NeedleStyle.Tapered
        CircularGauge35.Pointers.Add(CircularPointer35)
        CircularScale35.BorderWidth = 1
        CircularScale35.FillColor = System.Drawing.Color.Black
        CircularScale35.FillGradientType = Dundas.Gauges.WinControl.GradientType.TopBottom
        CircularScale35.MajorTickMark.FillColor = System.Drawing.Color.Black
        CircularScale35.MajorTickMark.Shape = Dundas.Gauges.WinControl.MarkerStyle.Rectangle
        CircularScale35.MajorTickMark.Width = 4.0!
        CircularScale35.MinorTickMark.Width = 2.0!
        CircularScale35.Name = "Default"
        CircularScale35.Width = 1.0!
        CircularGauge35.Scales.Add(CircularScale35)
        CircularGauge35.Size.Height = 100.0!
        CircularGauge35.Size.Width = 100.0!
        Me.GaugeContainer21.CircularGauges.Add(CircularGauge35)
        Me.GaugeContainer21.InternalBackgroundPaint = False
        Me.GaugeContainer21.Location = New System.Drawing.Point(167, 35)
        Me.GaugeContainer21.Margin = New System.Windows.Forms.Padding(2)
        Me.GaugeContainer21.Name = "GaugeContainer21"
        Me.GaugeContainer21.Size = New System.Drawing.Size(65, 63)
        '
        'StateIndicator20
        '
        StateIndicator20.BorderWidth = 1
        StateIndicator20.Location.X = 22.0!
        StateIndicator20.Location.Y = 47.0!
        StateIndicator20.Name = "StateIndicator1"
        StateIndicator20.Parent = "CircularGauges.Default"
        StateIndicator20.Size.Height = 12.0!
        StateIndicator20.Size.Width = 24.0!
        State36.Name = "State1"
        State36.StartValue = 20.0R
        StateIndicator20.States.Add(State36)
        Me.GaugeContainer21.StateIndicators.Add(StateIndicator20)
        Me.GaugeContainer21.TabIndex = 61
        Me.ToolTip1.SetToolTip(Me.GaugeContainer21, "Double Click to change the Gauge Face")
        InputValue36.Name = "Default"
        Me.GaugeContainer21.Values.Add(InputValue36)
        Me.GaugeContainer21.Visible = False
        '
        'GaugeContainer14
        '
        Me.GaugeContainer14.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.GaugeContainer14.BackColor = System.Drawing.Color.Transparent
        Me.GaugeContainer14.BackFrame.FrameShape = Dundas.Gauges.WinControl.BackFrameShape.Circular
        Me.GaugeContainer14.BackFrame.FrameStyle = Dundas.Gauges.WinControl.BackFrameStyle.Simple
        CircularGauge36.BackFrame.FrameShape = Dundas.Gauges.WinControl.BackFrameShape.Circular_10
        CircularGauge36.BackFrame.FrameStyle = Dundas.Gauges.WinControl.BackFrameStyle.Thick
        CircularGauge36.Location.X = 0.0!
        CircularGauge36.Location.Y = 0.0!
        CircularGauge36.Name = "Default"
        CircularGauge36.PivotPoint.X = 50.0!
        CircularGauge36.PivotPoint.Y = 50.0!
        CircularPointer36.CapWidth = 30.0!
        CircularPointer36.Name = "Default"
        CircularGauge36.Pointers.Add(CircularPointer36)
        CircularScale36.FillColor = System.Drawing.Color.White
        CircularScale36.MajorTickMark.Width = 2.0!
        CircularScale36.MinorTickMark.Width = 1.5!
        CircularScale36.Name = "Default"
        CircularScale36.Width = 0.0!
        CircularGauge36.Scales.Add(CircularScale36)
        CircularGauge36.Size.Height = 100.0!
        CircularGauge36.Size.Width = 100.0!
        Me.GaugeContainer14.CircularGauges.Add(CircularGauge36)
        Me.GaugeContainer14.InternalBackgroundPaint = False
        Me.GaugeContainer14.Location = New System.Drawing.Point(4, 2)
        Me.GaugeContainer14.Margin = New System.Windows.Forms.Padding(2)
        Me.GaugeContainer14.Name = "GaugeContainer14"
        Me.GaugeContainer14.Size = New System.Drawing.Size(250, 220)
        '
        'StateIndicator21
        '
        StateIndicator21.Location.X = 22.0!
        StateIndicator21.Location.Y = 47.0!
        StateIndicator21.Name = "StateIndicator1"
        StateIndicator21.Parent = "CircularGauges.Default"
        StateIndicator21.Size.Height = 12.0!
        StateIndicator21.Size.Width = 24.0!
        State37.FillColor = System.Drawing.Color.Orange
        State37.Name = "State1"
        StateIndicator21.States.Add(State37)
        Me.GaugeContainer14.StateIndicators.Add(StateIndicator21)
        Me.GaugeContainer14.TabIndex = 58
        Me.ToolTip1.SetToolTip(Me.GaugeContainer14, "Double Click to change the Gauge Face")
        InputValue37.Name = "Default"
        Me.GaugeContainer14.Values.Add(InputValue37)
        '
        'GaugeContainer23
        '
        Me.GaugeContainer23.BackColor = System.Drawing.Color.Transparent
        Me.GaugeContainer23.BackFrame.BackColor = System.Drawing.Color.White
        Me.GaugeContainer23.BackFrame.BackGradientEndColor = System.Drawing.Color.FromArgb(CType(CType(26, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(105, Byte), Integer))
        Me.GaugeContainer23.BackFrame.BackGradientType = Dundas.Gauges.WinControl.GradientType.None
        Me.GaugeContainer23.BackFrame.FrameGradientEndColor = System.Drawing.Color.DimGray
        Me.GaugeContainer23.BackFrame.FrameGradientType = Dundas.Gauges.WinControl.GradientType.None
        Me.GaugeContainer23.BackFrame.FrameShape = Dundas.Gauges.WinControl.BackFrameShape.Circular
        Me.GaugeContainer23.BackFrame.FrameStyle = Dundas.Gauges.WinControl.BackFrameStyle.Simple
        Me.GaugeContainer23.BackFrame.FrameWidth = 2.0!
        CircularGauge37.BackFrame.BackColor = System.Drawing.Color.White
        CircularGauge37.BackFrame.BackGradientEndColor = System.Drawing.Color.FromArgb(CType(CType(26, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(105, Byte), Integer))
        CircularGauge37.BackFrame.BackGradientType = Dundas.Gauges.WinControl.GradientType.None
        CircularGauge37.BackFrame.BorderColor = System.Drawing.Color.White
        CircularGauge37.BackFrame.FrameGradientEndColor = System.Drawing.Color.DimGray
        CircularGauge37.BackFrame.FrameGradientType = Dundas.Gauges.WinControl.GradientType.None
        CircularGauge37.BackFrame.FrameShape = Dundas.Gauges.WinControl.BackFrameShape.Circular_10
        CircularGauge37.BackFrame.FrameStyle = Dundas.Gauges.WinControl.BackFrameStyle.Edged
        CircularGauge37.BackFrame.FrameWidth = 2.0!
        CircularGauge37.Location.X = 0.0!
        CircularGauge37.Location.Y = 0.0!
        CircularGauge37.Name = "Default"
        CircularGauge37.PivotPoint.X = 50.0!
        CircularGauge37.PivotPoint.Y = 50.0!
        CircularPointer37.BorderWidth = 0
        CircularPointer37.CapFillColor = System.Drawing.Color.Silver
        CircularPointer37.CapFillGradientType = Dundas.Gauges.WinControl.GradientType.None
        CircularPointer37.CapWidth = 30.0!
        CircularPointer37.FillColor = System.Drawing.Color.Black
        CircularPointer37.FillGradientType = Dundas.Gauges.WinControl.GradientType.None
        CircularPointer37.Name = "Default"
        CircularPointer37.NeedleStyle = Dundas.Gauges.WinControl.NeedleStyle.Tapered
        CircularPointer37.ShadowOffset = 0.0!
        CircularGauge37.Pointers.Add(CircularPointer37)
        CircularScale37.BorderColor = System.Drawing.Color.White
        CircularScale37.BorderWidth = 1
        CircularScale37.FillColor = System.Drawing.Color.Black
        CircularScale37.MajorTickMark.BorderWidth = 0
        CircularScale37.MajorTickMark.FillColor = System.Drawing.Color.Black
        CircularScale37.MajorTickMark.Shape = Dundas.Gauges.WinControl.MarkerStyle.Triangle
        CircularScale37.MajorTickMark.Width = 2.0!
        CircularScale37.MinorTickMark.BorderWidth = 0
        CircularScale37.MinorTickMark.FillColor = System.Drawing.Color.Black
        CircularScale37.MinorTickMark.Width = 1.5!
        CircularScale37.Name = "Default"
        CircularScale37.ShadowOffset = 0.0!
        CircularScale37.Width = 0.0!
        CircularGauge37.Scales.Add(CircularScale37)
        CircularGauge37.Size.Height = 100.0!
        CircularGauge37.Size.Width = 100.0!
        Me.GaugeContainer23.CircularGauges.Add(CircularGauge37)
        Me.GaugeContainer23.InternalBackgroundPaint = False
        Me.GaugeContainer23.Location = New System.Drawing.Point(191, 50)
        Me.GaugeContainer23.Margin = New System.Windows.Forms.Padding(2)
        Me.GaugeContainer23.Name = "GaugeContainer23"
        Me.GaugeContainer23.Size = New System.Drawing.Size(65, 63)
        '
        'StateIndicator22
        '
        StateIndicator22.BorderWidth = 2
        StateIndicator22.Location.X = 22.0!
        StateIndicator22.Location.Y = 47.0!
        StateIndicator22.Name = "StateIndicator1"
        StateIndicator22.Parent = "CircularGauges.Default"
        StateIndicator22.ShadowOffset = 0.0!
        StateIndicator22.Size.Height = 12.0!
        StateIndicator22.Size.Width = 24.0!
        State39.Name = "State1"
        State39.StartValue = 20.0R
        StateIndicator22.States.Add(State39)
        Me.GaugeContainer23.StateIndicators.Add(StateIndicator22)
        Me.GaugeContainer23.TabIndex = 60
        Me.ToolTip1.SetToolTip(Me.GaugeContainer23, "Double Click to change the Gauge Face")
        InputValue39.Name = "Default"
        Me.GaugeContainer23.Values.Add(InputValue39)
        '
        'GaugeContainer24
        '
        Me.GaugeContainer24.BackColor = System.Drawing.Color.Transparent
        Me.GaugeContainer24.BackFrame.BackColor = System.Drawing.Color.Black
        Me.GaugeContainer24.BackFrame.BackGradientEndColor = System.Drawing.Color.FromArgb(CType(CType(126, Byte), Integer), CType(CType(126, Byte), Integer), CType(CType(126, Byte), Integer))
        Me.GaugeContainer24.BackFrame.BackGradientType = Dundas.Gauges.WinControl.GradientType.TopBottom
        Me.GaugeContainer24.BackFrame.FrameColor = System.Drawing.Color.Gray
        Me.GaugeContainer24.BackFrame.FrameGradientEndColor = System.Drawing.Color.Black
        Me.GaugeContainer24.BackFrame.FrameShape = Dundas.Gauges.WinControl.BackFrameShape.Circular
        Me.GaugeContainer24.BackFrame.FrameStyle = Dundas.Gauges.WinControl.BackFrameStyle.Simple
        Me.GaugeContainer24.BackFrame.FrameWidth = 5.0!
        CircularGauge39.BackFrame.BackColor = System.Drawing.Color.Black
        CircularGauge39.BackFrame.BackGradientEndColor = System.Drawing.Color.FromArgb(CType(CType(126, Byte), Integer), CType(CType(126, Byte), Integer), CType(CType(126, Byte), Integer))
        CircularGauge39.BackFrame.BackGradientType = Dundas.Gauges.WinControl.GradientType.TopBottom
        CircularGauge39.BackFrame.FrameColor = System.Drawing.Color.Gray
        CircularGauge39.BackFrame.FrameGradientEndColor = System.Drawing.Color.Black
        CircularGauge39.BackFrame.FrameShape = Dundas.Gauges.WinControl.BackFrameShape.Circular_10
        CircularGauge39.BackFrame.FrameStyle = Dundas.Gauges.WinControl.BackFrameStyle.Edged
        CircularGauge39.BackFrame.FrameWidth = 10.0!
        CircularGauge39.Location.X = 0.0!
        CircularGauge39.Location.Y = 0.0!
        CircularGauge39.Name = "Default"
        CircularGauge39.PivotPoint.X = 50.0!
        CircularGauge39.PivotPoint.Y = 50.0!
        CircularPointer39.CapWidth = 30.0!
        CircularPointer39.FillColor = System.Drawing.Color.Red
        CircularPointer39.FillGradientEndColor = System.Drawing.Color.White
        CircularPointer39.Name = "Default"
        CircularPointer39.NeedleStyle = Dundas.Gauges.WinControl.NeedleStyle.TaperedWithRoundedPoint
        CircularGauge39.Pointers.Add(CircularPointer39)
        CircularRange35.FillColor = System.Drawing.Color.Red
        CircularRange35.FillGradientType = Dundas.Gauges.WinControl.RangeGradientType.None
        CircularRange35.Name = "Range1"
        CircularGauge39.Ranges.Add(CircularRange35)
        CircularScale39.BorderWidth = 1
        CircularScale39.FillColor = System.Drawing.Color.Transparent
        CircularScale39.FillGradientEndColor = System.Drawing.Color.Black
        CircularScale39.FillGradientType = Dundas.Gauges.WinControl.GradientType.TopBottom
        CircularScale39.LabelStyle.TextColor = System.Drawing.Color.White
        CircularScale39.MajorTickMark.Shape = Dundas.Gauges.WinControl.MarkerStyle.Triangle
        CircularScale39.MajorTickMark.Width = 4.0!
        CircularScale39.Name = "Default"
        CircularScale39.Width = 0.0!
        CircularGauge39.Scales.Add(CircularScale39)
        CircularGauge39.Size.Height = 100.0!
        CircularGauge39.Size.Width = 100.0!
        Me.GaugeContainer24.CircularGauges.Add(CircularGauge39)
        Me.GaugeContainer24.InternalBackgroundPaint = False
        Me.GaugeContainer24.Location = New System.Drawing.Point(95, 70)
        Me.GaugeContainer24.Margin = New System.Windows.Forms.Padding(2)
        Me.GaugeContainer24.Name = "GaugeContainer24"
        Me.GaugeContainer24.Size = New System.Drawing.Size(65, 63)
        '
        'StateIndicator23
        '
        StateIndicator23.BorderWidth = 2
        StateIndicator23.Location.X = 20.0!
        StateIndicator23.Location.Y = 47.0!
        StateIndicator23.Name = "StateIndicator1"
        StateIndicator23.Parent = ""
        StateIndicator23.Size.Height = 12.0!
        StateIndicator23.Size.Width = 24.0!
        State40.Name = "State1"
        StateIndicator23.States.Add(State40)
        Me.GaugeContainer24.StateIndicators.Add(StateIndicator23)
        Me.GaugeContainer24.TabIndex = 59
        Me.ToolTip1.SetToolTip(Me.GaugeContainer24, "Double Click to change the Gauge Face")
        InputValue40.Name = "Default"
        Me.GaugeContainer24.Values.Add(InputValue40)
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuSelectAsDefault, Me.mnuGlassEffect})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.ShowCheckMargin = True
        Me.ContextMenuStrip1.ShowImageMargin = False
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(249, 48)
        '
        'mnuSelectAsDefault
        '
        Me.mnuSelectAsDefault.Name = "mnuSelectAsDefault"
        Me.mnuSelectAsDefault.Size = New System.Drawing.Size(248, 22)
        Me.mnuSelectAsDefault.Text = "&Select Gauge Face As Default"
        '
        'mnuGlassEffect
        '
        Me.mnuGlassEffect.Name = "mnuGlassEffect"
        Me.mnuGlassEffect.Size = New System.Drawing.Size(248, 22)
        Me.mnuGlassEffect.Text = "Uninitialized Text"
        '
        'grpIORate
        '
        Me.grpIORate.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.tlpDiskUse.SetColumnSpan(Me.grpIORate, 3)
        Me.grpIORate.Controls.Add(Me.GaugeContainer14)
        Me.grpIORate.Controls.Add(Me.GaugeContainer34)
        Me.grpIORate.Controls.Add(Me.GaugeContainer15)
        Me.grpIORate.Controls.Add(Me.GaugeContainer16)
        Me.grpIORate.Controls.Add(Me.GaugeContainer17)
        Me.grpIORate.Controls.Add(Me.GaugeContainer18)
        Me.grpIORate.Controls.Add(Me.GaugeContainer19)
        Me.grpIORate.Controls.Add(Me.GaugeContainer20)
        Me.grpIORate.Controls.Add(Me.GaugeContainer21)
        Me.grpIORate.Controls.Add(Me.GaugeContainer23)
        Me.grpIORate.Controls.Add(Me.GaugeContainer24)
        Me.grpIORate.Location = New System.Drawing.Point(260, 2)
        Me.grpIORate.Margin = New System.Windows.Forms.Padding(2)
        Me.grpIORate.Name = "grpIORate"
        Me.grpIORate.Padding = New System.Windows.Forms.Padding(2)
        Me.tlpDiskUse.SetRowSpan(Me.grpIORate, 3)
        Me.grpIORate.Size = New System.Drawing.Size(254, 224)
        Me.grpIORate.TabIndex = 31
        Me.grpIORate.TabStop = False
        Me.grpIORate.Tag = "The Group box is here just to hold the gauges"
        '
        'grpProcUtil
        '
        Me.grpProcUtil.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.tlpDiskUse.SetColumnSpan(Me.grpProcUtil, 3)
        Me.grpProcUtil.Controls.Add(Me.GaugeContainer10)
        Me.grpProcUtil.Controls.Add(Me.GaugeContainer5)
        Me.grpProcUtil.Controls.Add(Me.GaugeContainer13)
        Me.grpProcUtil.Controls.Add(Me.GaugeContainer12)
        Me.grpProcUtil.Controls.Add(Me.GaugeContainer11)
        Me.grpProcUtil.Controls.Add(Me.GaugeContainer4)
        Me.grpProcUtil.Controls.Add(Me.GaugeContainer9)
        Me.grpProcUtil.Controls.Add(Me.GaugeContainer6)
        Me.grpProcUtil.Controls.Add(Me.GaugeContainer7)
        Me.grpProcUtil.Controls.Add(Me.GaugeContainer8)
        Me.grpProcUtil.Controls.Add(Me.GaugeContainer1)
        Me.grpProcUtil.Controls.Add(Me.GaugeContainer3)
        Me.grpProcUtil.Controls.Add(Me.GaugeContainer2)
        Me.grpProcUtil.Location = New System.Drawing.Point(2, 2)
        Me.grpProcUtil.Margin = New System.Windows.Forms.Padding(2)
        Me.grpProcUtil.Name = "grpProcUtil"
        Me.grpProcUtil.Padding = New System.Windows.Forms.Padding(2)
        Me.tlpDiskUse.SetRowSpan(Me.grpProcUtil, 3)
        Me.grpProcUtil.Size = New System.Drawing.Size(254, 224)
        Me.grpProcUtil.TabIndex = 26
        Me.grpProcUtil.TabStop = False
        Me.grpProcUtil.Tag = "The Group box is here just to hold the gauges"
        '
        'GaugeContainer4
        '
        Me.GaugeContainer4.BackColor = System.Drawing.Color.Transparent
        Me.GaugeContainer4.BackFrame.BackColor = System.Drawing.Color.Black
        Me.GaugeContainer4.BackFrame.BackGradientEndColor = System.Drawing.Color.FromArgb(CType(CType(26, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(105, Byte), Integer))
        Me.GaugeContainer4.BackFrame.BackGradientType = Dundas.Gauges.WinControl.GradientType.None
        Me.GaugeContainer4.BackFrame.FrameColor = System.Drawing.Color.DarkGray
        Me.GaugeContainer4.BackFrame.FrameGradientType = Dundas.Gauges.WinControl.GradientType.None
        Me.GaugeContainer4.BackFrame.FrameShape = Dundas.Gauges.WinControl.BackFrameShape.Circular
        Me.GaugeContainer4.BackFrame.FrameStyle = Dundas.Gauges.WinControl.BackFrameStyle.Simple
        Me.GaugeContainer4.BackFrame.FrameWidth = 2.0!
        CircularGauge38.BackFrame.BackColor = System.Drawing.Color.Black
        CircularGauge38.BackFrame.BackGradientEndColor = System.Drawing.Color.FromArgb(CType(CType(26, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(105, Byte), Integer))
        CircularGauge38.BackFrame.BackGradientType = Dundas.Gauges.WinControl.GradientType.None
        CircularGauge38.BackFrame.FrameColor = System.Drawing.Color.DarkGray
        CircularGauge38.BackFrame.FrameGradientType = Dundas.Gauges.WinControl.GradientType.None
        CircularGauge38.BackFrame.FrameShape = Dundas.Gauges.WinControl.BackFrameShape.Circular_10
        CircularGauge38.BackFrame.FrameStyle = Dundas.Gauges.WinControl.BackFrameStyle.Thick
        CircularGauge38.BackFrame.FrameWidth = 2.0!
        CircularGauge38.Location.X = 0.0!
        CircularGauge38.Location.Y = 0.0!
        CircularGauge38.Name = "Default"
        CircularGauge38.PivotPoint.X = 50.0!
        CircularGauge38.PivotPoint.Y = 50.0!
        CircularPointer38.BorderWidth = 0
        CircularPointer38.CapFillColor = System.Drawing.Color.Silver
        CircularPointer38.CapFillGradientType = Dundas.Gauges.WinControl.GradientType.None
        CircularPointer38.CapWidth = 30.0!
        CircularPointer38.FillGradientType = Dundas.Gauges.WinControl.GradientType.None
        CircularPointer38.Name = "Default"
        CircularPointer38.NeedleStyle = Dundas.Gauges.WinControl.NeedleStyle.Tapered
        CircularPointer38.ShadowOffset = 0.0!
        CircularGauge38.Pointers.Add(CircularPointer38)
        CircularScale38.BorderColor = System.Drawing.Color.White
        CircularScale38.BorderWidth = 1
        CircularScale38.FillColor = System.Drawing.Color.White
        CircularScale38.LabelStyle.TextColor = System.Drawing.Color.White
        CircularScale38.MajorTickMark.BorderWidth = 0
        CircularScale38.MajorTickMark.FillColor = System.Drawing.Color.White
        CircularScale38.MajorTickMark.Shape = Dundas.Gauges.WinControl.MarkerStyle.Triangle
        CircularScale38.MajorTickMark.Width = 2.0!
        CircularScale38.MinorTickMark.BorderWidth = 0
        CircularScale38.MinorTickMark.FillColor = System.Drawing.Color.White
        CircularScale38.MinorTickMark.Width = 1.5!
        CircularScale38.Name = "Default"
        CircularScale38.ShadowOffset = 0.0!
        CircularScale38.Width = 0.0!
        CircularGauge38.Scales.Add(CircularScale38)
        CircularGauge38.Size.Height = 100.0!
        CircularGauge38.Size.Width = 100.0!
        Me.GaugeContainer4.CircularGauges.Add(CircularGauge38)
        Me.GaugeContainer4.InternalBackgroundPaint = False
        Me.GaugeContainer4.Location = New System.Drawing.Point(176, 54)
        Me.GaugeContainer4.Margin = New System.Windows.Forms.Padding(2)
        Me.GaugeContainer4.Name = "GaugeContainer4"
        Me.GaugeContainer4.Size = New System.Drawing.Size(65, 63)
        '
        'StateIndicator38
        '
        StateIndicator38.BorderWidth = 2
        StateIndicator38.Location.X = 22.0!
        StateIndicator38.Location.Y = 47.0!
        StateIndicator38.Name = "StateIndicator1"
        StateIndicator38.Parent = "CircularGauges.Default"
        StateIndicator38.ShadowOffset = 0.0!
        StateIndicator38.Size.Height = 12.0!
        StateIndicator38.Size.Width = 24.0!
        State38.Name = "State1"
        State38.StartValue = 20.0R
        StateIndicator38.States.Add(State38)
        Me.GaugeContainer4.StateIndicators.Add(StateIndicator38)
        Me.GaugeContainer4.TabIndex = 52
        InputValue38.Name = "Default"
        Me.GaugeContainer4.Values.Add(InputValue38)
        '
        'pctUtilizationGraph
        '
        Me.pctUtilizationGraph.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.pctUtilizationGraph.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.tlpDiskUse.SetColumnSpan(Me.pctUtilizationGraph, 2)
        Me.pctUtilizationGraph.Image = CType(resources.GetObject("pctUtilizationGraph.Image"), System.Drawing.Image)
        Me.pctUtilizationGraph.Location = New System.Drawing.Point(688, 2)
        Me.pctUtilizationGraph.Margin = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.pctUtilizationGraph.Name = "pctUtilizationGraph"
        Me.pctUtilizationGraph.Size = New System.Drawing.Size(181, 74)
        Me.pctUtilizationGraph.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pctUtilizationGraph.TabIndex = 17
        Me.pctUtilizationGraph.TabStop = False
        '
        'pctCoreUse
        '
        Me.pctCoreUse.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.pctCoreUse.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.tlpDiskUse.SetColumnSpan(Me.pctCoreUse, 2)
        Me.pctCoreUse.Image = CType(resources.GetObject("pctCoreUse.Image"), System.Drawing.Image)
        Me.pctCoreUse.Location = New System.Drawing.Point(688, 154)
        Me.pctCoreUse.Margin = New System.Windows.Forms.Padding(0, 2, 0, 0)
    End Sub

End Class
