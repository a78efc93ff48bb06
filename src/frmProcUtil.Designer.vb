<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmProcUtil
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
        Me.components = New System.ComponentModel.Container()
        Dim CircularGauge1 As Dundas.Gauges.WinControl.CircularGauge = New Dundas.Gauges.WinControl.CircularGauge()
        Dim CircularPointer1 As Dundas.Gauges.WinControl.CircularPointer = New Dundas.Gauges.WinControl.CircularPointer()
        Dim CircularRange1 As Dundas.Gauges.WinControl.CircularRange = New Dundas.Gauges.WinControl.CircularRange()
        Dim CircularScale1 As Dundas.Gauges.WinControl.CircularScale = New Dundas.Gauges.WinControl.CircularScale()
        Dim StateIndicator1 As Dundas.Gauges.WinControl.StateIndicator = New Dundas.Gauges.WinControl.StateIndicator()
        Dim State1 As Dundas.Gauges.WinControl.State = New Dundas.Gauges.WinControl.State()
        Dim InputValue1 As Dundas.Gauges.WinControl.InputValue = New Dundas.Gauges.WinControl.InputValue()
        Dim CircularGauge2 As Dundas.Gauges.WinControl.CircularGauge = New Dundas.Gauges.WinControl.CircularGauge()
        Dim CircularPointer2 As Dundas.Gauges.WinControl.CircularPointer = New Dundas.Gauges.WinControl.CircularPointer()
        Dim CircularRange2 As Dundas.Gauges.WinControl.CircularRange = New Dundas.Gauges.WinControl.CircularRange()
        Dim CircularScale2 As Dundas.Gauges.WinControl.CircularScale = New Dundas.Gauges.WinControl.CircularScale()
        Dim InputValue2 As Dundas.Gauges.WinControl.InputValue = New Dundas.Gauges.WinControl.InputValue()
        Dim CircularGauge3 As Dundas.Gauges.WinControl.CircularGauge = New Dundas.Gauges.WinControl.CircularGauge()
        Dim CircularPointer3 As Dundas.Gauges.WinControl.CircularPointer = New Dundas.Gauges.WinControl.CircularPointer()
        Dim CircularRange3 As Dundas.Gauges.WinControl.CircularRange = New Dundas.Gauges.WinControl.CircularRange()
        Dim CircularScale3 As Dundas.Gauges.WinControl.CircularScale = New Dundas.Gauges.WinControl.CircularScale()
        Dim InputValue3 As Dundas.Gauges.WinControl.InputValue = New Dundas.Gauges.WinControl.InputValue()
        Dim CircularGauge4 As Dundas.Gauges.WinControl.CircularGauge = New Dundas.Gauges.WinControl.CircularGauge()
        Dim CircularPointer4 As Dundas.Gauges.WinControl.CircularPointer = New Dundas.Gauges.WinControl.CircularPointer()
        Dim CircularRange4 As Dundas.Gauges.WinControl.CircularRange = New Dundas.Gauges.WinControl.CircularRange()
        Dim CircularScale4 As Dundas.Gauges.WinControl.CircularScale = New Dundas.Gauges.WinControl.CircularScale()
        Dim InputValue4 As Dundas.Gauges.WinControl.InputValue = New Dundas.Gauges.WinControl.InputValue()
        Dim CircularGauge5 As Dundas.Gauges.WinControl.CircularGauge = New Dundas.Gauges.WinControl.CircularGauge()
        Dim CircularPointer5 As Dundas.Gauges.WinControl.CircularPointer = New Dundas.Gauges.WinControl.CircularPointer()
        Dim CircularRange5 As Dundas.Gauges.WinControl.CircularRange = New Dundas.Gauges.WinControl.CircularRange()
        Dim CircularScale5 As Dundas.Gauges.WinControl.CircularScale = New Dundas.Gauges.WinControl.CircularScale()
        Dim InputValue5 As Dundas.Gauges.WinControl.InputValue = New Dundas.Gauges.WinControl.InputValue()
        Dim CircularGauge6 As Dundas.Gauges.WinControl.CircularGauge = New Dundas.Gauges.WinControl.CircularGauge()
        Dim CircularPointer6 As Dundas.Gauges.WinControl.CircularPointer = New Dundas.Gauges.WinControl.CircularPointer()
        Dim CircularRange6 As Dundas.Gauges.WinControl.CircularRange = New Dundas.Gauges.WinControl.CircularRange()
        Dim CircularScale6 As Dundas.Gauges.WinControl.CircularScale = New Dundas.Gauges.WinControl.CircularScale()
        Dim InputValue6 As Dundas.Gauges.WinControl.InputValue = New Dundas.Gauges.WinControl.InputValue()
        Dim CircularGauge7 As Dundas.Gauges.WinControl.CircularGauge = New Dundas.Gauges.WinControl.CircularGauge()
        Dim CircularPointer7 As Dundas.Gauges.WinControl.CircularPointer = New Dundas.Gauges.WinControl.CircularPointer()
        Dim CircularRange7 As Dundas.Gauges.WinControl.CircularRange = New Dundas.Gauges.WinControl.CircularRange()
        Dim CircularScale7 As Dundas.Gauges.WinControl.CircularScale = New Dundas.Gauges.WinControl.CircularScale()
        Dim InputValue7 As Dundas.Gauges.WinControl.InputValue = New Dundas.Gauges.WinControl.InputValue()
        Dim CircularGauge8 As Dundas.Gauges.WinControl.CircularGauge = New Dundas.Gauges.WinControl.CircularGauge()
        Dim CircularPointer8 As Dundas.Gauges.WinControl.CircularPointer = New Dundas.Gauges.WinControl.CircularPointer()
        Dim CircularRange8 As Dundas.Gauges.WinControl.CircularRange = New Dundas.Gauges.WinControl.CircularRange()
        Dim CircularScale8 As Dundas.Gauges.WinControl.CircularScale = New Dundas.Gauges.WinControl.CircularScale()
        Dim InputValue8 As Dundas.Gauges.WinControl.InputValue = New Dundas.Gauges.WinControl.InputValue()
        Dim CircularGauge9 As Dundas.Gauges.WinControl.CircularGauge = New Dundas.Gauges.WinControl.CircularGauge()
        Dim CircularPointer9 As Dundas.Gauges.WinControl.CircularPointer = New Dundas.Gauges.WinControl.CircularPointer()
        Dim CircularRange9 As Dundas.Gauges.WinControl.CircularRange = New Dundas.Gauges.WinControl.CircularRange()
        Dim CircularScale9 As Dundas.Gauges.WinControl.CircularScale = New Dundas.Gauges.WinControl.CircularScale()
        Dim InputValue9 As Dundas.Gauges.WinControl.InputValue = New Dundas.Gauges.WinControl.InputValue()
        Dim CircularGauge10 As Dundas.Gauges.WinControl.CircularGauge = New Dundas.Gauges.WinControl.CircularGauge()
        Dim CircularPointer10 As Dundas.Gauges.WinControl.CircularPointer = New Dundas.Gauges.WinControl.CircularPointer()
        Dim CircularRange10 As Dundas.Gauges.WinControl.CircularRange = New Dundas.Gauges.WinControl.CircularRange()
        Dim CircularScale10 As Dundas.Gauges.WinControl.CircularScale = New Dundas.Gauges.WinControl.CircularScale()
        Dim InputValue10 As Dundas.Gauges.WinControl.InputValue = New Dundas.Gauges.WinControl.InputValue()
        Dim CircularGauge11 As Dundas.Gauges.WinControl.CircularGauge = New Dundas.Gauges.WinControl.CircularGauge()
        Dim CircularPointer11 As Dundas.Gauges.WinControl.CircularPointer = New Dundas.Gauges.WinControl.CircularPointer()
        Dim CircularRange11 As Dundas.Gauges.WinControl.CircularRange = New Dundas.Gauges.WinControl.CircularRange()
        Dim CircularScale11 As Dundas.Gauges.WinControl.CircularScale = New Dundas.Gauges.WinControl.CircularScale()
        Dim InputValue11 As Dundas.Gauges.WinControl.InputValue = New Dundas.Gauges.WinControl.InputValue()
        Dim CircularGauge12 As Dundas.Gauges.WinControl.CircularGauge = New Dundas.Gauges.WinControl.CircularGauge()
        Dim CircularPointer12 As Dundas.Gauges.WinControl.CircularPointer = New Dundas.Gauges.WinControl.CircularPointer()
        Dim CircularRange12 As Dundas.Gauges.WinControl.CircularRange = New Dundas.Gauges.WinControl.CircularRange()
        Dim CircularScale12 As Dundas.Gauges.WinControl.CircularScale = New Dundas.Gauges.WinControl.CircularScale()
        Dim InputValue12 As Dundas.Gauges.WinControl.InputValue = New Dundas.Gauges.WinControl.InputValue()
        Dim CircularGauge13 As Dundas.Gauges.WinControl.CircularGauge = New Dundas.Gauges.WinControl.CircularGauge()
        Dim CircularPointer13 As Dundas.Gauges.WinControl.CircularPointer = New Dundas.Gauges.WinControl.CircularPointer()
        Dim CircularScale13 As Dundas.Gauges.WinControl.CircularScale = New Dundas.Gauges.WinControl.CircularScale()
        Dim StateIndicator2 As Dundas.Gauges.WinControl.StateIndicator = New Dundas.Gauges.WinControl.StateIndicator()
        Dim State2 As Dundas.Gauges.WinControl.State = New Dundas.Gauges.WinControl.State()
        Dim InputValue13 As Dundas.Gauges.WinControl.InputValue = New Dundas.Gauges.WinControl.InputValue()
        Dim CircularGauge14 As Dundas.Gauges.WinControl.CircularGauge = New Dundas.Gauges.WinControl.CircularGauge()
        Dim CircularPointer14 As Dundas.Gauges.WinControl.CircularPointer = New Dundas.Gauges.WinControl.CircularPointer()
        Dim CircularScale14 As Dundas.Gauges.WinControl.CircularScale = New Dundas.Gauges.WinControl.CircularScale()
        Dim StateIndicator3 As Dundas.Gauges.WinControl.StateIndicator = New Dundas.Gauges.WinControl.StateIndicator()
        Dim State3 As Dundas.Gauges.WinControl.State = New Dundas.Gauges.WinControl.State()
        Dim InputValue14 As Dundas.Gauges.WinControl.InputValue = New Dundas.Gauges.WinControl.InputValue()
        Dim CircularGauge15 As Dundas.Gauges.WinControl.CircularGauge = New Dundas.Gauges.WinControl.CircularGauge()
        Dim CircularPointer15 As Dundas.Gauges.WinControl.CircularPointer = New Dundas.Gauges.WinControl.CircularPointer()
        Dim CircularRange13 As Dundas.Gauges.WinControl.CircularRange = New Dundas.Gauges.WinControl.CircularRange()
        Dim CircularScale15 As Dundas.Gauges.WinControl.CircularScale = New Dundas.Gauges.WinControl.CircularScale()
        Dim InputValue15 As Dundas.Gauges.WinControl.InputValue = New Dundas.Gauges.WinControl.InputValue()
        Dim componentResourceManager As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmProcUtil))
        Me.txtMaxUtilization = New System.Windows.Forms.TextBox()
        Me.grpGauges = New System.Windows.Forms.GroupBox()
        Me.GaugeContainer1 = New Dundas.Gauges.WinControl.GaugeContainer()
        Me.GaugeContainer14 = New Dundas.Gauges.WinControl.GaugeContainer()
        Me.GaugeContainer6 = New Dundas.Gauges.WinControl.GaugeContainer()
        Me.GaugeContainer13 = New Dundas.Gauges.WinControl.GaugeContainer()
        Me.GaugeContainer12 = New Dundas.Gauges.WinControl.GaugeContainer()
        Me.GaugeContainer11 = New Dundas.Gauges.WinControl.GaugeContainer()
        Me.GaugeContainer10 = New Dundas.Gauges.WinControl.GaugeContainer()
        Me.GaugeContainer9 = New Dundas.Gauges.WinControl.GaugeContainer()
        Me.GaugeContainer8 = New Dundas.Gauges.WinControl.GaugeContainer()
        Me.GaugeContainer7 = New Dundas.Gauges.WinControl.GaugeContainer()
        Me.GaugeContainer5 = New Dundas.Gauges.WinControl.GaugeContainer()
        Me.GaugeContainer4 = New Dundas.Gauges.WinControl.GaugeContainer()
        Me.GaugeContainer2 = New Dundas.Gauges.WinControl.GaugeContainer()
        Me.GaugeContainer3 = New Dundas.Gauges.WinControl.GaugeContainer()
        Me.GaugeContainer15 = New Dundas.Gauges.WinControl.GaugeContainer()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.txtSelectedMixInfo = New System.Windows.Forms.TextBox()
        Me.chkIncludeSuppressedEntries = New System.Windows.Forms.CheckBox()
        Me.txtMixInfoLabel = New System.Windows.Forms.TextBox()
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.mnuSelectDefaultGauge = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuGlassEffect = New System.Windows.Forms.ToolStripMenuItem()
        Me.btnGraphUpdate = New System.Windows.Forms.Button()
        Me.tlpUtilGauge = New System.Windows.Forms.TableLayoutPanel()
        Me.pctUtilizationGraph = New System.Windows.Forms.PictureBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.grpGauges.SuspendLayout()
        CType(Me.GaugeContainer1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GaugeContainer14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GaugeContainer6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GaugeContainer13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GaugeContainer12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GaugeContainer11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GaugeContainer10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GaugeContainer9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GaugeContainer8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GaugeContainer7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GaugeContainer5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GaugeContainer4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GaugeContainer2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GaugeContainer3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GaugeContainer15, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ContextMenuStrip1.SuspendLayout()
        Me.tlpUtilGauge.SuspendLayout()
        CType(Me.pctUtilizationGraph, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'txtMaxUtilization
        '
        Me.txtMaxUtilization.Location = New System.Drawing.Point(649, 19)
        Me.txtMaxUtilization.Margin = New System.Windows.Forms.Padding(4)
        Me.txtMaxUtilization.Name = "txtMaxUtilization"
        Me.txtMaxUtilization.Size = New System.Drawing.Size(73, 22)
        Me.txtMaxUtilization.TabIndex = 2
        '
        'grpGauges
        '
        Me.grpGauges.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.grpGauges.Controls.Add(Me.GaugeContainer1)
        Me.grpGauges.Controls.Add(Me.GaugeContainer14)
        Me.grpGauges.Controls.Add(Me.GaugeContainer6)
        Me.grpGauges.Controls.Add(Me.GaugeContainer13)
        Me.grpGauges.Controls.Add(Me.GaugeContainer12)
        Me.grpGauges.Controls.Add(Me.GaugeContainer11)
        Me.grpGauges.Controls.Add(Me.GaugeContainer10)
        Me.grpGauges.Controls.Add(Me.GaugeContainer9)
        Me.grpGauges.Controls.Add(Me.GaugeContainer8)
        Me.grpGauges.Controls.Add(Me.GaugeContainer7)
        Me.grpGauges.Controls.Add(Me.GaugeContainer5)
        Me.grpGauges.Controls.Add(Me.GaugeContainer4)
        Me.grpGauges.Controls.Add(Me.GaugeContainer2)
        Me.grpGauges.Controls.Add(Me.GaugeContainer3)
        Me.grpGauges.Controls.Add(Me.GaugeContainer15)
        Me.grpGauges.Location = New System.Drawing.Point(4, 4)
        Me.grpGauges.Margin = New System.Windows.Forms.Padding(4)
        Me.grpGauges.Name = "grpGauges"
        Me.grpGauges.Padding = New System.Windows.Forms.Padding(4)
        Me.grpGauges.Size = New System.Drawing.Size(193, 226)
        Me.grpGauges.TabIndex = 32
        Me.grpGauges.TabStop = False
        Me.grpGauges.Tag = "The Group box is here just to hold the gauges"
        '
        'GaugeContainer1
        '
        Me.GaugeContainer1.BackColor = System.Drawing.Color.LightGray
        Me.GaugeContainer1.BackFrame.BackColor = System.Drawing.Color.Black
        Me.GaugeContainer1.BackFrame.BackGradientEndColor = System.Drawing.Color.FromArgb(CType(CType(26, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(105, Byte), Integer))
        Me.GaugeContainer1.BackFrame.BackGradientType = Dundas.Gauges.WinControl.GradientType.None
        Me.GaugeContainer1.BackFrame.FrameColor = System.Drawing.Color.DarkGray
        Me.GaugeContainer1.BackFrame.FrameGradientType = Dundas.Gauges.WinControl.GradientType.None
        Me.GaugeContainer1.BackFrame.FrameShape = Dundas.Gauges.WinControl.BackFrameShape.Rectangular
        Me.GaugeContainer1.BackFrame.FrameStyle = Dundas.Gauges.WinControl.BackFrameStyle.None
        Me.GaugeContainer1.BackFrame.FrameWidth = 2.0!
        CircularGauge1.BackFrame.BackColor = System.Drawing.Color.Black
        CircularGauge1.BackFrame.BackGradientEndColor = System.Drawing.Color.FromArgb(CType(CType(26, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(105, Byte), Integer))
        CircularGauge1.BackFrame.BackGradientType = Dundas.Gauges.WinControl.GradientType.None
        CircularGauge1.BackFrame.FrameColor = System.Drawing.Color.DarkGray
        CircularGauge1.BackFrame.FrameGradientType = Dundas.Gauges.WinControl.GradientType.None
        CircularGauge1.BackFrame.FrameShape = Dundas.Gauges.WinControl.BackFrameShape.CircularN4
        CircularGauge1.BackFrame.FrameStyle = Dundas.Gauges.WinControl.BackFrameStyle.Simple
        CircularGauge1.BackFrame.FrameWidth = 2.0!
        CircularGauge1.Location.X = 0!
        CircularGauge1.Location.Y = 0!
        CircularGauge1.Name = "Default"
        CircularGauge1.PivotPoint.X = 50.0!
        CircularGauge1.PivotPoint.Y = 50.0!
        CircularPointer1.BorderWidth = 0
        CircularPointer1.CapFillColor = System.Drawing.Color.Silver
        CircularPointer1.CapFillGradientType = Dundas.Gauges.WinControl.GradientType.None
        CircularPointer1.CapWidth = 30.0!
        CircularPointer1.DampeningSweepTime = 2.0R
        CircularPointer1.FillGradientType = Dundas.Gauges.WinControl.GradientType.None
        CircularPointer1.Name = "Default"
        CircularPointer1.NeedleStyle = Dundas.Gauges.WinControl.NeedleStyle.Style4
        CircularPointer1.ShadowOffset = 0.0!
        CircularGauge1.Pointers.Add(CircularPointer1)
        CircularRange1.Name = "Util"
        CircularRange1.StartValue = 0R
        CircularGauge1.Ranges.Add(CircularRange1)
        CircularScale1.BorderColor = System.Drawing.Color.White
        CircularScale1.BorderWidth = 1
        CircularScale1.FillColor = System.Drawing.Color.White
        CircularScale1.LabelStyle.TextColor = System.Drawing.Color.White
        CircularScale1.MajorTickMark.BorderWidth = 0
        CircularScale1.MajorTickMark.FillColor = System.Drawing.Color.White
        CircularScale1.MajorTickMark.Shape = Dundas.Gauges.WinControl.MarkerStyle.Triangle
        CircularScale1.MajorTickMark.Width = 2.0!
        CircularScale1.MinorTickMark.BorderWidth = 0
        CircularScale1.MinorTickMark.FillColor = System.Drawing.Color.White
        CircularScale1.MinorTickMark.Width = 1.5!
        CircularScale1.Name = "Default"
        CircularScale1.ShadowOffset = 0.0!
        CircularScale1.Width = 0.0!
        CircularGauge1.Scales.Add(CircularScale1)
        CircularGauge1.Size.Height = 100.0!
        CircularGauge1.Size.Width = 100.0!
        Me.GaugeContainer1.CircularGauges.Add(CircularGauge1)
        Me.GaugeContainer1.InternalBackgroundPaint = False
        Me.GaugeContainer1.Location = New System.Drawing.Point(0, 0)
        Me.GaugeContainer1.Margin = New System.Windows.Forms.Padding(4)
        Me.GaugeContainer1.Name = "GaugeContainer1"
        Me.GaugeContainer1.Size = New System.Drawing.Size(193, 226)
        StateIndicator1.Location.X = 26.0!
        StateIndicator1.Location.Y = 47.0!
        StateIndicator1.Name = "StateIndicator1"
        StateIndicator1.Parent = ""
        StateIndicator1.Size.Height = 12.0!
        StateIndicator1.Size.Width = 12.0!
        State1.FillColor = System.Drawing.Color.Orange
        State1.Name = "State1"
        StateIndicator1.States.Add(State1)
        Me.GaugeContainer1.StateIndicators.Add(StateIndicator1)
        Me.GaugeContainer1.TabIndex = 34
        Me.GaugeContainer1.Tag = "Modified Gallery Default  #1"
        Me.ToolTip1.SetToolTip(Me.GaugeContainer1, "Double Click to Change Gauge Face")
        InputValue1.Name = "Default"
        Me.GaugeContainer1.Values.Add(InputValue1)
        '
        'GaugeContainer14
        '
        Me.GaugeContainer14.BackFrame.FrameShape = Dundas.Gauges.WinControl.BackFrameShape.Rectangular
        Me.GaugeContainer14.BackFrame.FrameStyle = Dundas.Gauges.WinControl.BackFrameStyle.None
        CircularGauge2.BackFrame.BackColor = System.Drawing.Color.FromArgb(CType(CType(205, Byte), Integer), CType(CType(220, Byte), Integer), CType(CType(228, Byte), Integer))
        CircularGauge2.BackFrame.FrameColor = System.Drawing.Color.FromArgb(CType(CType(188, Byte), Integer), CType(CType(205, Byte), Integer), CType(CType(215, Byte), Integer))
        CircularGauge2.BackFrame.FrameGradientEndColor = System.Drawing.Color.Black
        CircularGauge2.BackFrame.FrameShape = Dundas.Gauges.WinControl.BackFrameShape.CircularN4
        CircularGauge2.BackFrame.FrameStyle = Dundas.Gauges.WinControl.BackFrameStyle.Edged
        CircularGauge2.Location.X = 0!
        CircularGauge2.Location.Y = 0!
        CircularGauge2.Name = "Default"
        CircularGauge2.PivotPoint.X = 50.0!
        CircularGauge2.PivotPoint.Y = 50.0!
        CircularPointer2.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        CircularPointer2.CapFillColor = System.Drawing.Color.FromArgb(CType(CType(188, Byte), Integer), CType(CType(205, Byte), Integer), CType(CType(215, Byte), Integer))
        CircularPointer2.CapFillGradientEndColor = System.Drawing.Color.DarkGray
        CircularPointer2.FillGradientEndColor = System.Drawing.Color.FromArgb(CType(CType(65, Byte), Integer), CType(CType(140, Byte), Integer), CType(CType(240, Byte), Integer))
        CircularPointer2.Name = "Default"
        CircularGauge2.Pointers.Add(CircularPointer2)
        CircularRange2.BorderColor = System.Drawing.Color.Transparent
        CircularRange2.FillColor = System.Drawing.Color.Transparent
        CircularRange2.FillGradientEndColor = System.Drawing.Color.Yellow
        CircularRange2.Name = "Range1"
        CircularGauge2.Ranges.Add(CircularRange2)
        CircularScale2.BorderColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        CircularScale2.FillColor = System.Drawing.Color.FromArgb(CType(CType(16, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        CircularScale2.FillGradientEndColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        CircularScale2.MajorTickMark.BorderColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        CircularScale2.MajorTickMark.FillColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(65, Byte), Integer), CType(CType(140, Byte), Integer), CType(CType(240, Byte), Integer))
        CircularScale2.MinorTickMark.BorderColor = System.Drawing.Color.Transparent
        CircularScale2.MinorTickMark.FillColor = System.Drawing.Color.FromArgb(CType(CType(16, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        CircularScale2.Name = "Default"
        CircularGauge2.Scales.Add(CircularScale2)
        CircularGauge2.Size.Height = 100.0!
        CircularGauge2.Size.Width = 100.0!
        Me.GaugeContainer14.CircularGauges.Add(CircularGauge2)
        Me.GaugeContainer14.InternalBackgroundPaint = False
        Me.GaugeContainer14.Location = New System.Drawing.Point(8, 29)
        Me.GaugeContainer14.Name = "GaugeContainer14"
        Me.GaugeContainer14.Size = New System.Drawing.Size(200, 200)
        Me.GaugeContainer14.TabIndex = 45
        Me.GaugeContainer14.Tag = "Gallery Pale Grey #12"
        InputValue2.Name = "Default"
        Me.GaugeContainer14.Values.Add(InputValue2)
        '
        'GaugeContainer6
        '
        Me.GaugeContainer6.BackFrame.BackColor = System.Drawing.Color.Black
        Me.GaugeContainer6.BackFrame.BackGradientEndColor = System.Drawing.Color.FromArgb(CType(CType(26, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(105, Byte), Integer))
        Me.GaugeContainer6.BackFrame.BackGradientType = Dundas.Gauges.WinControl.GradientType.None
        Me.GaugeContainer6.BackFrame.FrameColor = System.Drawing.Color.DarkGray
        Me.GaugeContainer6.BackFrame.FrameGradientType = Dundas.Gauges.WinControl.GradientType.None
        Me.GaugeContainer6.BackFrame.FrameShape = Dundas.Gauges.WinControl.BackFrameShape.Rectangular
        Me.GaugeContainer6.BackFrame.FrameStyle = Dundas.Gauges.WinControl.BackFrameStyle.None
        Me.GaugeContainer6.BackFrame.FrameWidth = 2.0!
        CircularGauge3.BackFrame.BackColor = System.Drawing.Color.Black
        CircularGauge3.BackFrame.BackGradientEndColor = System.Drawing.Color.FromArgb(CType(CType(26, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(105, Byte), Integer))
        CircularGauge3.BackFrame.BackGradientType = Dundas.Gauges.WinControl.GradientType.None
        CircularGauge3.BackFrame.FrameColor = System.Drawing.Color.DarkGray
        CircularGauge3.BackFrame.FrameGradientType = Dundas.Gauges.WinControl.GradientType.None
        CircularGauge3.BackFrame.FrameShape = Dundas.Gauges.WinControl.BackFrameShape.CircularN4
        CircularGauge3.BackFrame.FrameStyle = Dundas.Gauges.WinControl.BackFrameStyle.Simple
        CircularGauge3.BackFrame.FrameWidth = 2.0!
        CircularGauge3.BackFrame.GlassEffect = Dundas.Gauges.WinControl.GlassEffect.Simple
        CircularGauge3.Location.X = 0!
        CircularGauge3.Location.Y = 0!
        CircularGauge3.Name = "Default"
        CircularGauge3.PivotPoint.X = 50.0!
        CircularGauge3.PivotPoint.Y = 50.0!
        CircularPointer3.BorderWidth = 0
        CircularPointer3.CapFillColor = System.Drawing.Color.Silver
        CircularPointer3.CapFillGradientType = Dundas.Gauges.WinControl.GradientType.None
        CircularPointer3.CapWidth = 30.0!
        CircularPointer3.FillGradientType = Dundas.Gauges.WinControl.GradientType.None
        CircularPointer3.Name = "Default"
        CircularPointer3.NeedleStyle = Dundas.Gauges.WinControl.NeedleStyle.Style4
        CircularPointer3.ShadowOffset = 0.0!
        CircularGauge3.Pointers.Add(CircularPointer3)
        CircularRange3.BorderColor = System.Drawing.Color.Gray
        CircularRange3.FillColor = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(120, Byte), Integer), CType(CType(120, Byte), Integer), CType(CType(120, Byte), Integer))
        CircularRange3.FillGradientType = Dundas.Gauges.WinControl.RangeGradientType.None
        CircularRange3.Name = "Range1"
        CircularGauge3.Ranges.Add(CircularRange3)
        CircularScale3.BorderColor = System.Drawing.Color.White
        CircularScale3.BorderWidth = 1
        CircularScale3.FillColor = System.Drawing.Color.White
        CircularScale3.LabelStyle.TextColor = System.Drawing.Color.White
        CircularScale3.MajorTickMark.BorderWidth = 0
        CircularScale3.MajorTickMark.FillColor = System.Drawing.Color.White
        CircularScale3.MajorTickMark.Shape = Dundas.Gauges.WinControl.MarkerStyle.Triangle
        CircularScale3.MajorTickMark.Width = 2.0!
        CircularScale3.MinorTickMark.BorderWidth = 0
        CircularScale3.MinorTickMark.FillColor = System.Drawing.Color.White
        CircularScale3.MinorTickMark.Width = 1.5!
        CircularScale3.Name = "Default"
        CircularScale3.ShadowOffset = 0.0!
        CircularScale3.Width = 0.0!
        CircularGauge3.Scales.Add(CircularScale3)
        CircularGauge3.Size.Height = 100.0!
        CircularGauge3.Size.Width = 100.0!
        Me.GaugeContainer6.CircularGauges.Add(CircularGauge3)
        Me.GaugeContainer6.InternalBackgroundPaint = False
        Me.GaugeContainer6.Location = New System.Drawing.Point(12, 189)
        Me.GaugeContainer6.Name = "GaugeContainer6"
        Me.GaugeContainer6.Size = New System.Drawing.Size(200, 200)
        Me.GaugeContainer6.TabIndex = 37
        Me.GaugeContainer6.Tag = "Gallery Black  And White#4"
        InputValue3.Name = "Default"
        Me.GaugeContainer6.Values.Add(InputValue3)
        '
        'GaugeContainer13
        '
        Me.GaugeContainer13.BackFrame.FrameShape = Dundas.Gauges.WinControl.BackFrameShape.Rectangular
        Me.GaugeContainer13.BackFrame.FrameStyle = Dundas.Gauges.WinControl.BackFrameStyle.None
        CircularGauge4.BackFrame.BackColor = System.Drawing.Color.DimGray
        CircularGauge4.BackFrame.FrameColor = System.Drawing.Color.DimGray
        CircularGauge4.BackFrame.FrameGradientEndColor = System.Drawing.Color.Black
        CircularGauge4.BackFrame.FrameShape = Dundas.Gauges.WinControl.BackFrameShape.CircularN4
        CircularGauge4.BackFrame.FrameStyle = Dundas.Gauges.WinControl.BackFrameStyle.Edged
        CircularGauge4.Location.X = 0!
        CircularGauge4.Location.Y = 0!
        CircularGauge4.Name = "Default"
        CircularGauge4.PivotPoint.X = 50.0!
        CircularGauge4.PivotPoint.Y = 50.0!
        CircularPointer4.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        CircularPointer4.CapFillColor = System.Drawing.Color.Gray
        CircularPointer4.Name = "Default"
        CircularGauge4.Pointers.Add(CircularPointer4)
        CircularRange4.BorderColor = System.Drawing.Color.Transparent
        CircularRange4.FillColor = System.Drawing.Color.Transparent
        CircularRange4.Name = "Range1"
        CircularGauge4.Ranges.Add(CircularRange4)
        CircularScale4.BorderColor = System.Drawing.Color.Transparent
        CircularScale4.FillColor = System.Drawing.Color.FromArgb(CType(CType(80, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        CircularScale4.FillGradientEndColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        CircularScale4.MajorTickMark.BorderColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        CircularScale4.MajorTickMark.FillColor = System.Drawing.Color.FromArgb(CType(CType(65, Byte), Integer), CType(CType(140, Byte), Integer), CType(CType(240, Byte), Integer))
        CircularScale4.MinorTickMark.BorderColor = System.Drawing.Color.Transparent
        CircularScale4.MinorTickMark.FillColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        CircularScale4.Name = "Default"
        CircularGauge4.Scales.Add(CircularScale4)
        CircularGauge4.Size.Height = 100.0!
        CircularGauge4.Size.Width = 100.0!
        Me.GaugeContainer13.CircularGauges.Add(CircularGauge4)
        Me.GaugeContainer13.InternalBackgroundPaint = False
        Me.GaugeContainer13.Location = New System.Drawing.Point(7, 48)
        Me.GaugeContainer13.Name = "GaugeContainer13"
        Me.GaugeContainer13.Size = New System.Drawing.Size(200, 200)
        Me.GaugeContainer13.TabIndex = 44
        Me.GaugeContainer13.Tag = "imple Black #11"
        InputValue4.Name = "Default"
        Me.GaugeContainer13.Values.Add(InputValue4)
        '
        'GaugeContainer12
        '
        Me.GaugeContainer12.BackFrame.FrameShape = Dundas.Gauges.WinControl.BackFrameShape.Rectangular
        Me.GaugeContainer12.BackFrame.FrameStyle = Dundas.Gauges.WinControl.BackFrameStyle.None
        CircularGauge5.BackFrame.BackColor = System.Drawing.Color.Black
        CircularGauge5.BackFrame.FrameColor = System.Drawing.Color.DimGray
        CircularGauge5.BackFrame.FrameGradientEndColor = System.Drawing.Color.Black
        CircularGauge5.BackFrame.FrameShape = Dundas.Gauges.WinControl.BackFrameShape.CircularN4
        CircularGauge5.BackFrame.FrameStyle = Dundas.Gauges.WinControl.BackFrameStyle.Edged
        CircularGauge5.Location.X = 0!
        CircularGauge5.Location.Y = 0!
        CircularGauge5.Name = "Default"
        CircularGauge5.PivotPoint.X = 50.0!
        CircularGauge5.PivotPoint.Y = 50.0!
        CircularPointer5.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        CircularPointer5.CapFillColor = System.Drawing.Color.Gray
        CircularPointer5.FillGradientEndColor = System.Drawing.Color.FromArgb(CType(CType(65, Byte), Integer), CType(CType(140, Byte), Integer), CType(CType(240, Byte), Integer))
        CircularPointer5.Name = "Default"
        CircularGauge5.Pointers.Add(CircularPointer5)
        CircularRange5.BorderColor = System.Drawing.Color.Transparent
        CircularRange5.FillColor = System.Drawing.Color.Transparent
        CircularRange5.Name = "Range1"
        CircularGauge5.Ranges.Add(CircularRange5)
        CircularScale5.BorderColor = System.Drawing.Color.Transparent
        CircularScale5.FillColor = System.Drawing.Color.Transparent
        CircularScale5.FillGradientEndColor = System.Drawing.Color.Transparent
        CircularScale5.MajorTickMark.BorderColor = System.Drawing.Color.FromArgb(CType(CType(252, Byte), Integer), CType(CType(180, Byte), Integer), CType(CType(65, Byte), Integer))
        CircularScale5.MajorTickMark.FillColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        CircularScale5.MinorTickMark.BorderColor = System.Drawing.Color.Transparent
        CircularScale5.MinorTickMark.FillColor = System.Drawing.Color.FromArgb(CType(CType(65, Byte), Integer), CType(CType(140, Byte), Integer), CType(CType(240, Byte), Integer))
        CircularScale5.Name = "Default"
        CircularGauge5.Scales.Add(CircularScale5)
        CircularGauge5.Size.Height = 100.0!
        CircularGauge5.Size.Width = 100.0!
        Me.GaugeContainer12.CircularGauges.Add(CircularGauge5)
        Me.GaugeContainer12.InternalBackgroundPaint = False
        Me.GaugeContainer12.Location = New System.Drawing.Point(8, 107)
        Me.GaugeContainer12.Name = "GaugeContainer12"
        Me.GaugeContainer12.Size = New System.Drawing.Size(200, 200)
        Me.GaugeContainer12.TabIndex = 43
        Me.GaugeContainer12.Tag = "Gallery Midnight #10"
        InputValue5.Name = "Default"
        Me.GaugeContainer12.Values.Add(InputValue5)
        '
        'GaugeContainer11
        '
        Me.GaugeContainer11.BackFrame.FrameShape = Dundas.Gauges.WinControl.BackFrameShape.Rectangular
        Me.GaugeContainer11.BackFrame.FrameStyle = Dundas.Gauges.WinControl.BackFrameStyle.None
        CircularGauge6.BackFrame.BackColor = System.Drawing.Color.FromArgb(CType(CType(234, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(245, Byte), Integer))
        CircularGauge6.BackFrame.FrameColor = System.Drawing.Color.FromArgb(CType(CType(241, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(249, Byte), Integer))
        CircularGauge6.BackFrame.FrameGradientEndColor = System.Drawing.Color.FromArgb(CType(CType(26, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(105, Byte), Integer))
        CircularGauge6.BackFrame.FrameShape = Dundas.Gauges.WinControl.BackFrameShape.CircularN4
        CircularGauge6.BackFrame.FrameStyle = Dundas.Gauges.WinControl.BackFrameStyle.Edged
        CircularGauge6.Location.X = 0!
        CircularGauge6.Location.Y = 0!
        CircularGauge6.Name = "Default"
        CircularGauge6.PivotPoint.X = 50.0!
        CircularGauge6.PivotPoint.Y = 50.0!
        CircularPointer6.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        CircularPointer6.CapFillColor = System.Drawing.Color.FromArgb(CType(CType(241, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(249, Byte), Integer))
        CircularPointer6.CapFillGradientEndColor = System.Drawing.Color.FromArgb(CType(CType(177, Byte), Integer), CType(CType(203, Byte), Integer), CType(CType(234, Byte), Integer))
        CircularPointer6.Name = "Default"
        CircularGauge6.Pointers.Add(CircularPointer6)
        CircularRange6.BorderColor = System.Drawing.Color.Transparent
        CircularRange6.FillColor = System.Drawing.Color.Transparent
        CircularRange6.Name = "Range1"
        CircularGauge6.Ranges.Add(CircularRange6)
        CircularScale6.BorderColor = System.Drawing.Color.Transparent
        CircularScale6.FillColor = System.Drawing.Color.Transparent
        CircularScale6.FillGradientEndColor = System.Drawing.Color.Transparent
        CircularScale6.MajorTickMark.BorderColor = System.Drawing.Color.Transparent
        CircularScale6.MajorTickMark.FillColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(26, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(105, Byte), Integer))
        CircularScale6.MinorTickMark.BorderColor = System.Drawing.Color.Transparent
        CircularScale6.MinorTickMark.FillColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(26, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(105, Byte), Integer))
        CircularScale6.Name = "Default"
        CircularGauge6.Scales.Add(CircularScale6)
        CircularGauge6.Size.Height = 100.0!
        CircularGauge6.Size.Width = 100.0!
        Me.GaugeContainer11.CircularGauges.Add(CircularGauge6)
        Me.GaugeContainer11.InternalBackgroundPaint = False
        Me.GaugeContainer11.Location = New System.Drawing.Point(12, 48)
        Me.GaugeContainer11.Name = "GaugeContainer11"
        Me.GaugeContainer11.Size = New System.Drawing.Size(200, 200)
        Me.GaugeContainer11.TabIndex = 42
        Me.GaugeContainer11.Tag = "Gallery  Pale Blue #9"
        InputValue6.Name = "Default"
        Me.GaugeContainer11.Values.Add(InputValue6)
        '
        'GaugeContainer10
        '
        Me.GaugeContainer10.BackFrame.BackColor = System.Drawing.Color.LightGray
        Me.GaugeContainer10.BackFrame.BackGradientEndColor = System.Drawing.Color.White
        Me.GaugeContainer10.BackFrame.BackGradientType = Dundas.Gauges.WinControl.GradientType.Center
        Me.GaugeContainer10.BackFrame.BorderWidth = 1
        Me.GaugeContainer10.BackFrame.FrameGradientEndColor = System.Drawing.Color.Black
        Me.GaugeContainer10.BackFrame.FrameGradientType = Dundas.Gauges.WinControl.GradientType.TopBottom
        Me.GaugeContainer10.BackFrame.FrameShape = Dundas.Gauges.WinControl.BackFrameShape.Rectangular
        Me.GaugeContainer10.BackFrame.FrameStyle = Dundas.Gauges.WinControl.BackFrameStyle.None
        CircularGauge7.BackFrame.BackColor = System.Drawing.Color.LightGray
        CircularGauge7.BackFrame.BackGradientEndColor = System.Drawing.Color.White
        CircularGauge7.BackFrame.BackGradientType = Dundas.Gauges.WinControl.GradientType.Center
        CircularGauge7.BackFrame.BorderWidth = 1
        CircularGauge7.BackFrame.FrameGradientEndColor = System.Drawing.Color.Black
        CircularGauge7.BackFrame.FrameGradientType = Dundas.Gauges.WinControl.GradientType.TopBottom
        CircularGauge7.BackFrame.FrameShape = Dundas.Gauges.WinControl.BackFrameShape.CircularN4
        CircularGauge7.BackFrame.FrameStyle = Dundas.Gauges.WinControl.BackFrameStyle.Edged
        CircularGauge7.Location.X = 0!
        CircularGauge7.Location.Y = 0!
        CircularGauge7.Name = "Default"
        CircularGauge7.PivotPoint.X = 50.0!
        CircularGauge7.PivotPoint.Y = 50.0!
        CircularPointer7.CapFillColor = System.Drawing.Color.White
        CircularPointer7.CapFillGradientEndColor = System.Drawing.Color.Silver
        CircularPointer7.CapFillGradientType = Dundas.Gauges.WinControl.GradientType.TopBottom
        CircularPointer7.FillColor = System.Drawing.Color.Red
        CircularPointer7.FillGradientEndColor = System.Drawing.Color.White
        CircularPointer7.Name = "Default"
        CircularPointer7.NeedleStyle = Dundas.Gauges.WinControl.NeedleStyle.Style4
        CircularGauge7.Pointers.Add(CircularPointer7)
        CircularRange7.FillColor = System.Drawing.Color.Red
        CircularRange7.Name = "Range1"
        CircularGauge7.Ranges.Add(CircularRange7)
        CircularScale7.BorderWidth = 1
        CircularScale7.FillColor = System.Drawing.Color.Black
        CircularScale7.FillGradientType = Dundas.Gauges.WinControl.GradientType.TopBottom
        CircularScale7.MajorTickMark.FillColor = System.Drawing.Color.Black
        CircularScale7.MajorTickMark.Shape = Dundas.Gauges.WinControl.MarkerStyle.Rectangle
        CircularScale7.Name = "Default"
        CircularGauge7.Scales.Add(CircularScale7)
        CircularGauge7.Size.Height = 100.0!
        CircularGauge7.Size.Width = 100.0!
        Me.GaugeContainer10.CircularGauges.Add(CircularGauge7)
        Me.GaugeContainer10.InternalBackgroundPaint = False
        Me.GaugeContainer10.Location = New System.Drawing.Point(-15, 155)
        Me.GaugeContainer10.Name = "GaugeContainer10"
        Me.GaugeContainer10.Size = New System.Drawing.Size(200, 200)
        Me.GaugeContainer10.TabIndex = 41
        Me.GaugeContainer10.Tag = "Gallery Grey #8"
        InputValue7.Name = "Default"
        Me.GaugeContainer10.Values.Add(InputValue7)
        '
        'GaugeContainer9
        '
        Me.GaugeContainer9.BackFrame.BackColor = System.Drawing.Color.Olive
        Me.GaugeContainer9.BackFrame.BackGradientType = Dundas.Gauges.WinControl.GradientType.None
        Me.GaugeContainer9.BackFrame.BorderWidth = 1
        Me.GaugeContainer9.BackFrame.FrameShape = Dundas.Gauges.WinControl.BackFrameShape.Rectangular
        Me.GaugeContainer9.BackFrame.FrameStyle = Dundas.Gauges.WinControl.BackFrameStyle.None
        Me.GaugeContainer9.BackFrame.FrameWidth = 0.0!
        CircularGauge8.BackFrame.BackColor = System.Drawing.Color.Olive
        CircularGauge8.BackFrame.BackGradientType = Dundas.Gauges.WinControl.GradientType.None
        CircularGauge8.BackFrame.BorderWidth = 1
        CircularGauge8.BackFrame.FrameShape = Dundas.Gauges.WinControl.BackFrameShape.CircularN4
        CircularGauge8.BackFrame.FrameStyle = Dundas.Gauges.WinControl.BackFrameStyle.Simple
        CircularGauge8.BackFrame.FrameWidth = 0.0!
        CircularGauge8.Location.X = 0!
        CircularGauge8.Location.Y = 0!
        CircularGauge8.Name = "Default"
        CircularGauge8.PivotPoint.X = 50.0!
        CircularGauge8.PivotPoint.Y = 50.0!
        CircularPointer8.BorderWidth = 0
        CircularPointer8.CapVisible = False
        CircularPointer8.FillColor = System.Drawing.Color.Black
        CircularPointer8.FillGradientType = Dundas.Gauges.WinControl.GradientType.None
        CircularPointer8.Name = "Default"
        CircularPointer8.NeedleStyle = Dundas.Gauges.WinControl.NeedleStyle.Style4
        CircularPointer8.ShadowOffset = 0.0!
        CircularGauge8.Pointers.Add(CircularPointer8)
        CircularRange8.FillColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        CircularRange8.FillGradientType = Dundas.Gauges.WinControl.RangeGradientType.None
        CircularRange8.Name = "Range1"
        CircularGauge8.Ranges.Add(CircularRange8)
        CircularScale8.FillColor = System.Drawing.Color.Black
        CircularScale8.MajorTickMark.BorderWidth = 0
        CircularScale8.MajorTickMark.FillColor = System.Drawing.Color.Black
        CircularScale8.MajorTickMark.Shape = Dundas.Gauges.WinControl.MarkerStyle.Triangle
        CircularScale8.MinorTickMark.BorderWidth = 0
        CircularScale8.MinorTickMark.FillColor = System.Drawing.Color.Black
        CircularScale8.Name = "Default"
        CircularScale8.ShadowOffset = 0.0!
        CircularScale8.Width = 1.0!
        CircularGauge8.Scales.Add(CircularScale8)
        CircularGauge8.Size.Height = 100.0!
        CircularGauge8.Size.Width = 100.0!
        Me.GaugeContainer9.CircularGauges.Add(CircularGauge8)
        Me.GaugeContainer9.InternalBackgroundPaint = False
        Me.GaugeContainer9.Location = New System.Drawing.Point(-1, 97)
        Me.GaugeContainer9.Name = "GaugeContainer9"
        Me.GaugeContainer9.Size = New System.Drawing.Size(200, 200)
        Me.GaugeContainer9.TabIndex = 40
        Me.GaugeContainer9.Tag = "Gallery LCD #7"
        InputValue8.Name = "Default"
        Me.GaugeContainer9.Values.Add(InputValue8)
        '
        'GaugeContainer8
        '
        Me.GaugeContainer8.BackFrame.BackColor = System.Drawing.Color.Gold
        Me.GaugeContainer8.BackFrame.BackGradientType = Dundas.Gauges.WinControl.GradientType.None
        Me.GaugeContainer8.BackFrame.FrameColor = System.Drawing.Color.DimGray
        Me.GaugeContainer8.BackFrame.FrameGradientEndColor = System.Drawing.Color.Black
        Me.GaugeContainer8.BackFrame.FrameShape = Dundas.Gauges.WinControl.BackFrameShape.Rectangular
        Me.GaugeContainer8.BackFrame.FrameStyle = Dundas.Gauges.WinControl.BackFrameStyle.None
        Me.GaugeContainer8.BackFrame.FrameWidth = 2.0!
        CircularGauge9.BackFrame.BackColor = System.Drawing.Color.Gold
        CircularGauge9.BackFrame.BackGradientType = Dundas.Gauges.WinControl.GradientType.None
        CircularGauge9.BackFrame.FrameColor = System.Drawing.Color.DimGray
        CircularGauge9.BackFrame.FrameGradientEndColor = System.Drawing.Color.Black
        CircularGauge9.BackFrame.FrameShape = Dundas.Gauges.WinControl.BackFrameShape.CircularN4
        CircularGauge9.BackFrame.FrameStyle = Dundas.Gauges.WinControl.BackFrameStyle.Edged
        CircularGauge9.BackFrame.FrameWidth = 4.0!
        CircularGauge9.Location.X = 0!
        CircularGauge9.Location.Y = 0!
        CircularGauge9.Name = "Default"
        CircularGauge9.PivotPoint.X = 50.0!
        CircularGauge9.PivotPoint.Y = 50.0!
        CircularPointer9.CapWidth = 20.0!
        CircularPointer9.FillGradientType = Dundas.Gauges.WinControl.GradientType.None
        CircularPointer9.Name = "Default"
        CircularPointer9.NeedleStyle = Dundas.Gauges.WinControl.NeedleStyle.Style4
        CircularGauge9.Pointers.Add(CircularPointer9)
        CircularRange9.FillColor = System.Drawing.Color.Red
        CircularRange9.Name = "Range1"
        CircularGauge9.Ranges.Add(CircularRange9)
        CircularScale9.BorderColor = System.Drawing.Color.White
        CircularScale9.FillColor = System.Drawing.Color.Black
        CircularScale9.MajorTickMark.BorderWidth = 0
        CircularScale9.MajorTickMark.FillColor = System.Drawing.Color.Black
        CircularScale9.MajorTickMark.Shape = Dundas.Gauges.WinControl.MarkerStyle.Triangle
        CircularScale9.MajorTickMark.Width = 4.0!
        CircularScale9.MinorTickMark.BorderWidth = 0
        CircularScale9.MinorTickMark.FillColor = System.Drawing.Color.Black
        CircularScale9.MinorTickMark.Width = 2.0!
        CircularScale9.Name = "Default"
        CircularScale9.Width = 3.0!
        CircularGauge9.Scales.Add(CircularScale9)
        CircularGauge9.Size.Height = 100.0!
        CircularGauge9.Size.Width = 100.0!
        Me.GaugeContainer8.CircularGauges.Add(CircularGauge9)
        Me.GaugeContainer8.InternalBackgroundPaint = False
        Me.GaugeContainer8.Location = New System.Drawing.Point(0, 137)
        Me.GaugeContainer8.Name = "GaugeContainer8"
        Me.GaugeContainer8.Size = New System.Drawing.Size(200, 200)
        Me.GaugeContainer8.TabIndex = 39
        Me.GaugeContainer8.Tag = "Gallery Gold #6"
        InputValue9.Name = "Default"
        Me.GaugeContainer8.Values.Add(InputValue9)
        '
        'GaugeContainer7
        '
        Me.GaugeContainer7.BackFrame.BackColor = System.Drawing.Color.FromArgb(CType(CType(5, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(146, Byte), Integer))
        Me.GaugeContainer7.BackFrame.BackGradientEndColor = System.Drawing.Color.FromArgb(CType(CType(26, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(105, Byte), Integer))
        Me.GaugeContainer7.BackFrame.FrameShape = Dundas.Gauges.WinControl.BackFrameShape.Rectangular
        Me.GaugeContainer7.BackFrame.FrameStyle = Dundas.Gauges.WinControl.BackFrameStyle.None
        Me.GaugeContainer7.BackFrame.FrameWidth = 5.0!
        CircularGauge10.BackFrame.BackColor = System.Drawing.Color.FromArgb(CType(CType(5, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(146, Byte), Integer))
        CircularGauge10.BackFrame.BackGradientEndColor = System.Drawing.Color.FromArgb(CType(CType(26, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(105, Byte), Integer))
        CircularGauge10.BackFrame.FrameShape = Dundas.Gauges.WinControl.BackFrameShape.CircularN4
        CircularGauge10.BackFrame.FrameStyle = Dundas.Gauges.WinControl.BackFrameStyle.Edged
        CircularGauge10.BackFrame.FrameWidth = 5.0!
        CircularGauge10.Location.X = 0!
        CircularGauge10.Location.Y = 0!
        CircularGauge10.Name = "Default"
        CircularGauge10.PivotPoint.X = 50.0!
        CircularGauge10.PivotPoint.Y = 50.0!
        CircularPointer10.CapWidth = 30.0!
        CircularPointer10.FillGradientEndColor = System.Drawing.Color.FromArgb(CType(CType(26, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(105, Byte), Integer))
        CircularPointer10.FillGradientType = Dundas.Gauges.WinControl.GradientType.None
        CircularPointer10.Name = "Default"
        CircularPointer10.NeedleStyle = Dundas.Gauges.WinControl.NeedleStyle.Style4
        CircularGauge10.Pointers.Add(CircularPointer10)
        CircularRange10.BorderWidth = 0
        CircularRange10.FillColor = System.Drawing.Color.Yellow
        CircularRange10.Name = "Range1"
        CircularGauge10.Ranges.Add(CircularRange10)
        CircularScale10.BorderColor = System.Drawing.Color.White
        CircularScale10.BorderWidth = 1
        CircularScale10.FillColor = System.Drawing.Color.White
        CircularScale10.LabelStyle.TextColor = System.Drawing.Color.White
        CircularScale10.MajorTickMark.FillColor = System.Drawing.Color.White
        CircularScale10.MajorTickMark.Shape = Dundas.Gauges.WinControl.MarkerStyle.Triangle
        CircularScale10.MajorTickMark.Width = 4.0!
        CircularScale10.MinorTickMark.FillColor = System.Drawing.Color.White
        CircularScale10.MinorTickMark.Width = 2.0!
        CircularScale10.Name = "Default"
        CircularGauge10.Scales.Add(CircularScale10)
        CircularGauge10.Size.Height = 100.0!
        CircularGauge10.Size.Width = 100.0!
        Me.GaugeContainer7.CircularGauges.Add(CircularGauge10)
        Me.GaugeContainer7.InternalBackgroundPaint = False
        Me.GaugeContainer7.Location = New System.Drawing.Point(-1, 97)
        Me.GaugeContainer7.Name = "GaugeContainer7"
        Me.GaugeContainer7.Size = New System.Drawing.Size(200, 200)
        Me.GaugeContainer7.TabIndex = 38
        Me.GaugeContainer7.Tag = "Gallery Blue #5"
        InputValue10.Name = "Default"
        Me.GaugeContainer7.Values.Add(InputValue10)
        '
        'GaugeContainer5
        '
        Me.GaugeContainer5.BackFrame.BackColor = System.Drawing.Color.White
        Me.GaugeContainer5.BackFrame.BackGradientEndColor = System.Drawing.Color.FromArgb(CType(CType(26, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(105, Byte), Integer))
        Me.GaugeContainer5.BackFrame.BackGradientType = Dundas.Gauges.WinControl.GradientType.None
        Me.GaugeContainer5.BackFrame.FrameGradientEndColor = System.Drawing.Color.DimGray
        Me.GaugeContainer5.BackFrame.FrameGradientType = Dundas.Gauges.WinControl.GradientType.None
        Me.GaugeContainer5.BackFrame.FrameShape = Dundas.Gauges.WinControl.BackFrameShape.Rectangular
        Me.GaugeContainer5.BackFrame.FrameStyle = Dundas.Gauges.WinControl.BackFrameStyle.None
        Me.GaugeContainer5.BackFrame.FrameWidth = 2.0!
        CircularGauge11.BackFrame.BackColor = System.Drawing.Color.White
        CircularGauge11.BackFrame.BackGradientEndColor = System.Drawing.Color.FromArgb(CType(CType(26, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(105, Byte), Integer))
        CircularGauge11.BackFrame.BackGradientType = Dundas.Gauges.WinControl.GradientType.None
        CircularGauge11.BackFrame.BorderColor = System.Drawing.Color.White
        CircularGauge11.BackFrame.FrameGradientEndColor = System.Drawing.Color.DimGray
        CircularGauge11.BackFrame.FrameGradientType = Dundas.Gauges.WinControl.GradientType.None
        CircularGauge11.BackFrame.FrameShape = Dundas.Gauges.WinControl.BackFrameShape.CircularN4
        CircularGauge11.BackFrame.FrameStyle = Dundas.Gauges.WinControl.BackFrameStyle.Edged
        CircularGauge11.BackFrame.FrameWidth = 2.0!
        CircularGauge11.Location.X = 0!
        CircularGauge11.Location.Y = 0!
        CircularGauge11.Name = "Default"
        CircularGauge11.PivotPoint.X = 50.0!
        CircularGauge11.PivotPoint.Y = 50.0!
        CircularPointer11.BorderWidth = 0
        CircularPointer11.CapFillColor = System.Drawing.Color.Silver
        CircularPointer11.CapFillGradientType = Dundas.Gauges.WinControl.GradientType.None
        CircularPointer11.CapWidth = 30.0!
        CircularPointer11.FillColor = System.Drawing.Color.Black
        CircularPointer11.FillGradientType = Dundas.Gauges.WinControl.GradientType.None
        CircularPointer11.Name = "Default"
        CircularPointer11.NeedleStyle = Dundas.Gauges.WinControl.NeedleStyle.Style4
        CircularPointer11.ShadowOffset = 0.0!
        CircularGauge11.Pointers.Add(CircularPointer11)
        CircularRange11.BorderColor = System.Drawing.Color.Gray
        CircularRange11.FillColor = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(120, Byte), Integer), CType(CType(120, Byte), Integer), CType(CType(120, Byte), Integer))
        CircularRange11.FillGradientType = Dundas.Gauges.WinControl.RangeGradientType.None
        CircularRange11.Name = "Range1"
        CircularGauge11.Ranges.Add(CircularRange11)
        CircularScale11.BorderColor = System.Drawing.Color.White
        CircularScale11.BorderWidth = 1
        CircularScale11.FillColor = System.Drawing.Color.Black
        CircularScale11.MajorTickMark.BorderWidth = 0
        CircularScale11.MajorTickMark.FillColor = System.Drawing.Color.Black
        CircularScale11.MajorTickMark.Shape = Dundas.Gauges.WinControl.MarkerStyle.Triangle
        CircularScale11.MajorTickMark.Width = 2.0!
        CircularScale11.MinorTickMark.BorderWidth = 0
        CircularScale11.MinorTickMark.FillColor = System.Drawing.Color.Black
        CircularScale11.MinorTickMark.Width = 1.5!
        CircularScale11.Name = "Default"
        CircularScale11.ShadowOffset = 0.0!
        CircularScale11.Width = 0.0!
        CircularGauge11.Scales.Add(CircularScale11)
        CircularGauge11.Size.Height = 100.0!
        CircularGauge11.Size.Width = 100.0!
        Me.GaugeContainer5.CircularGauges.Add(CircularGauge11)
        Me.GaugeContainer5.InternalBackgroundPaint = False
        Me.GaugeContainer5.Location = New System.Drawing.Point(8, 160)
        Me.GaugeContainer5.Name = "GaugeContainer5"
        Me.GaugeContainer5.Size = New System.Drawing.Size(138, 111)
        Me.GaugeContainer5.TabIndex = 36
        Me.GaugeContainer5.Tag = "Gallery White And Black #3"
        InputValue11.Name = "Default"
        Me.GaugeContainer5.Values.Add(InputValue11)
        '
        'GaugeContainer4
        '
        Me.GaugeContainer4.BackFrame.BackColor = System.Drawing.Color.Black
        Me.GaugeContainer4.BackFrame.BackGradientEndColor = System.Drawing.Color.FromArgb(CType(CType(126, Byte), Integer), CType(CType(126, Byte), Integer), CType(CType(126, Byte), Integer))
        Me.GaugeContainer4.BackFrame.BackGradientType = Dundas.Gauges.WinControl.GradientType.TopBottom
        Me.GaugeContainer4.BackFrame.FrameColor = System.Drawing.Color.Gray
        Me.GaugeContainer4.BackFrame.FrameGradientEndColor = System.Drawing.Color.Black
        Me.GaugeContainer4.BackFrame.FrameShape = Dundas.Gauges.WinControl.BackFrameShape.Rectangular
        Me.GaugeContainer4.BackFrame.FrameStyle = Dundas.Gauges.WinControl.BackFrameStyle.None
        Me.GaugeContainer4.BackFrame.FrameWidth = 5.0!
        CircularGauge12.BackFrame.BackColor = System.Drawing.Color.Black
        CircularGauge12.BackFrame.BackGradientEndColor = System.Drawing.Color.FromArgb(CType(CType(126, Byte), Integer), CType(CType(126, Byte), Integer), CType(CType(126, Byte), Integer))
        CircularGauge12.BackFrame.BackGradientType = Dundas.Gauges.WinControl.GradientType.TopBottom
        CircularGauge12.BackFrame.FrameColor = System.Drawing.Color.Gray
        CircularGauge12.BackFrame.FrameGradientEndColor = System.Drawing.Color.Black
        CircularGauge12.BackFrame.FrameShape = Dundas.Gauges.WinControl.BackFrameShape.CircularN4
        CircularGauge12.BackFrame.FrameStyle = Dundas.Gauges.WinControl.BackFrameStyle.Edged
        CircularGauge12.BackFrame.FrameWidth = 10.0!
        CircularGauge12.Location.X = 0!
        CircularGauge12.Location.Y = 0!
        CircularGauge12.Name = "Default"
        CircularGauge12.PivotPoint.X = 50.0!
        CircularGauge12.PivotPoint.Y = 50.0!
        CircularPointer12.CapWidth = 30.0!
        CircularPointer12.FillColor = System.Drawing.Color.Red
        CircularPointer12.FillGradientEndColor = System.Drawing.Color.White
        CircularPointer12.Name = "Default"
        CircularPointer12.NeedleStyle = Dundas.Gauges.WinControl.NeedleStyle.Style11
        CircularGauge12.Pointers.Add(CircularPointer12)
        CircularRange12.FillColor = System.Drawing.Color.Red
        CircularRange12.FillGradientType = Dundas.Gauges.WinControl.RangeGradientType.None
        CircularRange12.Name = "Range1"
        CircularGauge12.Ranges.Add(CircularRange12)
        CircularScale12.BorderWidth = 1
        CircularScale12.FillColor = System.Drawing.Color.Transparent
        CircularScale12.FillGradientEndColor = System.Drawing.Color.Black
        CircularScale12.FillGradientType = Dundas.Gauges.WinControl.GradientType.TopBottom
        CircularScale12.LabelStyle.TextColor = System.Drawing.Color.White
        CircularScale12.MajorTickMark.Shape = Dundas.Gauges.WinControl.MarkerStyle.Triangle
        CircularScale12.MajorTickMark.Width = 4.0!
        CircularScale12.Name = "Default"
        CircularScale12.Width = 0.0!
        CircularGauge12.Scales.Add(CircularScale12)
        CircularGauge12.Size.Height = 100.0!
        CircularGauge12.Size.Width = 100.0!
        Me.GaugeContainer4.CircularGauges.Add(CircularGauge12)
        Me.GaugeContainer4.InternalBackgroundPaint = False
        Me.GaugeContainer4.Location = New System.Drawing.Point(5, 159)
        Me.GaugeContainer4.Name = "GaugeContainer4"
        Me.GaugeContainer4.Size = New System.Drawing.Size(140, 99)
        Me.GaugeContainer4.TabIndex = 35
        Me.GaugeContainer4.Tag = "Gallery Graphite #2"
        InputValue12.Name = "Default"
        Me.GaugeContainer4.Values.Add(InputValue12)
        '
        'GaugeContainer2
        '
        Me.GaugeContainer2.BackColor = System.Drawing.Color.LightGray
        Me.GaugeContainer2.BackFrame.FrameShape = Dundas.Gauges.WinControl.BackFrameShape.Rectangular
        Me.GaugeContainer2.BackFrame.FrameStyle = Dundas.Gauges.WinControl.BackFrameStyle.None
        CircularGauge13.BackFrame.BackColor = System.Drawing.Color.WhiteSmoke
        CircularGauge13.BackFrame.FrameColor = System.Drawing.Color.FromArgb(CType(CType(131, Byte), Integer), CType(CType(184, Byte), Integer), CType(CType(255, Byte), Integer))
        CircularGauge13.BackFrame.FrameGradientEndColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(81, Byte), Integer), CType(CType(190, Byte), Integer))
        CircularGauge13.BackFrame.FrameShape = Dundas.Gauges.WinControl.BackFrameShape.CircularN4
        CircularGauge13.BackFrame.FrameStyle = Dundas.Gauges.WinControl.BackFrameStyle.Simple
        CircularGauge13.Location.X = 0!
        CircularGauge13.Location.Y = 0!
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
        Me.GaugeContainer2.CircularGauges.Add(CircularGauge13)
        Me.GaugeContainer2.InternalBackgroundPaint = False
        Me.GaugeContainer2.Location = New System.Drawing.Point(8, 366)
        Me.GaugeContainer2.Margin = New System.Windows.Forms.Padding(4)
        Me.GaugeContainer2.Name = "GaugeContainer2"
        Me.GaugeContainer2.Size = New System.Drawing.Size(150, 155)
        StateIndicator2.Location.X = 26.0!
        StateIndicator2.Location.Y = 47.0!
        StateIndicator2.Name = "StateIndicator1"
        StateIndicator2.Parent = "CircularGauges.Default"
        StateIndicator2.Size.Height = 12.0!
        StateIndicator2.Size.Width = 12.0!
        State2.Name = "State1"
        StateIndicator2.States.Add(State2)
        Me.GaugeContainer2.StateIndicators.Add(StateIndicator2)
        Me.GaugeContainer2.TabIndex = 32
        Me.GaugeContainer2.Tag = "Gallery Electric Blue # 13"
        Me.ToolTip1.SetToolTip(Me.GaugeContainer2, "Double Click to Change Gauge Face")
        InputValue13.Name = "Default"
        Me.GaugeContainer2.Values.Add(InputValue13)
        '
        'GaugeContainer3
        '
        Me.GaugeContainer3.BackColor = System.Drawing.Color.Transparent
        Me.GaugeContainer3.BackFrame.FrameShape = Dundas.Gauges.WinControl.BackFrameShape.Rectangular
        Me.GaugeContainer3.BackFrame.FrameStyle = Dundas.Gauges.WinControl.BackFrameStyle.None
        CircularGauge14.BackFrame.FrameShape = Dundas.Gauges.WinControl.BackFrameShape.CircularN4
        CircularGauge14.BackFrame.FrameStyle = Dundas.Gauges.WinControl.BackFrameStyle.Simple
        CircularGauge14.Location.X = 0!
        CircularGauge14.Location.Y = 0!
        CircularGauge14.Name = "Default"
        CircularGauge14.PivotPoint.X = 50.0!
        CircularGauge14.PivotPoint.Y = 50.0!
        CircularPointer14.CapWidth = 30.0!
        CircularPointer14.Name = "Default"
        CircularGauge14.Pointers.Add(CircularPointer14)
        CircularScale14.FillColor = System.Drawing.Color.White
        CircularScale14.MajorTickMark.Width = 2.0!
        CircularScale14.MinorTickMark.Width = 1.5!
        CircularScale14.Name = "Default"
        CircularScale14.Width = 0.0!
        CircularGauge14.Scales.Add(CircularScale14)
        CircularGauge14.Size.Height = 100.0!
        CircularGauge14.Size.Width = 100.0!
        Me.GaugeContainer3.CircularGauges.Add(CircularGauge14)
        Me.GaugeContainer3.InternalBackgroundPaint = False
        Me.GaugeContainer3.Location = New System.Drawing.Point(8, 200)
        Me.GaugeContainer3.Margin = New System.Windows.Forms.Padding(4)
        Me.GaugeContainer3.Name = "GaugeContainer3"
        Me.GaugeContainer3.Size = New System.Drawing.Size(150, 155)
        StateIndicator3.Location.X = 22.0!
        StateIndicator3.Location.Y = 47.0!
        StateIndicator3.Name = "StateIndicator1"
        StateIndicator3.Parent = "CircularGauges.Default"
        StateIndicator3.Size.Height = 12.0!
        StateIndicator3.Size.Width = 24.0!
        State3.Name = "State1"
        StateIndicator3.States.Add(State3)
        Me.GaugeContainer3.StateIndicators.Add(StateIndicator3)
        Me.GaugeContainer3.TabIndex = 33
        Me.GaugeContainer3.Tag = "Gallery Pale Blue #9"
        Me.ToolTip1.SetToolTip(Me.GaugeContainer3, "Double Click to Change Gauge Face")
        InputValue14.Name = "Default"
        Me.GaugeContainer3.Values.Add(InputValue14)
        '
        'GaugeContainer15
        '
        Me.GaugeContainer15.BackFrame.FrameShape = Dundas.Gauges.WinControl.BackFrameShape.Rectangular
        Me.GaugeContainer15.BackFrame.FrameStyle = Dundas.Gauges.WinControl.BackFrameStyle.None
        CircularGauge15.BackFrame.BackColor = System.Drawing.Color.WhiteSmoke
        CircularGauge15.BackFrame.FrameColor = System.Drawing.Color.FromArgb(CType(CType(131, Byte), Integer), CType(CType(184, Byte), Integer), CType(CType(255, Byte), Integer))
        CircularGauge15.BackFrame.FrameGradientEndColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(81, Byte), Integer), CType(CType(190, Byte), Integer))
        CircularGauge15.BackFrame.FrameShape = Dundas.Gauges.WinControl.BackFrameShape.CircularN4
        CircularGauge15.BackFrame.FrameStyle = Dundas.Gauges.WinControl.BackFrameStyle.Edged
        CircularGauge15.Location.X = 0!
        CircularGauge15.Location.Y = 0!
        CircularGauge15.Name = "Default"
        CircularGauge15.PivotPoint.X = 50.0!
        CircularGauge15.PivotPoint.Y = 50.0!
        CircularPointer15.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        CircularPointer15.CapFillColor = System.Drawing.Color.WhiteSmoke
        CircularPointer15.CapFillGradientEndColor = System.Drawing.Color.Gainsboro
        CircularPointer15.Name = "Default"
        CircularGauge15.Pointers.Add(CircularPointer15)
        CircularRange13.BorderColor = System.Drawing.Color.Transparent
        CircularRange13.FillColor = System.Drawing.Color.Transparent
        CircularRange13.FillGradientEndColor = System.Drawing.Color.Lime
        CircularRange13.Name = "Range1"
        CircularGauge15.Ranges.Add(CircularRange13)
        CircularScale15.BorderColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        CircularScale15.FillColor = System.Drawing.Color.FromArgb(CType(CType(16, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        CircularScale15.FillGradientEndColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        CircularScale15.MajorTickMark.BorderColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        CircularScale15.MajorTickMark.FillColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(65, Byte), Integer), CType(CType(140, Byte), Integer), CType(CType(240, Byte), Integer))
        CircularScale15.MinorTickMark.BorderColor = System.Drawing.Color.Transparent
        CircularScale15.MinorTickMark.FillColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        CircularScale15.Name = "Default"
        CircularGauge15.Scales.Add(CircularScale15)
        CircularGauge15.Size.Height = 100.0!
        CircularGauge15.Size.Width = 100.0!
        Me.GaugeContainer15.CircularGauges.Add(CircularGauge15)
        Me.GaugeContainer15.InternalBackgroundPaint = False
        Me.GaugeContainer15.Location = New System.Drawing.Point(19, 48)
        Me.GaugeContainer15.Name = "GaugeContainer15"
        Me.GaugeContainer15.Size = New System.Drawing.Size(200, 200)
        Me.GaugeContainer15.TabIndex = 46
        Me.GaugeContainer15.Tag = "Gallery Electric Blue #13"
        InputValue15.Name = "Default"
        Me.GaugeContainer15.Values.Add(InputValue15)
        '
        'txtSelectedMixInfo
        '
        Me.txtSelectedMixInfo.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.txtSelectedMixInfo.BackColor = System.Drawing.Color.Gainsboro
        Me.txtSelectedMixInfo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSelectedMixInfo.Location = New System.Drawing.Point(211, 468)
        Me.txtSelectedMixInfo.Margin = New System.Windows.Forms.Padding(4)
        Me.txtSelectedMixInfo.Multiline = True
        Me.txtSelectedMixInfo.Name = "txtSelectedMixInfo"
        Me.txtSelectedMixInfo.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.txtSelectedMixInfo.Size = New System.Drawing.Size(715, 79)
        Me.txtSelectedMixInfo.TabIndex = 33
        Me.txtSelectedMixInfo.Tag = "Gallery Pale Blue #9"
        Me.ToolTip1.SetToolTip(Me.txtSelectedMixInfo, "ctrl+A selects all" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "ctrl+C copies selected text")
        '
        'chkIncludeSuppressedEntries
        '
        Me.chkIncludeSuppressedEntries.AutoSize = True
        Me.chkIncludeSuppressedEntries.Location = New System.Drawing.Point(155, 24)
        Me.chkIncludeSuppressedEntries.Name = "chkIncludeSuppressedEntries"
        Me.chkIncludeSuppressedEntries.Size = New System.Drawing.Size(244, 20)
        Me.chkIncludeSuppressedEntries.TabIndex = 35
        Me.chkIncludeSuppressedEntries.Text = "Include S&uppressed Mix Entries"
        Me.ToolTip1.SetToolTip(Me.chkIncludeSuppressedEntries, "If checked the Tasks shown as top CPU users include " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "those that have been suppressed " & _
                "from the ODT Mix display." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10))
        Me.chkIncludeSuppressedEntries.UseVisualStyleBackColor = True
        '
        'txtMixInfoLabel
        '
        Me.txtMixInfoLabel.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.txtMixInfoLabel.BackColor = System.Drawing.Color.Gainsboro
        Me.txtMixInfoLabel.Location = New System.Drawing.Point(70, 482)
        Me.txtMixInfoLabel.Multiline = True
        Me.txtMixInfoLabel.Name = "txtMixInfoLabel"
        Me.txtMixInfoLabel.ReadOnly = True
        Me.txtMixInfoLabel.Size = New System.Drawing.Size(100, 46)
        Me.txtMixInfoLabel.TabIndex = 34
        Me.txtMixInfoLabel.Text = "Mix Information"
        Me.txtMixInfoLabel.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuSelectDefaultGauge, Me.mnuGlassEffect})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.ShowCheckMargin = True
        Me.ContextMenuStrip1.ShowImageMargin = False
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(249, 48)
        '
        'mnuSelectDefaultGauge
        '
        Me.mnuSelectDefaultGauge.Name = "mnuSelectDefaultGauge"
        Me.mnuSelectDefaultGauge.Size = New System.Drawing.Size(248, 22)
        Me.mnuSelectDefaultGauge.Text = "&Select Gauge Face As Default"
        '
        'mnuGlassEffect
        '
        Me.mnuGlassEffect.Name = "mnuGlassEffect"
        Me.mnuGlassEffect.Size = New System.Drawing.Size(248, 22)
        Me.mnuGlassEffect.Text = "Gauge &Glass Effect Off"
        '
        'btnGraphUpdate
        '
        Me.btnGraphUpdate.BackColor = System.Drawing.Color.GreenYellow
        Me.btnGraphUpdate.Location = New System.Drawing.Point(12, 18)
        Me.btnGraphUpdate.Name = "btnGraphUpdate"
        Me.btnGraphUpdate.Size = New System.Drawing.Size(98, 46)
        Me.btnGraphUpdate.TabIndex = 38
        Me.btnGraphUpdate.Text = "&Graph Updates On"
        Me.btnGraphUpdate.UseVisualStyleBackColor = False
        '
        'tlpUtilGauge
        '
        Me.tlpUtilGauge.ColumnCount = 1
        Me.tlpUtilGauge.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tlpUtilGauge.Controls.Add(Me.grpGauges, 0, 0)
        Me.tlpUtilGauge.Location = New System.Drawing.Point(4, 82)
        Me.tlpUtilGauge.Name = "tlpUtilGauge"
        Me.tlpUtilGauge.RowCount = 1
        Me.tlpUtilGauge.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tlpUtilGauge.Size = New System.Drawing.Size(201, 234)
        Me.tlpUtilGauge.TabIndex = 39
        '
        'pctUtilizationGraph
        '
        Me.pctUtilizationGraph.Image = CType(componentResourceManager.GetObject("pctUtilizationGraph.Image"), System.Drawing.Image)
        Me.pctUtilizationGraph.Location = New System.Drawing.Point(207, 49)
        Me.pctUtilizationGraph.Margin = New System.Windows.Forms.Padding(4)
        Me.pctUtilizationGraph.Name = "pctUtilizationGraph"
        Me.pctUtilizationGraph.Size = New System.Drawing.Size(715, 415)
        Me.pctUtilizationGraph.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pctUtilizationGraph.TabIndex = 40
        Me.pctUtilizationGraph.TabStop = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(498, 25)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(133, 16)
        Me.Label1.TabIndex = 41
        Me.Label1.Text = "Highest Utilization"
        '
        'frmProcUtil
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(9.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(942, 565)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.txtMaxUtilization)
        Me.Controls.Add(Me.btnGraphUpdate)
        Me.Controls.Add(Me.chkIncludeSuppressedEntries)
        Me.Controls.Add(Me.pctUtilizationGraph)
        Me.Controls.Add(Me.tlpUtilGauge)
        Me.Controls.Add(Me.txtSelectedMixInfo)
        Me.Controls.Add(Me.txtMixInfoLabel)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.Name = "frmProcUtil"
        Me.Text = "Processor Utilization"
        Me.grpGauges.ResumeLayout(False)
        CType(Me.GaugeContainer1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GaugeContainer14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GaugeContainer6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GaugeContainer13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GaugeContainer12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GaugeContainer11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GaugeContainer10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GaugeContainer9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GaugeContainer8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GaugeContainer7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GaugeContainer5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GaugeContainer4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GaugeContainer2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GaugeContainer3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GaugeContainer15, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.tlpUtilGauge.ResumeLayout(False)
        CType(Me.pctUtilizationGraph, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents txtMaxUtilization As System.Windows.Forms.TextBox
    Friend WithEvents grpGauges As System.Windows.Forms.GroupBox
    Friend WithEvents GaugeContainer3 As Dundas.Gauges.WinControl.GaugeContainer
    Friend WithEvents GaugeContainer2 As Dundas.Gauges.WinControl.GaugeContainer
    Friend WithEvents GaugeContainer1 As Dundas.Gauges.WinControl.GaugeContainer
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents txtSelectedMixInfo As System.Windows.Forms.TextBox
    Friend WithEvents txtMixInfoLabel As System.Windows.Forms.TextBox
    Friend WithEvents chkIncludeSuppressedEntries As System.Windows.Forms.CheckBox
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents GaugeContainer5 As Dundas.Gauges.WinControl.GaugeContainer
    Friend WithEvents GaugeContainer4 As Dundas.Gauges.WinControl.GaugeContainer
    Friend WithEvents GaugeContainer11 As Dundas.Gauges.WinControl.GaugeContainer
    Friend WithEvents GaugeContainer10 As Dundas.Gauges.WinControl.GaugeContainer
    Friend WithEvents GaugeContainer9 As Dundas.Gauges.WinControl.GaugeContainer
    Friend WithEvents GaugeContainer8 As Dundas.Gauges.WinControl.GaugeContainer
    Friend WithEvents GaugeContainer7 As Dundas.Gauges.WinControl.GaugeContainer
    Friend WithEvents GaugeContainer6 As Dundas.Gauges.WinControl.GaugeContainer
    Friend WithEvents GaugeContainer13 As Dundas.Gauges.WinControl.GaugeContainer
    Friend WithEvents GaugeContainer12 As Dundas.Gauges.WinControl.GaugeContainer
    Friend WithEvents GaugeContainer15 As Dundas.Gauges.WinControl.GaugeContainer
    Friend WithEvents GaugeContainer14 As Dundas.Gauges.WinControl.GaugeContainer
    Friend WithEvents mnuSelectDefaultGauge As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuGlassEffect As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents btnGraphUpdate As System.Windows.Forms.Button
    Friend WithEvents tlpUtilGauge As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents pctUtilizationGraph As System.Windows.Forms.PictureBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
End Class
