Partial Class frmIORate
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim CircularGauge1 As Dundas.Gauges.WinControl.CircularGauge = New Dundas.Gauges.WinControl.CircularGauge
        Dim CircularGauge10 As Dundas.Gauges.WinControl.CircularGauge
        Dim CircularGauge11 As Dundas.Gauges.WinControl.CircularGauge
        Dim CircularGauge12 As Dundas.Gauges.WinControl.CircularGauge
        Dim CircularGauge13 As Dundas.Gauges.WinControl.CircularGauge
        Dim CircularGauge2 As Dundas.Gauges.WinControl.CircularGauge
        Dim CircularGauge3 As Dundas.Gauges.WinControl.CircularGauge
        Dim CircularGauge4 As Dundas.Gauges.WinControl.CircularGauge
        Dim CircularGauge5 As Dundas.Gauges.WinControl.CircularGauge
        Dim CircularGauge6 As Dundas.Gauges.WinControl.CircularGauge
        Dim CircularGauge7 As Dundas.Gauges.WinControl.CircularGauge
        Dim CircularGauge8 As Dundas.Gauges.WinControl.CircularGauge
        Dim CircularGauge9 As Dundas.Gauges.WinControl.CircularGauge
        Dim CircularPointer1 As Dundas.Gauges.WinControl.CircularPointer = New Dundas.Gauges.WinControl.CircularPointer
        Dim CircularPointer10 As Dundas.Gauges.WinControl.CircularPointer
        Dim CircularPointer11 As Dundas.Gauges.WinControl.CircularPointer
        Dim CircularPointer12 As Dundas.Gauges.WinControl.CircularPointer
        Dim CircularPointer13 As Dundas.Gauges.WinControl.CircularPointer
        Dim CircularPointer14 As Dundas.Gauges.WinControl.CircularPointer
        Dim CircularPointer15 As Dundas.Gauges.WinControl.CircularPointer
        Dim CircularPointer16 As Dundas.Gauges.WinControl.CircularPointer
        Dim CircularPointer17 As Dundas.Gauges.WinControl.CircularPointer
        Dim CircularPointer18 As Dundas.Gauges.WinControl.CircularPointer
        Dim CircularPointer19 As Dundas.Gauges.WinControl.CircularPointer
        Dim CircularPointer2 As Dundas.Gauges.WinControl.CircularPointer = New Dundas.Gauges.WinControl.CircularPointer
        Dim CircularPointer20 As Dundas.Gauges.WinControl.CircularPointer
        Dim CircularPointer3 As Dundas.Gauges.WinControl.CircularPointer
        Dim CircularPointer4 As Dundas.Gauges.WinControl.CircularPointer
        Dim CircularPointer5 As Dundas.Gauges.WinControl.CircularPointer
        Dim CircularPointer6 As Dundas.Gauges.WinControl.CircularPointer
        Dim CircularPointer7 As Dundas.Gauges.WinControl.CircularPointer
        Dim CircularPointer8 As Dundas.Gauges.WinControl.CircularPointer
        Dim CircularPointer9 As Dundas.Gauges.WinControl.CircularPointer
        Dim CircularScale1 As Dundas.Gauges.WinControl.CircularScale = New Dundas.Gauges.WinControl.CircularScale
        Dim CircularScale10 As Dundas.Gauges.WinControl.CircularScale
        Dim CircularScale11 As Dundas.Gauges.WinControl.CircularScale
        Dim CircularScale12 As Dundas.Gauges.WinControl.CircularScale
        Dim CircularScale13 As Dundas.Gauges.WinControl.CircularScale
        Dim CircularScale14 As Dundas.Gauges.WinControl.CircularScale
        Dim CircularScale15 As Dundas.Gauges.WinControl.CircularScale
        Dim CircularScale16 As Dundas.Gauges.WinControl.CircularScale
        Dim CircularScale17 As Dundas.Gauges.WinControl.CircularScale
        Dim CircularScale18 As Dundas.Gauges.WinControl.CircularScale
        Dim CircularScale19 As Dundas.Gauges.WinControl.CircularScale
        Dim CircularScale2 As Dundas.Gauges.WinControl.CircularScale
        Dim CircularScale20 As Dundas.Gauges.WinControl.CircularScale
        Dim CircularScale21 As Dundas.Gauges.WinControl.CircularScale
        Dim CircularScale22 As Dundas.Gauges.WinControl.CircularScale
        Dim CircularScale23 As Dundas.Gauges.WinControl.CircularScale
        Dim CircularScale24 As Dundas.Gauges.WinControl.CircularScale
        Dim CircularScale25 As Dundas.Gauges.WinControl.CircularScale
        Dim CircularScale26 As Dundas.Gauges.WinControl.CircularScale
        Dim CircularScale3 As Dundas.Gauges.WinControl.CircularScale
        Dim CircularScale4 As Dundas.Gauges.WinControl.CircularScale
        Dim CircularScale5 As Dundas.Gauges.WinControl.CircularScale
        Dim CircularScale6 As Dundas.Gauges.WinControl.CircularScale
        Dim CircularScale7 As Dundas.Gauges.WinControl.CircularScale
        Dim CircularScale8 As Dundas.Gauges.WinControl.CircularScale
        Dim CircularScale9 As Dundas.Gauges.WinControl.CircularScale
        Dim CustomLabel1 As Dundas.Gauges.WinControl.CustomLabel = New Dundas.Gauges.WinControl.CustomLabel
        CircularScale2 = New Dundas.Gauges.WinControl.CircularScale
        Dim CustomLabel2 As Dundas.Gauges.WinControl.CustomLabel
        Dim CustomLabel3 As Dundas.Gauges.WinControl.CustomLabel
        Dim CustomLabel4 As Dundas.Gauges.WinControl.CustomLabel
        Dim CustomLabel5 As Dundas.Gauges.WinControl.CustomLabel
        Dim CustomLabel6 As Dundas.Gauges.WinControl.CustomLabel
        Dim CustomLabel7 As Dundas.Gauges.WinControl.CustomLabel
        Dim GaugeLabel1 As Dundas.Gauges.WinControl.GaugeLabel
        Dim GaugeLabel10 As Dundas.Gauges.WinControl.GaugeLabel
        Dim GaugeLabel11 As Dundas.Gauges.WinControl.GaugeLabel
        Dim GaugeLabel12 As Dundas.Gauges.WinControl.GaugeLabel
        Dim GaugeLabel2 As Dundas.Gauges.WinControl.GaugeLabel
        Dim GaugeLabel3 As Dundas.Gauges.WinControl.GaugeLabel
        Dim GaugeLabel4 As Dundas.Gauges.WinControl.GaugeLabel
        Dim GaugeLabel5 As Dundas.Gauges.WinControl.GaugeLabel
        Dim GaugeLabel6 As Dundas.Gauges.WinControl.GaugeLabel
        Dim GaugeLabel7 As Dundas.Gauges.WinControl.GaugeLabel
        Dim GaugeLabel8 As Dundas.Gauges.WinControl.GaugeLabel
        Dim GaugeLabel9 As Dundas.Gauges.WinControl.GaugeLabel
        Dim InputValue1 As Dundas.Gauges.WinControl.InputValue
        Dim InputValue10 As Dundas.Gauges.WinControl.InputValue
        Dim InputValue11 As Dundas.Gauges.WinControl.InputValue
        Dim InputValue12 As Dundas.Gauges.WinControl.InputValue
        Dim InputValue13 As Dundas.Gauges.WinControl.InputValue
        Dim InputValue2 As Dundas.Gauges.WinControl.InputValue
        Dim InputValue3 As Dundas.Gauges.WinControl.InputValue
        Dim InputValue4 As Dundas.Gauges.WinControl.InputValue
        Dim InputValue5 As Dundas.Gauges.WinControl.InputValue
        Dim InputValue6 As Dundas.Gauges.WinControl.InputValue
        Dim InputValue7 As Dundas.Gauges.WinControl.InputValue
        Dim InputValue8 As Dundas.Gauges.WinControl.InputValue
        Dim InputValue9 As Dundas.Gauges.WinControl.InputValue
        Dim resources As System.ComponentModel.ComponentResourceManager
        Dim State1 As Dundas.Gauges.WinControl.State
        Dim State10 As Dundas.Gauges.WinControl.State
        Dim State11 As Dundas.Gauges.WinControl.State
        Dim State12 As Dundas.Gauges.WinControl.State
        Dim State13 As Dundas.Gauges.WinControl.State
        Dim State14 As Dundas.Gauges.WinControl.State
        Dim State2 As Dundas.Gauges.WinControl.State
        Dim State3 As Dundas.Gauges.WinControl.State
        Dim State4 As Dundas.Gauges.WinControl.State
        Dim State5 As Dundas.Gauges.WinControl.State
        Dim State6 As Dundas.Gauges.WinControl.State
        Dim State7 As Dundas.Gauges.WinControl.State
        Dim State8 As Dundas.Gauges.WinControl.State
        Dim State9 As Dundas.Gauges.WinControl.State
        Dim StateIndicator1 As Dundas.Gauges.WinControl.StateIndicator = New Dundas.Gauges.WinControl.StateIndicator
        State1 = New Dundas.Gauges.WinControl.State
        Dim StateIndicator10 As Dundas.Gauges.WinControl.StateIndicator
        Dim StateIndicator11 As Dundas.Gauges.WinControl.StateIndicator
        Dim StateIndicator12 As Dundas.Gauges.WinControl.StateIndicator
        Dim StateIndicator13 As Dundas.Gauges.WinControl.StateIndicator
        Dim StateIndicator14 As Dundas.Gauges.WinControl.StateIndicator
        Dim StateIndicator2 As Dundas.Gauges.WinControl.StateIndicator = New Dundas.Gauges.WinControl.StateIndicator
        State2 = New Dundas.Gauges.WinControl.State
        InputValue1 = New Dundas.Gauges.WinControl.InputValue
        CircularGauge2 = New Dundas.Gauges.WinControl.CircularGauge
        CircularPointer3 = New Dundas.Gauges.WinControl.CircularPointer
        CircularScale3 = New Dundas.Gauges.WinControl.CircularScale
        CircularScale4 = New Dundas.Gauges.WinControl.CircularScale
        InputValue2 = New Dundas.Gauges.WinControl.InputValue
        CircularGauge3 = New Dundas.Gauges.WinControl.CircularGauge
        CircularPointer4 = New Dundas.Gauges.WinControl.CircularPointer
        CircularScale5 = New Dundas.Gauges.WinControl.CircularScale
        CircularScale6 = New Dundas.Gauges.WinControl.CircularScale
        InputValue3 = New Dundas.Gauges.WinControl.InputValue
        CircularGauge4 = New Dundas.Gauges.WinControl.CircularGauge
        CircularPointer5 = New Dundas.Gauges.WinControl.CircularPointer
        CircularScale7 = New Dundas.Gauges.WinControl.CircularScale
        CircularScale8 = New Dundas.Gauges.WinControl.CircularScale
        InputValue4 = New Dundas.Gauges.WinControl.InputValue
        CircularGauge5 = New Dundas.Gauges.WinControl.CircularGauge
        CircularPointer6 = New Dundas.Gauges.WinControl.CircularPointer
        CircularScale9 = New Dundas.Gauges.WinControl.CircularScale
        CircularScale10 = New Dundas.Gauges.WinControl.CircularScale
        InputValue5 = New Dundas.Gauges.WinControl.InputValue
        CircularGauge6 = New Dundas.Gauges.WinControl.CircularGauge
        CircularPointer7 = New Dundas.Gauges.WinControl.CircularPointer
        CircularScale11 = New Dundas.Gauges.WinControl.CircularScale
        CircularScale12 = New Dundas.Gauges.WinControl.CircularScale
        InputValue6 = New Dundas.Gauges.WinControl.InputValue
        CircularGauge7 = New Dundas.Gauges.WinControl.CircularGauge
        CircularPointer8 = New Dundas.Gauges.WinControl.CircularPointer
        CircularScale13 = New Dundas.Gauges.WinControl.CircularScale
        CircularScale14 = New Dundas.Gauges.WinControl.CircularScale
        InputValue7 = New Dundas.Gauges.WinControl.InputValue
        CircularGauge8 = New Dundas.Gauges.WinControl.CircularGauge
        CircularPointer9 = New Dundas.Gauges.WinControl.CircularPointer
        CircularPointer10 = New Dundas.Gauges.WinControl.CircularPointer
        CircularScale15 = New Dundas.Gauges.WinControl.CircularScale
        CustomLabel2 = New Dundas.Gauges.WinControl.CustomLabel
        CircularScale16 = New Dundas.Gauges.WinControl.CircularScale
        GaugeLabel1 = New Dundas.Gauges.WinControl.GaugeLabel
        GaugeLabel2 = New Dundas.Gauges.WinControl.GaugeLabel
        Dim StateIndicator3 As Dundas.Gauges.WinControl.StateIndicator = New Dundas.Gauges.WinControl.StateIndicator
        State3 = New Dundas.Gauges.WinControl.State
        Dim StateIndicator4 As Dundas.Gauges.WinControl.StateIndicator = New Dundas.Gauges.WinControl.StateIndicator
        State4 = New Dundas.Gauges.WinControl.State
        InputValue8 = New Dundas.Gauges.WinControl.InputValue
        CircularGauge9 = New Dundas.Gauges.WinControl.CircularGauge
        CircularPointer11 = New Dundas.Gauges.WinControl.CircularPointer
        CircularPointer12 = New Dundas.Gauges.WinControl.CircularPointer
        CircularScale17 = New Dundas.Gauges.WinControl.CircularScale
        CustomLabel3 = New Dundas.Gauges.WinControl.CustomLabel
        CircularScale18 = New Dundas.Gauges.WinControl.CircularScale
        GaugeLabel3 = New Dundas.Gauges.WinControl.GaugeLabel
        GaugeLabel4 = New Dundas.Gauges.WinControl.GaugeLabel
        Dim StateIndicator5 As Dundas.Gauges.WinControl.StateIndicator = New Dundas.Gauges.WinControl.StateIndicator
        State5 = New Dundas.Gauges.WinControl.State
        Dim StateIndicator6 As Dundas.Gauges.WinControl.StateIndicator = New Dundas.Gauges.WinControl.StateIndicator
        State6 = New Dundas.Gauges.WinControl.State
        InputValue9 = New Dundas.Gauges.WinControl.InputValue
        CircularGauge10 = New Dundas.Gauges.WinControl.CircularGauge
        CircularPointer13 = New Dundas.Gauges.WinControl.CircularPointer
        CircularPointer14 = New Dundas.Gauges.WinControl.CircularPointer
        CircularScale19 = New Dundas.Gauges.WinControl.CircularScale
        CustomLabel4 = New Dundas.Gauges.WinControl.CustomLabel
        CircularScale20 = New Dundas.Gauges.WinControl.CircularScale
        GaugeLabel5 = New Dundas.Gauges.WinControl.GaugeLabel
        GaugeLabel6 = New Dundas.Gauges.WinControl.GaugeLabel
        Dim StateIndicator7 As Dundas.Gauges.WinControl.StateIndicator = New Dundas.Gauges.WinControl.StateIndicator
        State7 = New Dundas.Gauges.WinControl.State
        Dim StateIndicator8 As Dundas.Gauges.WinControl.StateIndicator = New Dundas.Gauges.WinControl.StateIndicator
        State8 = New Dundas.Gauges.WinControl.State
        InputValue10 = New Dundas.Gauges.WinControl.InputValue
        CircularGauge11 = New Dundas.Gauges.WinControl.CircularGauge
        CircularPointer15 = New Dundas.Gauges.WinControl.CircularPointer
        CircularPointer16 = New Dundas.Gauges.WinControl.CircularPointer
        CircularScale21 = New Dundas.Gauges.WinControl.CircularScale
        CustomLabel5 = New Dundas.Gauges.WinControl.CustomLabel
        CircularScale22 = New Dundas.Gauges.WinControl.CircularScale
        GaugeLabel7 = New Dundas.Gauges.WinControl.GaugeLabel
        GaugeLabel8 = New Dundas.Gauges.WinControl.GaugeLabel
        Dim StateIndicator9 As Dundas.Gauges.WinControl.StateIndicator = New Dundas.Gauges.WinControl.StateIndicator
        State9 = New Dundas.Gauges.WinControl.State
        StateIndicator10 = New Dundas.Gauges.WinControl.StateIndicator
        State10 = New Dundas.Gauges.WinControl.State
        InputValue11 = New Dundas.Gauges.WinControl.InputValue
        CircularGauge12 = New Dundas.Gauges.WinControl.CircularGauge
        CircularPointer17 = New Dundas.Gauges.WinControl.CircularPointer
        CircularPointer18 = New Dundas.Gauges.WinControl.CircularPointer
        CircularScale23 = New Dundas.Gauges.WinControl.CircularScale
        CustomLabel6 = New Dundas.Gauges.WinControl.CustomLabel
        CircularScale24 = New Dundas.Gauges.WinControl.CircularScale
        GaugeLabel9 = New Dundas.Gauges.WinControl.GaugeLabel
        GaugeLabel10 = New Dundas.Gauges.WinControl.GaugeLabel
        StateIndicator11 = New Dundas.Gauges.WinControl.StateIndicator
        State11 = New Dundas.Gauges.WinControl.State
        StateIndicator12 = New Dundas.Gauges.WinControl.StateIndicator
        State12 = New Dundas.Gauges.WinControl.State
        InputValue12 = New Dundas.Gauges.WinControl.InputValue
        CircularGauge13 = New Dundas.Gauges.WinControl.CircularGauge
        CircularPointer19 = New Dundas.Gauges.WinControl.CircularPointer
        CircularPointer20 = New Dundas.Gauges.WinControl.CircularPointer
        CircularScale25 = New Dundas.Gauges.WinControl.CircularScale
        CustomLabel7 = New Dundas.Gauges.WinControl.CustomLabel
        CircularScale26 = New Dundas.Gauges.WinControl.CircularScale
        GaugeLabel11 = New Dundas.Gauges.WinControl.GaugeLabel
        GaugeLabel12 = New Dundas.Gauges.WinControl.GaugeLabel
        StateIndicator13 = New Dundas.Gauges.WinControl.StateIndicator
        State13 = New Dundas.Gauges.WinControl.State
        StateIndicator14 = New Dundas.Gauges.WinControl.StateIndicator
        State14 = New Dundas.Gauges.WinControl.State
        InputValue13 = New Dundas.Gauges.WinControl.InputValue
        resources = New System.ComponentModel.ComponentResourceManager(GetType(frmIORate))
        Me.Label1 = New System.Windows.Forms.Label
        Me.txtStatisticsDisplay = New System.Windows.Forms.TextBox
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.txtSelectedMixInfo = New System.Windows.Forms.TextBox
        Me.grpIO = New System.Windows.Forms.GroupBox
        Me.GaugeContainer1 = New Dundas.Gauges.WinControl.GaugeContainer
        Me.GaugeContainer13 = New Dundas.Gauges.WinControl.GaugeContainer
        Me.GaugeContainer12 = New Dundas.Gauges.WinControl.GaugeContainer
        Me.GaugeContainer11 = New Dundas.Gauges.WinControl.GaugeContainer
        Me.GaugeContainer10 = New Dundas.Gauges.WinControl.GaugeContainer
        Me.GaugeContainer9 = New Dundas.Gauges.WinControl.GaugeContainer
        Me.GaugeContainer8 = New Dundas.Gauges.WinControl.GaugeContainer
        Me.GaugeContainer7 = New Dundas.Gauges.WinControl.GaugeContainer
        Me.GaugeContainer6 = New Dundas.Gauges.WinControl.GaugeContainer
        Me.GaugeContainer4 = New Dundas.Gauges.WinControl.GaugeContainer
        Me.GaugeContainer5 = New Dundas.Gauges.WinControl.GaugeContainer
        Me.GaugeContainer3 = New Dundas.Gauges.WinControl.GaugeContainer
        Me.GaugeContainer2 = New Dundas.Gauges.WinControl.GaugeContainer
        Me.cmbStatToDisplay = New System.Windows.Forms.ComboBox
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.mnuSelectAsDefault = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuGlassEffect = New System.Windows.Forms.ToolStripMenuItem
        Me.pctIORate = New System.Windows.Forms.PictureBox
        Me.btnGraphUpdate = New System.Windows.Forms.Button
        Me.txtMixInfoLabel = New System.Windows.Forms.TextBox
        Me.tlpIOGauge = New System.Windows.Forms.TableLayoutPanel
        Me.grpIO.SuspendLayout()
        CType(Me.GaugeContainer1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GaugeContainer13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GaugeContainer12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GaugeContainer11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GaugeContainer10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GaugeContainer9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GaugeContainer8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GaugeContainer7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GaugeContainer6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GaugeContainer4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GaugeContainer5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GaugeContainer3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GaugeContainer2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ContextMenuStrip1.SuspendLayout()
        CType(Me.pctIORate, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tlpIOGauge.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(215, 24)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(84, 25)
        Me.Label1.TabIndex = 16
        Me.Label1.Text = "IO Rate"
        '
        'txtStatisticsDisplay
        '
        Me.txtStatisticsDisplay.Location = New System.Drawing.Point(510, 26)
        Me.txtStatisticsDisplay.Margin = New System.Windows.Forms.Padding(4)
        Me.txtStatisticsDisplay.Name = "txtStatisticsDisplay"
        Me.txtStatisticsDisplay.Size = New System.Drawing.Size(408, 23)
        Me.txtStatisticsDisplay.TabIndex = 23
        Me.txtStatisticsDisplay.TabStop = False
        Me.txtStatisticsDisplay.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtSelectedMixInfo
        '
        Me.txtSelectedMixInfo.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.txtSelectedMixInfo.BackColor = System.Drawing.Color.Gainsboro
        Me.txtSelectedMixInfo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSelectedMixInfo.Location = New System.Drawing.Point(203, 479)
        Me.txtSelectedMixInfo.Margin = New System.Windows.Forms.Padding(4)
        Me.txtSelectedMixInfo.Multiline = True
        Me.txtSelectedMixInfo.Name = "txtSelectedMixInfo"
        Me.txtSelectedMixInfo.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.txtSelectedMixInfo.Size = New System.Drawing.Size(715, 60)
        Me.txtSelectedMixInfo.TabIndex = 34
        Me.txtSelectedMixInfo.Tag = "Gallery Pale Blue #9"
        Me.ToolTip1.SetToolTip(Me.txtSelectedMixInfo, "ctrl+A selects all" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "ctrl+C copies selected text")
        '
        'grpIO
        '
        Me.grpIO.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.grpIO.Controls.Add(Me.GaugeContainer1)
        Me.grpIO.Controls.Add(Me.GaugeContainer13)
        Me.grpIO.Controls.Add(Me.GaugeContainer12)
        Me.grpIO.Controls.Add(Me.GaugeContainer11)
        Me.grpIO.Controls.Add(Me.GaugeContainer10)
        Me.grpIO.Controls.Add(Me.GaugeContainer9)
        Me.grpIO.Controls.Add(Me.GaugeContainer8)
        Me.grpIO.Controls.Add(Me.GaugeContainer7)
        Me.grpIO.Controls.Add(Me.GaugeContainer6)
        Me.grpIO.Controls.Add(Me.GaugeContainer4)
        Me.grpIO.Controls.Add(Me.GaugeContainer5)
        Me.grpIO.Controls.Add(Me.GaugeContainer3)
        Me.grpIO.Controls.Add(Me.GaugeContainer2)
        Me.grpIO.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpIO.Location = New System.Drawing.Point(4, 4)
        Me.grpIO.Margin = New System.Windows.Forms.Padding(4)
        Me.grpIO.Name = "grpIO"
        Me.grpIO.Padding = New System.Windows.Forms.Padding(4)
        Me.grpIO.Size = New System.Drawing.Size(187, 212)
        Me.grpIO.TabIndex = 20
        Me.grpIO.TabStop = False
        Me.ToolTip1.SetToolTip(Me.grpIO, "Double Click to Change the IO Statistic Displayed")
        '
        'GaugeContainer1
        '
        Me.GaugeContainer1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.GaugeContainer1.BackColor = System.Drawing.Color.LightGray
        Me.GaugeContainer1.BackFrame.BackColor = System.Drawing.Color.Black
        Me.GaugeContainer1.BackFrame.BackGradientEndColor = System.Drawing.Color.FromArgb(CType(CType(26, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(105, Byte), Integer))
        Me.GaugeContainer1.BackFrame.BackGradientType = Dundas.Gauges.WinControl.GradientType.None
        Me.GaugeContainer1.BackFrame.FrameColor = System.Drawing.Color.DarkGray
        Me.GaugeContainer1.BackFrame.FrameGradientType = Dundas.Gauges.WinControl.GradientType.None
        Me.GaugeContainer1.BackFrame.FrameShape = Dundas.Gauges.WinControl.BackFrameShape.Circular
        Me.GaugeContainer1.BackFrame.FrameStyle = Dundas.Gauges.WinControl.BackFrameStyle.None
        Me.GaugeContainer1.BackFrame.FrameWidth = 2.0!
        CircularGauge1.BackFrame.BackColor = System.Drawing.Color.Black
        CircularGauge1.BackFrame.BackGradientEndColor = System.Drawing.Color.FromArgb(CType(CType(26, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(105, Byte), Integer))
        CircularGauge1.BackFrame.BackGradientType = Dundas.Gauges.WinControl.GradientType.None
        CircularGauge1.BackFrame.FrameColor = System.Drawing.Color.DarkGray
        CircularGauge1.BackFrame.FrameGradientType = Dundas.Gauges.WinControl.GradientType.None
        CircularGauge1.BackFrame.FrameShape = Dundas.Gauges.WinControl.BackFrameShape.CircularN3
        CircularGauge1.BackFrame.FrameStyle = Dundas.Gauges.WinControl.BackFrameStyle.Simple
        CircularGauge1.BackFrame.FrameWidth = 2.0!
        CircularGauge1.Location.X = 0.0!
        CircularGauge1.Location.Y = 0.0!
        CircularGauge1.Name = "Default"
        CircularGauge1.PivotPoint.X = 50.0!
        CircularGauge1.PivotPoint.Y = 50.0!
        CircularPointer1.BorderWidth = 0
        CircularPointer1.CapFillColor = System.Drawing.Color.Silver
        CircularPointer1.CapFillGradientType = Dundas.Gauges.WinControl.GradientType.None
        CircularPointer1.CapWidth = 30.0!
        CircularPointer1.FillGradientType = Dundas.Gauges.WinControl.GradientType.None
        CircularPointer1.Name = "KBs"
        CircularPointer1.NeedleStyle = Dundas.Gauges.WinControl.NeedleStyle.Style4
        CircularPointer1.ScaleName = "KBs"
        CircularPointer1.ShadowOffset = 0.0!
        CircularPointer2.Name = "IOs"
        CircularPointer2.ScaleName = "IOs"
        CircularGauge1.Pointers.Add(CircularPointer1)
        CircularGauge1.Pointers.Add(CircularPointer2)
        CircularScale1.BorderColor = System.Drawing.Color.White
        CircularScale1.BorderWidth = 1
        CustomLabel1.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Bold)
        CustomLabel1.Name = "CustomLabel1"
        CustomLabel1.Text = "1,000 IO/sec"
        CustomLabel1.TextColor = System.Drawing.Color.White
        CustomLabel1.TickMarkStyle.Length = 10.0!
        CustomLabel1.TickMarkStyle.Shape = Dundas.Gauges.WinControl.MarkerStyle.None
        CustomLabel1.TickMarkStyle.Width = 6.0!
        CircularScale1.CustomLabels.Add(CustomLabel1)
        CircularScale1.FillColor = System.Drawing.Color.White
        CircularScale1.LabelStyle.TextColor = System.Drawing.Color.White
        CircularScale1.MajorTickMark.BorderWidth = 0
        CircularScale1.MajorTickMark.FillColor = System.Drawing.Color.White
        CircularScale1.MajorTickMark.Shape = Dundas.Gauges.WinControl.MarkerStyle.Circle
        CircularScale1.MajorTickMark.Width = 2.0!
        CircularScale1.Maximum = 1000.0R
        CircularScale1.MinorTickMark.BorderWidth = 0
        CircularScale1.MinorTickMark.FillColor = System.Drawing.Color.White
        CircularScale1.MinorTickMark.Visible = False
        CircularScale1.MinorTickMark.Width = 1.5!
        CircularScale1.Name = "KBs"
        CircularScale1.ShadowOffset = 0.0!
        CircularScale1.StartAngle = 0.0!
        CircularScale1.Width = 0.0!
        CircularScale2.BorderColor = System.Drawing.Color.White
        CircularScale2.BorderWidth = 1
        CircularScale2.FillColor = System.Drawing.Color.White
        CircularScale2.LabelStyle.TextColor = System.Drawing.Color.White
        CircularScale2.MajorTickMark.BorderWidth = 0
        CircularScale2.MajorTickMark.FillColor = System.Drawing.Color.White
        CircularScale2.MajorTickMark.Shape = Dundas.Gauges.WinControl.MarkerStyle.Circle
        CircularScale2.MajorTickMark.Width = 2.0!
        CircularScale2.MinorTickMark.BorderWidth = 0
        CircularScale2.MinorTickMark.FillColor = System.Drawing.Color.White
        CircularScale2.MinorTickMark.Width = 1.5!
        CircularScale2.Name = "IOs"
        CircularScale2.Radius = 24.0!
        CircularScale2.ShadowOffset = 0.0!
        CircularScale2.StartAngle = 60.0!
        CircularScale2.SweepAngle = 240.0!
        CircularScale2.Width = 0.0!
        CircularGauge1.Scales.Add(CircularScale1)
        CircularGauge1.Scales.Add(CircularScale2)
        CircularGauge1.Size.Height = 100.0!
        CircularGauge1.Size.Width = 100.0!
        Me.GaugeContainer1.CircularGauges.Add(CircularGauge1)
        Me.GaugeContainer1.InternalBackgroundPaint = False
        Me.GaugeContainer1.Location = New System.Drawing.Point(0, 0)
        Me.GaugeContainer1.Margin = New System.Windows.Forms.Padding(4)
        Me.GaugeContainer1.Name = "GaugeContainer1"
        Me.GaugeContainer1.Size = New System.Drawing.Size(187, 210)
        StateIndicator1.Location.X = 5.0!
        StateIndicator1.Location.Y = 47.0!
        StateIndicator1.Name = "KBs"
        StateIndicator1.Parent = "CircularGauges.Default"
        StateIndicator1.Size.Height = 9.0!
        StateIndicator1.Size.Width = 18.0!
        State1.FillColor = System.Drawing.Color.Orange
        State1.Name = "State1"
        StateIndicator1.States.Add(State1)
        StateIndicator2.Location.X = 29.0!
        StateIndicator2.Location.Y = 48.0!
        StateIndicator2.Name = "IOs"
        StateIndicator2.Parent = "CircularGauges.Default"
        StateIndicator2.Size.Height = 6.0!
        StateIndicator2.Size.Width = 12.0!
        State2.FillColor = System.Drawing.Color.Orange
        State2.Name = "State1"
        StateIndicator2.States.Add(State2)
        Me.GaugeContainer1.StateIndicators.Add(StateIndicator1)
        Me.GaugeContainer1.StateIndicators.Add(StateIndicator2)
        Me.GaugeContainer1.TabIndex = 22
        Me.GaugeContainer1.TabStop = False
        Me.GaugeContainer1.Tag = "Gallery Graphite #2?"
        Me.ToolTip1.SetToolTip(Me.GaugeContainer1, "Double Click to Change Gauge Face")
        InputValue1.Name = "Default"
        Me.GaugeContainer1.Values.Add(InputValue1)
        '
        'GaugeContainer13
        '
        Me.GaugeContainer13.BackColor = System.Drawing.Color.LightGray
        Me.GaugeContainer13.BackFrame.FrameShape = Dundas.Gauges.WinControl.BackFrameShape.Circular
        Me.GaugeContainer13.BackFrame.FrameStyle = Dundas.Gauges.WinControl.BackFrameStyle.None
        CircularGauge2.BackFrame.BackColor = System.Drawing.Color.WhiteSmoke
        CircularGauge2.BackFrame.FrameColor = System.Drawing.Color.FromArgb(CType(CType(131, Byte), Integer), CType(CType(184, Byte), Integer), CType(CType(255, Byte), Integer))
        CircularGauge2.BackFrame.FrameGradientEndColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(81, Byte), Integer), CType(CType(190, Byte), Integer))
        CircularGauge2.BackFrame.FrameShape = Dundas.Gauges.WinControl.BackFrameShape.CircularN3
        CircularGauge2.BackFrame.FrameStyle = Dundas.Gauges.WinControl.BackFrameStyle.Edged
        CircularGauge2.Location.X = 0.0!
        CircularGauge2.Location.Y = 0.0!
        CircularGauge2.Name = "Default"
        CircularGauge2.PivotPoint.X = 50.0!
        CircularGauge2.PivotPoint.Y = 50.0!
        CircularPointer3.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        CircularPointer3.CapFillColor = System.Drawing.Color.WhiteSmoke
        CircularPointer3.CapFillGradientEndColor = System.Drawing.Color.Gainsboro
        CircularPointer3.Name = "Default"
        CircularGauge2.Pointers.Add(CircularPointer3)
        CircularScale3.BorderColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        CircularScale3.FillColor = System.Drawing.Color.FromArgb(CType(CType(16, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        CircularScale3.FillGradientEndColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        CircularScale3.MajorTickMark.BorderColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        CircularScale3.MajorTickMark.FillColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(65, Byte), Integer), CType(CType(140, Byte), Integer), CType(CType(240, Byte), Integer))
        CircularScale3.MinorTickMark.BorderColor = System.Drawing.Color.Transparent
        CircularScale3.MinorTickMark.FillColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        CircularScale3.Name = "Default"
        CircularScale4.BorderColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        CircularScale4.FillColor = System.Drawing.Color.FromArgb(CType(CType(16, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        CircularScale4.FillGradientEndColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        CircularScale4.MajorTickMark.BorderColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        CircularScale4.MajorTickMark.FillColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(65, Byte), Integer), CType(CType(140, Byte), Integer), CType(CType(240, Byte), Integer))
        CircularScale4.Maximum = 265.0R
        CircularScale4.Minimum = 5.0R
        CircularScale4.MinorTickMark.BorderColor = System.Drawing.Color.Transparent
        CircularScale4.MinorTickMark.FillColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        CircularScale4.Name = "Secondary"
        CircularScale4.Radius = 24.0!
        CircularGauge2.Scales.Add(CircularScale3)
        CircularGauge2.Scales.Add(CircularScale4)
        CircularGauge2.Size.Height = 100.0!
        CircularGauge2.Size.Width = 100.0!
        Me.GaugeContainer13.CircularGauges.Add(CircularGauge2)
        Me.GaugeContainer13.InternalBackgroundPaint = False
        Me.GaugeContainer13.Location = New System.Drawing.Point(79, 261)
        Me.GaugeContainer13.Name = "GaugeContainer13"
        Me.GaugeContainer13.Size = New System.Drawing.Size(117, 115)
        Me.GaugeContainer13.TabIndex = 28
        Me.GaugeContainer13.Tag = "Gallery Electric Blue #13"
        InputValue2.Name = "Default"
        Me.GaugeContainer13.Values.Add(InputValue2)
        '
        'GaugeContainer12
        '
        Me.GaugeContainer12.BackColor = System.Drawing.SystemColors.ScrollBar
        Me.GaugeContainer12.BackFrame.FrameShape = Dundas.Gauges.WinControl.BackFrameShape.Circular
        Me.GaugeContainer12.BackFrame.FrameStyle = Dundas.Gauges.WinControl.BackFrameStyle.None
        CircularGauge3.BackFrame.BackColor = System.Drawing.Color.FromArgb(CType(CType(205, Byte), Integer), CType(CType(220, Byte), Integer), CType(CType(228, Byte), Integer))
        CircularGauge3.BackFrame.FrameColor = System.Drawing.Color.FromArgb(CType(CType(188, Byte), Integer), CType(CType(205, Byte), Integer), CType(CType(215, Byte), Integer))
        CircularGauge3.BackFrame.FrameGradientEndColor = System.Drawing.Color.Black
        CircularGauge3.BackFrame.FrameShape = Dundas.Gauges.WinControl.BackFrameShape.CircularN3
        CircularGauge3.BackFrame.FrameStyle = Dundas.Gauges.WinControl.BackFrameStyle.Edged
        CircularGauge3.Location.X = 0.0!
        CircularGauge3.Location.Y = 0.0!
        CircularGauge3.Name = "Default"
        CircularGauge3.PivotPoint.X = 50.0!
        CircularGauge3.PivotPoint.Y = 50.0!
        CircularPointer4.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        CircularPointer4.CapFillColor = System.Drawing.Color.FromArgb(CType(CType(188, Byte), Integer), CType(CType(205, Byte), Integer), CType(CType(215, Byte), Integer))
        CircularPointer4.CapFillGradientEndColor = System.Drawing.Color.DarkGray
        CircularPointer4.FillGradientEndColor = System.Drawing.Color.FromArgb(CType(CType(65, Byte), Integer), CType(CType(140, Byte), Integer), CType(CType(240, Byte), Integer))
        CircularPointer4.Name = "Default"
        CircularGauge3.Pointers.Add(CircularPointer4)
        CircularScale5.BorderColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        CircularScale5.FillColor = System.Drawing.Color.FromArgb(CType(CType(16, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        CircularScale5.FillGradientEndColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        CircularScale5.MajorTickMark.BorderColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        CircularScale5.MajorTickMark.FillColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(65, Byte), Integer), CType(CType(140, Byte), Integer), CType(CType(240, Byte), Integer))
        CircularScale5.MinorTickMark.BorderColor = System.Drawing.Color.Transparent
        CircularScale5.MinorTickMark.FillColor = System.Drawing.Color.FromArgb(CType(CType(16, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        CircularScale5.Name = "Default"
        CircularScale6.BorderColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        CircularScale6.FillColor = System.Drawing.Color.FromArgb(CType(CType(16, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        CircularScale6.FillGradientEndColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        CircularScale6.MajorTickMark.BorderColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        CircularScale6.MajorTickMark.FillColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(65, Byte), Integer), CType(CType(140, Byte), Integer), CType(CType(240, Byte), Integer))
        CircularScale6.Maximum = 265.0R
        CircularScale6.Minimum = 5.0R
        CircularScale6.MinorTickMark.BorderColor = System.Drawing.Color.Transparent
        CircularScale6.MinorTickMark.FillColor = System.Drawing.Color.FromArgb(CType(CType(16, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        CircularScale6.Name = "Secondary"
        CircularScale6.Radius = 24.0!
        CircularGauge3.Scales.Add(CircularScale5)
        CircularGauge3.Scales.Add(CircularScale6)
        CircularGauge3.Size.Height = 100.0!
        CircularGauge3.Size.Width = 100.0!
        Me.GaugeContainer12.CircularGauges.Add(CircularGauge3)
        Me.GaugeContainer12.InternalBackgroundPaint = False
        Me.GaugeContainer12.Location = New System.Drawing.Point(125, 242)
        Me.GaugeContainer12.Name = "GaugeContainer12"
        Me.GaugeContainer12.Size = New System.Drawing.Size(97, 110)
        Me.GaugeContainer12.TabIndex = 27
        Me.GaugeContainer12.Tag = "Gallery Pale Grey #12"
        InputValue3.Name = "Default"
        Me.GaugeContainer12.Values.Add(InputValue3)
        '
        'GaugeContainer11
        '
        Me.GaugeContainer11.BackColor = System.Drawing.SystemColors.ScrollBar
        Me.GaugeContainer11.BackFrame.BackColor = System.Drawing.Color.LightGray
        Me.GaugeContainer11.BackFrame.BackGradientEndColor = System.Drawing.Color.White
        Me.GaugeContainer11.BackFrame.BackGradientType = Dundas.Gauges.WinControl.GradientType.Center
        Me.GaugeContainer11.BackFrame.BorderWidth = 1
        Me.GaugeContainer11.BackFrame.FrameGradientEndColor = System.Drawing.Color.Black
        Me.GaugeContainer11.BackFrame.FrameGradientType = Dundas.Gauges.WinControl.GradientType.TopBottom
        Me.GaugeContainer11.BackFrame.FrameShape = Dundas.Gauges.WinControl.BackFrameShape.Circular
        Me.GaugeContainer11.BackFrame.FrameStyle = Dundas.Gauges.WinControl.BackFrameStyle.None
        CircularGauge4.BackFrame.BackColor = System.Drawing.Color.LightGray
        CircularGauge4.BackFrame.BackGradientEndColor = System.Drawing.Color.White
        CircularGauge4.BackFrame.BackGradientType = Dundas.Gauges.WinControl.GradientType.Center
        CircularGauge4.BackFrame.BorderWidth = 1
        CircularGauge4.BackFrame.FrameGradientEndColor = System.Drawing.Color.Black
        CircularGauge4.BackFrame.FrameGradientType = Dundas.Gauges.WinControl.GradientType.TopBottom
        CircularGauge4.BackFrame.FrameShape = Dundas.Gauges.WinControl.BackFrameShape.CircularN3
        CircularGauge4.BackFrame.FrameStyle = Dundas.Gauges.WinControl.BackFrameStyle.Edged
        CircularGauge4.Location.X = 0.0!
        CircularGauge4.Location.Y = 0.0!
        CircularGauge4.Name = "Default"
        CircularGauge4.PivotPoint.X = 50.0!
        CircularGauge4.PivotPoint.Y = 50.0!
        CircularPointer5.CapFillColor = System.Drawing.Color.White
        CircularPointer5.CapFillGradientEndColor = System.Drawing.Color.Silver
        CircularPointer5.CapFillGradientType = Dundas.Gauges.WinControl.GradientType.TopBottom
        CircularPointer5.FillColor = System.Drawing.Color.Red
        CircularPointer5.FillGradientEndColor = System.Drawing.Color.White
        CircularPointer5.Name = "Default"
        CircularPointer5.NeedleStyle = Dundas.Gauges.WinControl.NeedleStyle.Style4
        CircularGauge4.Pointers.Add(CircularPointer5)
        CircularScale7.BorderWidth = 1
        CircularScale7.FillColor = System.Drawing.Color.Black
        CircularScale7.FillGradientType = Dundas.Gauges.WinControl.GradientType.TopBottom
        CircularScale7.MajorTickMark.FillColor = System.Drawing.Color.Black
        CircularScale7.MajorTickMark.Shape = Dundas.Gauges.WinControl.MarkerStyle.Star6
        CircularScale7.Name = "Default"
        CircularScale8.BorderWidth = 1
        CircularScale8.FillColor = System.Drawing.Color.Black
        CircularScale8.FillGradientType = Dundas.Gauges.WinControl.GradientType.TopBottom
        CircularScale8.MajorTickMark.FillColor = System.Drawing.Color.Black
        CircularScale8.MajorTickMark.Shape = Dundas.Gauges.WinControl.MarkerStyle.Star6
        CircularScale8.Maximum = 265.0R
        CircularScale8.Minimum = 5.0R
        CircularScale8.Name = "Secondary"
        CircularScale8.Radius = 24.0!
        CircularGauge4.Scales.Add(CircularScale7)
        CircularGauge4.Scales.Add(CircularScale8)
        CircularGauge4.Size.Height = 100.0!
        CircularGauge4.Size.Width = 100.0!
        Me.GaugeContainer11.CircularGauges.Add(CircularGauge4)
        Me.GaugeContainer11.InternalBackgroundPaint = False
        Me.GaugeContainer11.Location = New System.Drawing.Point(38, 236)
        Me.GaugeContainer11.Name = "GaugeContainer11"
        Me.GaugeContainer11.Size = New System.Drawing.Size(122, 132)
        Me.GaugeContainer11.TabIndex = 26
        Me.GaugeContainer11.Tag = "Gallery Grey #8"
        InputValue4.Name = "Default"
        Me.GaugeContainer11.Values.Add(InputValue4)
        '
        'GaugeContainer10
        '
        Me.GaugeContainer10.BackColor = System.Drawing.SystemColors.ScrollBar
        Me.GaugeContainer10.BackFrame.BackColor = System.Drawing.Color.Gold
        Me.GaugeContainer10.BackFrame.BackGradientType = Dundas.Gauges.WinControl.GradientType.None
        Me.GaugeContainer10.BackFrame.FrameColor = System.Drawing.Color.DimGray
        Me.GaugeContainer10.BackFrame.FrameGradientEndColor = System.Drawing.Color.Black
        Me.GaugeContainer10.BackFrame.FrameShape = Dundas.Gauges.WinControl.BackFrameShape.Circular
        Me.GaugeContainer10.BackFrame.FrameStyle = Dundas.Gauges.WinControl.BackFrameStyle.None
        Me.GaugeContainer10.BackFrame.FrameWidth = 2.0!
        CircularGauge5.BackFrame.BackColor = System.Drawing.Color.Gold
        CircularGauge5.BackFrame.BackGradientType = Dundas.Gauges.WinControl.GradientType.None
        CircularGauge5.BackFrame.FrameColor = System.Drawing.Color.DimGray
        CircularGauge5.BackFrame.FrameGradientEndColor = System.Drawing.Color.Black
        CircularGauge5.BackFrame.FrameShape = Dundas.Gauges.WinControl.BackFrameShape.CircularN3
        CircularGauge5.BackFrame.FrameStyle = Dundas.Gauges.WinControl.BackFrameStyle.Edged
        CircularGauge5.BackFrame.FrameWidth = 4.0!
        CircularGauge5.Location.X = 0.0!
        CircularGauge5.Location.Y = 0.0!
        CircularGauge5.Name = "Default"
        CircularGauge5.PivotPoint.X = 50.0!
        CircularGauge5.PivotPoint.Y = 50.0!
        CircularPointer6.CapWidth = 20.0!
        CircularPointer6.FillGradientType = Dundas.Gauges.WinControl.GradientType.None
        CircularPointer6.Name = "Default"
        CircularPointer6.NeedleStyle = Dundas.Gauges.WinControl.NeedleStyle.Style4
        CircularGauge5.Pointers.Add(CircularPointer6)
        CircularScale9.BorderColor = System.Drawing.Color.White
        CircularScale9.FillColor = System.Drawing.Color.Black
        CircularScale9.MajorTickMark.BorderWidth = 0
        CircularScale9.MajorTickMark.FillColor = System.Drawing.Color.Black
        CircularScale9.MajorTickMark.Shape = Dundas.Gauges.WinControl.MarkerStyle.Circle
        CircularScale9.MajorTickMark.Width = 4.0!
        CircularScale9.MinorTickMark.BorderWidth = 0
        CircularScale9.MinorTickMark.FillColor = System.Drawing.Color.Black
        CircularScale9.MinorTickMark.Width = 2.0!
        CircularScale9.Name = "Default"
        CircularScale9.Width = 3.0!
        CircularScale10.BorderColor = System.Drawing.Color.White
        CircularScale10.FillColor = System.Drawing.Color.Black
        CircularScale10.MajorTickMark.BorderWidth = 0
        CircularScale10.MajorTickMark.FillColor = System.Drawing.Color.Black
        CircularScale10.MajorTickMark.Shape = Dundas.Gauges.WinControl.MarkerStyle.Circle
        CircularScale10.MajorTickMark.Width = 4.0!
        CircularScale10.Maximum = 265.0R
        CircularScale10.Minimum = 5.0R
        CircularScale10.MinorTickMark.BorderWidth = 0
        CircularScale10.MinorTickMark.FillColor = System.Drawing.Color.Black
        CircularScale10.MinorTickMark.Width = 2.0!
        CircularScale10.Name = "Secondary"
        CircularScale10.Radius = 24.0!
        CircularScale10.Width = 3.0!
        CircularGauge5.Scales.Add(CircularScale9)
        CircularGauge5.Scales.Add(CircularScale10)
        CircularGauge5.Size.Height = 100.0!
        CircularGauge5.Size.Width = 100.0!
        Me.GaugeContainer10.CircularGauges.Add(CircularGauge5)
        Me.GaugeContainer10.InternalBackgroundPaint = False
        Me.GaugeContainer10.Location = New System.Drawing.Point(37, 220)
        Me.GaugeContainer10.Name = "GaugeContainer10"
        Me.GaugeContainer10.Size = New System.Drawing.Size(111, 103)
        Me.GaugeContainer10.TabIndex = 25
        Me.GaugeContainer10.Tag = "Gallery Gold #6"
        InputValue5.Name = "Default"
        Me.GaugeContainer10.Values.Add(InputValue5)
        '
        'GaugeContainer9
        '
        Me.GaugeContainer9.BackColor = System.Drawing.SystemColors.ScrollBar
        Me.GaugeContainer9.BackFrame.BackColor = System.Drawing.Color.Black
        Me.GaugeContainer9.BackFrame.BackGradientEndColor = System.Drawing.Color.FromArgb(CType(CType(26, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(105, Byte), Integer))
        Me.GaugeContainer9.BackFrame.BackGradientType = Dundas.Gauges.WinControl.GradientType.None
        Me.GaugeContainer9.BackFrame.FrameColor = System.Drawing.Color.DarkGray
        Me.GaugeContainer9.BackFrame.FrameGradientType = Dundas.Gauges.WinControl.GradientType.None
        Me.GaugeContainer9.BackFrame.FrameShape = Dundas.Gauges.WinControl.BackFrameShape.Circular
        Me.GaugeContainer9.BackFrame.FrameStyle = Dundas.Gauges.WinControl.BackFrameStyle.None
        Me.GaugeContainer9.BackFrame.FrameWidth = 2.0!
        CircularGauge6.BackFrame.BackColor = System.Drawing.Color.Black
        CircularGauge6.BackFrame.BackGradientEndColor = System.Drawing.Color.FromArgb(CType(CType(26, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(105, Byte), Integer))
        CircularGauge6.BackFrame.BackGradientType = Dundas.Gauges.WinControl.GradientType.None
        CircularGauge6.BackFrame.FrameColor = System.Drawing.Color.DarkGray
        CircularGauge6.BackFrame.FrameGradientType = Dundas.Gauges.WinControl.GradientType.None
        CircularGauge6.BackFrame.FrameShape = Dundas.Gauges.WinControl.BackFrameShape.CircularN3
        CircularGauge6.BackFrame.FrameStyle = Dundas.Gauges.WinControl.BackFrameStyle.Simple
        CircularGauge6.BackFrame.FrameWidth = 2.0!
        CircularGauge6.Location.X = 0.0!
        CircularGauge6.Location.Y = 0.0!
        CircularGauge6.Name = "Default"
        CircularGauge6.PivotPoint.X = 50.0!
        CircularGauge6.PivotPoint.Y = 50.0!
        CircularPointer7.BorderWidth = 0
        CircularPointer7.CapFillColor = System.Drawing.Color.Silver
        CircularPointer7.CapFillGradientType = Dundas.Gauges.WinControl.GradientType.None
        CircularPointer7.CapWidth = 30.0!
        CircularPointer7.FillGradientType = Dundas.Gauges.WinControl.GradientType.None
        CircularPointer7.Name = "Default"
        CircularPointer7.NeedleStyle = Dundas.Gauges.WinControl.NeedleStyle.Style4
        CircularPointer7.ShadowOffset = 0.0!
        CircularGauge6.Pointers.Add(CircularPointer7)
        CircularScale11.BorderColor = System.Drawing.Color.White
        CircularScale11.BorderWidth = 1
        CircularScale11.FillColor = System.Drawing.Color.White
        CircularScale11.LabelStyle.TextColor = System.Drawing.Color.White
        CircularScale11.MajorTickMark.BorderWidth = 0
        CircularScale11.MajorTickMark.FillColor = System.Drawing.Color.White
        CircularScale11.MajorTickMark.Shape = Dundas.Gauges.WinControl.MarkerStyle.Circle
        CircularScale11.MajorTickMark.Width = 2.0!
        CircularScale11.MinorTickMark.BorderWidth = 0
        CircularScale11.MinorTickMark.FillColor = System.Drawing.Color.White
        CircularScale11.MinorTickMark.Width = 1.5!
        CircularScale11.Name = "Default"
        CircularScale11.ShadowOffset = 0.0!
        CircularScale11.Width = 0.0!
        CircularScale12.BorderColor = System.Drawing.Color.White
        CircularScale12.BorderWidth = 1
        CircularScale12.FillColor = System.Drawing.Color.White
        CircularScale12.LabelStyle.TextColor = System.Drawing.Color.White
        CircularScale12.MajorTickMark.BorderWidth = 0
        CircularScale12.MajorTickMark.FillColor = System.Drawing.Color.White
        CircularScale12.MajorTickMark.Shape = Dundas.Gauges.WinControl.MarkerStyle.Circle
        CircularScale12.MajorTickMark.Width = 2.0!
        CircularScale12.Maximum = 265.0R
        CircularScale12.Minimum = 5.0R
        CircularScale12.MinorTickMark.BorderWidth = 0
        CircularScale12.MinorTickMark.FillColor = System.Drawing.Color.White
        CircularScale12.MinorTickMark.Width = 1.5!
        CircularScale12.Name = "Secondary"
        CircularScale12.Radius = 24.0!
        CircularScale12.ShadowOffset = 0.0!
        CircularScale12.Width = 0.0!
        CircularGauge6.Scales.Add(CircularScale11)
        CircularGauge6.Scales.Add(CircularScale12)
        CircularGauge6.Size.Height = 100.0!
        CircularGauge6.Size.Width = 100.0!
        Me.GaugeContainer9.CircularGauges.Add(CircularGauge6)
        Me.GaugeContainer9.InternalBackgroundPaint = False
        Me.GaugeContainer9.Location = New System.Drawing.Point(24, 242)
        Me.GaugeContainer9.Name = "GaugeContainer9"
        Me.GaugeContainer9.Size = New System.Drawing.Size(118, 126)
        Me.GaugeContainer9.TabIndex = 24
        Me.GaugeContainer9.Tag = "Gallery Black And White #4"
        InputValue6.Name = "Default"
        Me.GaugeContainer9.Values.Add(InputValue6)
        '
        'GaugeContainer8
        '
        Me.GaugeContainer8.BackColor = System.Drawing.SystemColors.ScrollBar
        Me.GaugeContainer8.BackFrame.FrameShape = Dundas.Gauges.WinControl.BackFrameShape.Circular
        Me.GaugeContainer8.BackFrame.FrameStyle = Dundas.Gauges.WinControl.BackFrameStyle.None
        CircularGauge7.BackFrame.FrameShape = Dundas.Gauges.WinControl.BackFrameShape.CircularN3
        CircularGauge7.BackFrame.FrameStyle = Dundas.Gauges.WinControl.BackFrameStyle.Edged
        CircularGauge7.Location.X = 0.0!
        CircularGauge7.Location.Y = 0.0!
        CircularGauge7.Name = "Default"
        CircularGauge7.PivotPoint.X = 50.0!
        CircularGauge7.PivotPoint.Y = 50.0!
        CircularPointer8.Name = "Default"
        CircularGauge7.Pointers.Add(CircularPointer8)
        CircularScale13.Name = "Default"
        CircularScale14.Maximum = 265.0R
        CircularScale14.Minimum = 5.0R
        CircularScale14.Name = "Secondary"
        CircularScale14.Radius = 24.0!
        CircularGauge7.Scales.Add(CircularScale13)
        CircularGauge7.Scales.Add(CircularScale14)
        CircularGauge7.Size.Height = 100.0!
        CircularGauge7.Size.Width = 100.0!
        Me.GaugeContainer8.CircularGauges.Add(CircularGauge7)
        Me.GaugeContainer8.InternalBackgroundPaint = False
        Me.GaugeContainer8.Location = New System.Drawing.Point(125, 253)
        Me.GaugeContainer8.Name = "GaugeContainer8"
        Me.GaugeContainer8.Size = New System.Drawing.Size(82, 115)
        Me.GaugeContainer8.TabIndex = 23
        Me.GaugeContainer8.Tag = "Gallery Default #1"
        InputValue7.Name = "Default"
        Me.GaugeContainer8.Values.Add(InputValue7)
        '
        'GaugeContainer7
        '
        Me.GaugeContainer7.BackColor = System.Drawing.Color.LightGray
        Me.GaugeContainer7.BackFrame.FrameShape = Dundas.Gauges.WinControl.BackFrameShape.Circular
        Me.GaugeContainer7.BackFrame.FrameStyle = Dundas.Gauges.WinControl.BackFrameStyle.None
        CircularGauge8.BackFrame.BackColor = System.Drawing.Color.DimGray
        CircularGauge8.BackFrame.FrameColor = System.Drawing.Color.DimGray
        CircularGauge8.BackFrame.FrameGradientEndColor = System.Drawing.Color.Black
        CircularGauge8.BackFrame.FrameShape = Dundas.Gauges.WinControl.BackFrameShape.CircularN3
        CircularGauge8.BackFrame.FrameStyle = Dundas.Gauges.WinControl.BackFrameStyle.Simple
        CircularGauge8.Location.X = 0.0!
        CircularGauge8.Location.Y = 0.0!
        CircularGauge8.Name = "Default"
        CircularGauge8.PivotPoint.X = 50.0!
        CircularGauge8.PivotPoint.Y = 50.0!
        CircularPointer9.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        CircularPointer9.CapFillColor = System.Drawing.Color.Gray
        CircularPointer9.CapVisible = False
        CircularPointer9.CapWidth = 30.0!
        CircularPointer9.Name = "KBs"
        CircularPointer9.ScaleName = "KBs"
        CircularPointer10.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        CircularPointer10.CapFillColor = System.Drawing.Color.Gray
        CircularPointer10.CapVisible = False
        CircularPointer10.Name = "IOs"
        CircularPointer10.ScaleName = "IOs"
        CircularGauge8.Pointers.Add(CircularPointer9)
        CircularGauge8.Pointers.Add(CircularPointer10)
        CircularScale15.BorderColor = System.Drawing.Color.Transparent
        CustomLabel2.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Bold)
        CustomLabel2.Name = "CustomLabel1"
        CustomLabel2.Text = "1,000 IO/sec"
        CustomLabel2.TickMarkStyle.Length = 10.0!
        CustomLabel2.TickMarkStyle.Shape = Dundas.Gauges.WinControl.MarkerStyle.None
        CustomLabel2.TickMarkStyle.Width = 6.0!
        CircularScale15.CustomLabels.Add(CustomLabel2)
        CircularScale15.FillColor = System.Drawing.Color.FromArgb(CType(CType(80, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        CircularScale15.FillGradientEndColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        CircularScale15.MajorTickMark.BorderColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        CircularScale15.MajorTickMark.FillColor = System.Drawing.Color.FromArgb(CType(CType(65, Byte), Integer), CType(CType(140, Byte), Integer), CType(CType(240, Byte), Integer))
        CircularScale15.MajorTickMark.Width = 2.0!
        CircularScale15.Maximum = 1000.0R
        CircularScale15.MinorTickMark.BorderColor = System.Drawing.Color.Transparent
        CircularScale15.MinorTickMark.FillColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        CircularScale15.MinorTickMark.Visible = False
        CircularScale15.MinorTickMark.Width = 1.5!
        CircularScale15.Name = "KBs"
        CircularScale15.StartAngle = 0.0!
        CircularScale15.Width = 1.0!
        CircularScale16.BorderColor = System.Drawing.Color.Transparent
        CircularScale16.FillColor = System.Drawing.Color.FromArgb(CType(CType(80, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        CircularScale16.FillGradientEndColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        CircularScale16.MajorTickMark.BorderColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        CircularScale16.MajorTickMark.FillColor = System.Drawing.Color.FromArgb(CType(CType(65, Byte), Integer), CType(CType(140, Byte), Integer), CType(CType(240, Byte), Integer))
        CircularScale16.MajorTickMark.Width = 2.0!
        CircularScale16.MinorTickMark.BorderColor = System.Drawing.Color.Transparent
        CircularScale16.MinorTickMark.FillColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        CircularScale16.MinorTickMark.Width = 1.5!
        CircularScale16.Name = "IOs"
        CircularScale16.Radius = 24.0!
        CircularScale16.StartAngle = 60.0!
        CircularScale16.SweepAngle = 240.0!
        CircularScale16.Width = 1.0!
        CircularGauge8.Scales.Add(CircularScale15)
        CircularGauge8.Scales.Add(CircularScale16)
        CircularGauge8.Size.Height = 100.0!
        CircularGauge8.Size.Width = 100.0!
        Me.GaugeContainer7.CircularGauges.Add(CircularGauge8)
        Me.GaugeContainer7.InternalBackgroundPaint = False
        GaugeLabel1.BackColor = System.Drawing.Color.Empty
        GaugeLabel1.BackGradientEndColor = System.Drawing.Color.Empty
        GaugeLabel1.Location.X = 0.2616005!
        GaugeLabel1.Location.Y = 88.59663!
        GaugeLabel1.Name = "Label1"
        GaugeLabel1.Parent = "CircularGauges.Default"
        GaugeLabel1.Size.Height = 6.0!
        GaugeLabel1.Size.Width = 25.0!
        GaugeLabel1.Text = "1,000KB/sec"
        GaugeLabel2.BackColor = System.Drawing.Color.Empty
        GaugeLabel2.BackGradientEndColor = System.Drawing.Color.Empty
        GaugeLabel2.Location.X = 88.07171!
        GaugeLabel2.Location.Y = 88.23528!
        GaugeLabel2.Name = "Label2"
        GaugeLabel2.Parent = "CircularGauges.Default"
        GaugeLabel2.Size.Height = 6.0!
        GaugeLabel2.Size.Width = 16.0!
        GaugeLabel2.Text = "IO/sec"
        Me.GaugeContainer7.Labels.Add(GaugeLabel1)
        Me.GaugeContainer7.Labels.Add(GaugeLabel2)
        Me.GaugeContainer7.Location = New System.Drawing.Point(102, 53)
        Me.GaugeContainer7.Margin = New System.Windows.Forms.Padding(4)
        Me.GaugeContainer7.Name = "GaugeContainer7"
        Me.GaugeContainer7.Size = New System.Drawing.Size(138, 157)
        StateIndicator3.Location.X = 5.0!
        StateIndicator3.Location.Y = 47.0!
        StateIndicator3.Name = "KBs"
        StateIndicator3.Parent = "CircularGauges.Default"
        StateIndicator3.Size.Height = 9.0!
        StateIndicator3.Size.Width = 18.0!
        State3.Name = "State1"
        StateIndicator3.States.Add(State3)
        StateIndicator4.Location.X = 29.0!
        StateIndicator4.Location.Y = 48.0!
        StateIndicator4.Name = "IOs"
        StateIndicator4.Parent = "CircularGauges.Default"
        StateIndicator4.Size.Height = 6.0!
        StateIndicator4.Size.Width = 12.0!
        State4.Name = "State1"
        StateIndicator4.States.Add(State4)
        Me.GaugeContainer7.StateIndicators.Add(StateIndicator3)
        Me.GaugeContainer7.StateIndicators.Add(StateIndicator4)
        Me.GaugeContainer7.TabIndex = 21
        Me.GaugeContainer7.Tag = "Gallery Simple Black #11"
        Me.ToolTip1.SetToolTip(Me.GaugeContainer7, "Double Click to Change Gauge Face")
        InputValue8.Name = "Default"
        Me.GaugeContainer7.Values.Add(InputValue8)
        '
        'GaugeContainer6
        '
        Me.GaugeContainer6.BackColor = System.Drawing.Color.LightGray
        Me.GaugeContainer6.BackFrame.FrameShape = Dundas.Gauges.WinControl.BackFrameShape.Circular
        Me.GaugeContainer6.BackFrame.FrameStyle = Dundas.Gauges.WinControl.BackFrameStyle.None
        CircularGauge9.BackFrame.BackColor = System.Drawing.Color.Black
        CircularGauge9.BackFrame.FrameColor = System.Drawing.Color.DimGray
        CircularGauge9.BackFrame.FrameGradientEndColor = System.Drawing.Color.Black
        CircularGauge9.BackFrame.FrameShape = Dundas.Gauges.WinControl.BackFrameShape.CircularN3
        CircularGauge9.BackFrame.FrameStyle = Dundas.Gauges.WinControl.BackFrameStyle.Simple
        CircularGauge9.Location.X = 0.0!
        CircularGauge9.Location.Y = 0.0!
        CircularGauge9.Name = "Default"
        CircularGauge9.PivotPoint.X = 50.0!
        CircularGauge9.PivotPoint.Y = 50.0!
        CircularPointer11.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        CircularPointer11.CapFillColor = System.Drawing.Color.Gray
        CircularPointer11.CapVisible = False
        CircularPointer11.CapWidth = 30.0!
        CircularPointer11.FillGradientEndColor = System.Drawing.Color.FromArgb(CType(CType(65, Byte), Integer), CType(CType(140, Byte), Integer), CType(CType(240, Byte), Integer))
        CircularPointer11.Name = "KBs"
        CircularPointer11.ScaleName = "KBs"
        CircularPointer12.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        CircularPointer12.CapFillColor = System.Drawing.Color.Gray
        CircularPointer12.CapVisible = False
        CircularPointer12.FillGradientEndColor = System.Drawing.Color.FromArgb(CType(CType(65, Byte), Integer), CType(CType(140, Byte), Integer), CType(CType(240, Byte), Integer))
        CircularPointer12.Name = "IOs"
        CircularPointer12.ScaleName = "IOs"
        CircularGauge9.Pointers.Add(CircularPointer11)
        CircularGauge9.Pointers.Add(CircularPointer12)
        CircularScale17.BorderColor = System.Drawing.Color.Transparent
        CustomLabel3.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Bold)
        CustomLabel3.Name = "CustomLabel1"
        CustomLabel3.Text = "1,000 IO/sec"
        CustomLabel3.TickMarkStyle.Length = 10.0!
        CustomLabel3.TickMarkStyle.Shape = Dundas.Gauges.WinControl.MarkerStyle.None
        CustomLabel3.TickMarkStyle.Width = 6.0!
        CircularScale17.CustomLabels.Add(CustomLabel3)
        CircularScale17.FillColor = System.Drawing.Color.Transparent
        CircularScale17.FillGradientEndColor = System.Drawing.Color.Transparent
        CircularScale17.LabelStyle.TextColor = System.Drawing.Color.DarkOrange
        CircularScale17.MajorTickMark.BorderColor = System.Drawing.Color.FromArgb(CType(CType(252, Byte), Integer), CType(CType(180, Byte), Integer), CType(CType(65, Byte), Integer))
        CircularScale17.MajorTickMark.FillColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        CircularScale17.MajorTickMark.Width = 2.0!
        CircularScale17.Maximum = 1000.0R
        CircularScale17.MinorTickMark.BorderColor = System.Drawing.Color.Transparent
        CircularScale17.MinorTickMark.FillColor = System.Drawing.Color.FromArgb(CType(CType(65, Byte), Integer), CType(CType(140, Byte), Integer), CType(CType(240, Byte), Integer))
        CircularScale17.MinorTickMark.Visible = False
        CircularScale17.MinorTickMark.Width = 1.5!
        CircularScale17.Name = "KBs"
        CircularScale17.StartAngle = 0.0!
        CircularScale17.Width = 1.0!
        CircularScale18.BorderColor = System.Drawing.Color.Transparent
        CircularScale18.FillColor = System.Drawing.Color.Transparent
        CircularScale18.FillGradientEndColor = System.Drawing.Color.Transparent
        CircularScale18.LabelStyle.TextColor = System.Drawing.Color.DarkOrange
        CircularScale18.MajorTickMark.BorderColor = System.Drawing.Color.FromArgb(CType(CType(252, Byte), Integer), CType(CType(180, Byte), Integer), CType(CType(65, Byte), Integer))
        CircularScale18.MajorTickMark.FillColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        CircularScale18.MajorTickMark.Width = 2.0!
        CircularScale18.MinorTickMark.BorderColor = System.Drawing.Color.Transparent
        CircularScale18.MinorTickMark.FillColor = System.Drawing.Color.FromArgb(CType(CType(65, Byte), Integer), CType(CType(140, Byte), Integer), CType(CType(240, Byte), Integer))
        CircularScale18.MinorTickMark.Width = 1.5!
        CircularScale18.Name = "IOs"
        CircularScale18.Radius = 24.0!
        CircularScale18.StartAngle = 60.0!
        CircularScale18.SweepAngle = 240.0!
        CircularScale18.Width = 1.0!
        CircularGauge9.Scales.Add(CircularScale17)
        CircularGauge9.Scales.Add(CircularScale18)
        CircularGauge9.Size.Height = 100.0!
        CircularGauge9.Size.Width = 100.0!
        Me.GaugeContainer6.CircularGauges.Add(CircularGauge9)
        Me.GaugeContainer6.InternalBackgroundPaint = False
        GaugeLabel3.BackColor = System.Drawing.Color.Empty
        GaugeLabel3.BackGradientEndColor = System.Drawing.Color.Empty
        GaugeLabel3.Location.X = 0.2616005!
        GaugeLabel3.Location.Y = 88.59663!
        GaugeLabel3.Name = "Label1"
        GaugeLabel3.Parent = "CircularGauges.Default"
        GaugeLabel3.Size.Height = 6.0!
        GaugeLabel3.Size.Width = 25.0!
        GaugeLabel3.Text = "1,000KB/sec"
        GaugeLabel4.BackColor = System.Drawing.Color.Empty
        GaugeLabel4.BackGradientEndColor = System.Drawing.Color.Empty
        GaugeLabel4.Location.X = 88.07171!
        GaugeLabel4.Location.Y = 88.23528!
        GaugeLabel4.Name = "Label2"
        GaugeLabel4.Parent = "CircularGauges.Default"
        GaugeLabel4.Size.Height = 6.0!
        GaugeLabel4.Size.Width = 16.0!
        GaugeLabel4.Text = "IO/sec"
        Me.GaugeContainer6.Labels.Add(GaugeLabel3)
        Me.GaugeContainer6.Labels.Add(GaugeLabel4)
        Me.GaugeContainer6.Location = New System.Drawing.Point(37, 200)
        Me.GaugeContainer6.Margin = New System.Windows.Forms.Padding(4)
        Me.GaugeContainer6.Name = "GaugeContainer6"
        Me.GaugeContainer6.Size = New System.Drawing.Size(138, 185)
        StateIndicator5.Location.X = 5.0!
        StateIndicator5.Location.Y = 47.0!
        StateIndicator5.Name = "KBs"
        StateIndicator5.Parent = "CircularGauges.Default"
        StateIndicator5.Size.Height = 9.0!
        StateIndicator5.Size.Width = 18.0!
        State5.Name = "State1"
        StateIndicator5.States.Add(State5)
        StateIndicator6.Location.X = 29.0!
        StateIndicator6.Location.Y = 48.0!
        StateIndicator6.Name = "IOs"
        StateIndicator6.Parent = "CircularGauges.Default"
        StateIndicator6.Size.Height = 6.0!
        StateIndicator6.Size.Width = 12.0!
        State6.Name = "State1"
        StateIndicator6.States.Add(State6)
        Me.GaugeContainer6.StateIndicators.Add(StateIndicator5)
        Me.GaugeContainer6.StateIndicators.Add(StateIndicator6)
        Me.GaugeContainer6.TabIndex = 20
        Me.GaugeContainer6.Tag = "Gallery Midnight #10 ?"
        Me.ToolTip1.SetToolTip(Me.GaugeContainer6, "Double Click to Change Gauge Face")
        InputValue9.Name = "Default"
        Me.GaugeContainer6.Values.Add(InputValue9)
        '
        'GaugeContainer4
        '
        Me.GaugeContainer4.BackColor = System.Drawing.Color.LightGray
        Me.GaugeContainer4.BackFrame.BackColor = System.Drawing.Color.FromArgb(CType(CType(5, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(146, Byte), Integer))
        Me.GaugeContainer4.BackFrame.BackGradientEndColor = System.Drawing.Color.FromArgb(CType(CType(26, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(105, Byte), Integer))
        Me.GaugeContainer4.BackFrame.FrameShape = Dundas.Gauges.WinControl.BackFrameShape.Circular
        Me.GaugeContainer4.BackFrame.FrameStyle = Dundas.Gauges.WinControl.BackFrameStyle.None
        Me.GaugeContainer4.BackFrame.FrameWidth = 5.0!
        CircularGauge10.BackFrame.BackColor = System.Drawing.Color.FromArgb(CType(CType(5, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(146, Byte), Integer))
        CircularGauge10.BackFrame.BackGradientEndColor = System.Drawing.Color.FromArgb(CType(CType(26, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(105, Byte), Integer))
        CircularGauge10.BackFrame.FrameShape = Dundas.Gauges.WinControl.BackFrameShape.CircularN3
        CircularGauge10.BackFrame.FrameStyle = Dundas.Gauges.WinControl.BackFrameStyle.Edged
        CircularGauge10.BackFrame.FrameWidth = 5.0!
        CircularGauge10.Location.X = 0.0!
        CircularGauge10.Location.Y = 0.0!
        CircularGauge10.Name = "Default"
        CircularGauge10.PivotPoint.X = 50.0!
        CircularGauge10.PivotPoint.Y = 50.0!
        CircularPointer13.CapWidth = 30.0!
        CircularPointer13.FillGradientEndColor = System.Drawing.Color.FromArgb(CType(CType(26, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(105, Byte), Integer))
        CircularPointer13.FillGradientType = Dundas.Gauges.WinControl.GradientType.None
        CircularPointer13.Name = "KBs"
        CircularPointer13.NeedleStyle = Dundas.Gauges.WinControl.NeedleStyle.Style4
        CircularPointer13.ScaleName = "KBs"
        CircularPointer14.CapWidth = 30.0!
        CircularPointer14.FillGradientEndColor = System.Drawing.Color.FromArgb(CType(CType(26, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(105, Byte), Integer))
        CircularPointer14.FillGradientType = Dundas.Gauges.WinControl.GradientType.None
        CircularPointer14.Name = "IOs"
        CircularPointer14.NeedleStyle = Dundas.Gauges.WinControl.NeedleStyle.Style4
        CircularPointer14.ScaleName = "IOs"
        CircularGauge10.Pointers.Add(CircularPointer13)
        CircularGauge10.Pointers.Add(CircularPointer14)
        CircularScale19.BorderColor = System.Drawing.Color.White
        CircularScale19.BorderWidth = 1
        CustomLabel4.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Bold)
        CustomLabel4.Name = "CustomLabel1"
        CustomLabel4.Text = "1,000 IO/sec"
        CustomLabel4.TickMarkStyle.Length = 10.0!
        CustomLabel4.TickMarkStyle.Shape = Dundas.Gauges.WinControl.MarkerStyle.None
        CustomLabel4.TickMarkStyle.Width = 6.0!
        CircularScale19.CustomLabels.Add(CustomLabel4)
        CircularScale19.FillColor = System.Drawing.Color.White
        CircularScale19.LabelStyle.TextColor = System.Drawing.Color.White
        CircularScale19.MajorTickMark.FillColor = System.Drawing.Color.White
        CircularScale19.MajorTickMark.Shape = Dundas.Gauges.WinControl.MarkerStyle.Circle
        CircularScale19.MajorTickMark.Width = 4.0!
        CircularScale19.Maximum = 1000.0R
        CircularScale19.MinorTickMark.FillColor = System.Drawing.Color.White
        CircularScale19.MinorTickMark.Visible = False
        CircularScale19.MinorTickMark.Width = 2.0!
        CircularScale19.Name = "KBs"
        CircularScale19.StartAngle = 0.0!
        CircularScale20.BorderColor = System.Drawing.Color.White
        CircularScale20.BorderWidth = 1
        CircularScale20.FillColor = System.Drawing.Color.White
        CircularScale20.LabelStyle.TextColor = System.Drawing.Color.White
        CircularScale20.MajorTickMark.FillColor = System.Drawing.Color.White
        CircularScale20.MajorTickMark.Shape = Dundas.Gauges.WinControl.MarkerStyle.Circle
        CircularScale20.MajorTickMark.Width = 4.0!
        CircularScale20.MinorTickMark.FillColor = System.Drawing.Color.White
        CircularScale20.MinorTickMark.Width = 2.0!
        CircularScale20.Name = "IOs"
        CircularScale20.Radius = 24.0!
        CircularScale20.StartAngle = 60.0!
        CircularScale20.SweepAngle = 240.0!
        CircularGauge10.Scales.Add(CircularScale19)
        CircularGauge10.Scales.Add(CircularScale20)
        CircularGauge10.Size.Height = 100.0!
        CircularGauge10.Size.Width = 100.0!
        Me.GaugeContainer4.CircularGauges.Add(CircularGauge10)
        Me.GaugeContainer4.InternalBackgroundPaint = False
        GaugeLabel5.BackColor = System.Drawing.Color.Empty
        GaugeLabel5.BackGradientEndColor = System.Drawing.Color.Empty
        GaugeLabel5.Location.X = 0.2616005!
        GaugeLabel5.Location.Y = 88.59663!
        GaugeLabel5.Name = "Label1"
        GaugeLabel5.Parent = "CircularGauges.Default"
        GaugeLabel5.Size.Height = 6.0!
        GaugeLabel5.Size.Width = 25.0!
        GaugeLabel5.Text = "1,000KB/sec"
        GaugeLabel6.BackColor = System.Drawing.Color.Empty
        GaugeLabel6.BackGradientEndColor = System.Drawing.Color.Empty
        GaugeLabel6.Location.X = 88.07171!
        GaugeLabel6.Location.Y = 88.23528!
        GaugeLabel6.Name = "Label2"
        GaugeLabel6.Parent = "CircularGauges.Default"
        GaugeLabel6.Size.Height = 6.0!
        GaugeLabel6.Size.Width = 16.0!
        GaugeLabel6.Text = "IO/sec"
        Me.GaugeContainer4.Labels.Add(GaugeLabel5)
        Me.GaugeContainer4.Labels.Add(GaugeLabel6)
        Me.GaugeContainer4.Location = New System.Drawing.Point(55, 257)
        Me.GaugeContainer4.Margin = New System.Windows.Forms.Padding(4)
        Me.GaugeContainer4.Name = "GaugeContainer4"
        Me.GaugeContainer4.Size = New System.Drawing.Size(169, 128)
        StateIndicator7.BorderWidth = 2
        StateIndicator7.Location.X = 5.0!
        StateIndicator7.Location.Y = 47.0!
        StateIndicator7.Name = "KBs"
        StateIndicator7.Parent = "CircularGauges.Default"
        StateIndicator7.Size.Height = 9.0!
        StateIndicator7.Size.Width = 18.0!
        State7.Name = "State1"
        StateIndicator7.States.Add(State7)
        StateIndicator8.BorderWidth = 2
        StateIndicator8.Location.X = 29.0!
        StateIndicator8.Location.Y = 48.0!
        StateIndicator8.Name = "IOs"
        StateIndicator8.Parent = "CircularGauges.Default"
        StateIndicator8.Size.Height = 6.0!
        StateIndicator8.Size.Width = 12.0!
        State8.Name = "State1"
        StateIndicator8.States.Add(State8)
        Me.GaugeContainer4.StateIndicators.Add(StateIndicator7)
        Me.GaugeContainer4.StateIndicators.Add(StateIndicator8)
        Me.GaugeContainer4.TabIndex = 14
        Me.GaugeContainer4.Tag = "Gallery Blue #5"
        Me.ToolTip1.SetToolTip(Me.GaugeContainer4, "Double Click to Change Gauge Face")
        InputValue10.Name = "Default"
        Me.GaugeContainer4.Values.Add(InputValue10)
        '
        'GaugeContainer5
        '
        Me.GaugeContainer5.BackColor = System.Drawing.Color.LightGray
        Me.GaugeContainer5.BackFrame.BackColor = System.Drawing.Color.Olive
        Me.GaugeContainer5.BackFrame.BackGradientType = Dundas.Gauges.WinControl.GradientType.None
        Me.GaugeContainer5.BackFrame.BorderWidth = 1
        Me.GaugeContainer5.BackFrame.FrameShape = Dundas.Gauges.WinControl.BackFrameShape.Circular
        Me.GaugeContainer5.BackFrame.FrameStyle = Dundas.Gauges.WinControl.BackFrameStyle.None
        Me.GaugeContainer5.BackFrame.FrameWidth = 0.0!
        CircularGauge11.BackFrame.BackColor = System.Drawing.Color.Olive
        CircularGauge11.BackFrame.BackGradientType = Dundas.Gauges.WinControl.GradientType.None
        CircularGauge11.BackFrame.BorderWidth = 1
        CircularGauge11.BackFrame.FrameShape = Dundas.Gauges.WinControl.BackFrameShape.CircularN3
        CircularGauge11.BackFrame.FrameStyle = Dundas.Gauges.WinControl.BackFrameStyle.Simple
        CircularGauge11.BackFrame.FrameWidth = 0.0!
        CircularGauge11.Location.X = 0.0!
        CircularGauge11.Location.Y = 0.0!
        CircularGauge11.Name = "Default"
        CircularGauge11.PivotPoint.X = 50.0!
        CircularGauge11.PivotPoint.Y = 50.0!
        CircularPointer15.BorderWidth = 0
        CircularPointer15.CapVisible = False
        CircularPointer15.CapWidth = 20.0!
        CircularPointer15.FillColor = System.Drawing.Color.Black
        CircularPointer15.FillGradientType = Dundas.Gauges.WinControl.GradientType.None
        CircularPointer15.Name = "KBs"
        CircularPointer15.NeedleStyle = Dundas.Gauges.WinControl.NeedleStyle.Style4
        CircularPointer15.ScaleName = "KBs"
        CircularPointer15.ShadowOffset = 0.0!
        CircularPointer16.BorderWidth = 0
        CircularPointer16.CapVisible = False
        CircularPointer16.CapWidth = 20.0!
        CircularPointer16.FillColor = System.Drawing.Color.Black
        CircularPointer16.FillGradientType = Dundas.Gauges.WinControl.GradientType.None
        CircularPointer16.Name = "IOs"
        CircularPointer16.NeedleStyle = Dundas.Gauges.WinControl.NeedleStyle.Style4
        CircularPointer16.ScaleName = "IOs"
        CircularPointer16.ShadowOffset = 0.0!
        CircularGauge11.Pointers.Add(CircularPointer15)
        CircularGauge11.Pointers.Add(CircularPointer16)
        CustomLabel5.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Bold)
        CustomLabel5.Name = "CustomLabel1"
        CustomLabel5.Text = "1,000 IO/sec"
        CustomLabel5.TickMarkStyle.Length = 10.0!
        CustomLabel5.TickMarkStyle.Shape = Dundas.Gauges.WinControl.MarkerStyle.None
        CustomLabel5.TickMarkStyle.Width = 6.0!
        CircularScale21.CustomLabels.Add(CustomLabel5)
        CircularScale21.FillColor = System.Drawing.Color.Black
        CircularScale21.MajorTickMark.BorderWidth = 0
        CircularScale21.MajorTickMark.FillColor = System.Drawing.Color.Black
        CircularScale21.MajorTickMark.Shape = Dundas.Gauges.WinControl.MarkerStyle.Circle
        CircularScale21.MajorTickMark.Width = 4.0!
        CircularScale21.Maximum = 1000.0R
        CircularScale21.MinorTickMark.BorderWidth = 0
        CircularScale21.MinorTickMark.FillColor = System.Drawing.Color.Black
        CircularScale21.MinorTickMark.Visible = False
        CircularScale21.MinorTickMark.Width = 2.0!
        CircularScale21.Name = "KBs"
        CircularScale21.ShadowOffset = 0.0!
        CircularScale21.StartAngle = 0.0!
        CircularScale21.Width = 1.0!
        CircularScale22.FillColor = System.Drawing.Color.Black
        CircularScale22.MajorTickMark.BorderWidth = 0
        CircularScale22.MajorTickMark.FillColor = System.Drawing.Color.Black
        CircularScale22.MajorTickMark.Shape = Dundas.Gauges.WinControl.MarkerStyle.Circle
        CircularScale22.MajorTickMark.Width = 4.0!
        CircularScale22.MinorTickMark.BorderWidth = 0
        CircularScale22.MinorTickMark.FillColor = System.Drawing.Color.Black
        CircularScale22.MinorTickMark.Width = 2.0!
        CircularScale22.Name = "IOs"
        CircularScale22.Radius = 24.0!
        CircularScale22.ShadowOffset = 0.0!
        CircularScale22.StartAngle = 60.0!
        CircularScale22.SweepAngle = 240.0!
        CircularScale22.Width = 1.0!
        CircularGauge11.Scales.Add(CircularScale21)
        CircularGauge11.Scales.Add(CircularScale22)
        CircularGauge11.Size.Height = 100.0!
        CircularGauge11.Size.Width = 100.0!
        Me.GaugeContainer5.CircularGauges.Add(CircularGauge11)
        Me.GaugeContainer5.InternalBackgroundPaint = False
        GaugeLabel7.BackColor = System.Drawing.Color.Transparent
        GaugeLabel7.BackGradientEndColor = System.Drawing.Color.Empty
        GaugeLabel7.Location.X = 0.2616005!
        GaugeLabel7.Location.Y = 88.59663!
        GaugeLabel7.Name = "Label1"
        GaugeLabel7.Parent = "CircularGauges.Default"
        GaugeLabel7.Size.Height = 6.0!
        GaugeLabel7.Size.Width = 25.0!
        GaugeLabel7.Text = "1,000KB/sec"
        GaugeLabel8.BackColor = System.Drawing.Color.Transparent
        GaugeLabel8.BackGradientEndColor = System.Drawing.Color.Empty
        GaugeLabel8.Location.X = 88.07171!
        GaugeLabel8.Location.Y = 88.23528!
        GaugeLabel8.Name = "Label2"
        GaugeLabel8.Parent = "CircularGauges.Default"
        GaugeLabel8.Size.Height = 6.0!
        GaugeLabel8.Size.Width = 16.0!
        GaugeLabel8.Text = "IO/sec"
        Me.GaugeContainer5.Labels.Add(GaugeLabel7)
        Me.GaugeContainer5.Labels.Add(GaugeLabel8)
        Me.GaugeContainer5.Location = New System.Drawing.Point(183, 218)
        Me.GaugeContainer5.Margin = New System.Windows.Forms.Padding(4)
        Me.GaugeContainer5.Name = "GaugeContainer5"
        Me.GaugeContainer5.Size = New System.Drawing.Size(146, 158)
        StateIndicator9.BorderWidth = 2
        StateIndicator9.Location.X = 5.0!
        StateIndicator9.Location.Y = 47.0!
        StateIndicator9.Name = "KBs"
        StateIndicator9.Parent = "CircularGauges.Default"
        StateIndicator9.ShadowOffset = 0.0!
        StateIndicator9.Size.Height = 9.0!
        StateIndicator9.Size.Width = 18.0!
        State9.Name = "State1"
        StateIndicator9.States.Add(State9)
        StateIndicator10.BorderWidth = 2
        StateIndicator10.Location.X = 29.0!
        StateIndicator10.Location.Y = 48.0!
        StateIndicator10.Name = "IOs"
        StateIndicator10.Parent = "CircularGauges.Default"
        StateIndicator10.ShadowOffset = 0.0!
        StateIndicator10.Size.Height = 6.0!
        StateIndicator10.Size.Width = 12.0!
        State10.Name = "State1"
        StateIndicator10.States.Add(State10)
        Me.GaugeContainer5.StateIndicators.Add(StateIndicator9)
        Me.GaugeContainer5.StateIndicators.Add(StateIndicator10)
        Me.GaugeContainer5.TabIndex = 13
        Me.GaugeContainer5.Tag = "Gallery LCD #7"
        Me.ToolTip1.SetToolTip(Me.GaugeContainer5, "Double Click to Change Gauge Face")
        InputValue11.Name = "Default"
        Me.GaugeContainer5.Values.Add(InputValue11)
        '
        'GaugeContainer3
        '
        Me.GaugeContainer3.BackColor = System.Drawing.Color.LightGray
        Me.GaugeContainer3.BackFrame.BackColor = System.Drawing.Color.White
        Me.GaugeContainer3.BackFrame.BackGradientEndColor = System.Drawing.Color.FromArgb(CType(CType(26, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(105, Byte), Integer))
        Me.GaugeContainer3.BackFrame.BackGradientType = Dundas.Gauges.WinControl.GradientType.None
        Me.GaugeContainer3.BackFrame.FrameGradientEndColor = System.Drawing.Color.DimGray
        Me.GaugeContainer3.BackFrame.FrameGradientType = Dundas.Gauges.WinControl.GradientType.None
        Me.GaugeContainer3.BackFrame.FrameShape = Dundas.Gauges.WinControl.BackFrameShape.Circular
        Me.GaugeContainer3.BackFrame.FrameStyle = Dundas.Gauges.WinControl.BackFrameStyle.None
        Me.GaugeContainer3.BackFrame.FrameWidth = 2.0!
        CircularGauge12.BackFrame.BackColor = System.Drawing.Color.White
        CircularGauge12.BackFrame.BackGradientEndColor = System.Drawing.Color.FromArgb(CType(CType(26, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(105, Byte), Integer))
        CircularGauge12.BackFrame.BackGradientType = Dundas.Gauges.WinControl.GradientType.None
        CircularGauge12.BackFrame.BorderColor = System.Drawing.Color.White
        CircularGauge12.BackFrame.FrameGradientEndColor = System.Drawing.Color.DimGray
        CircularGauge12.BackFrame.FrameGradientType = Dundas.Gauges.WinControl.GradientType.None
        CircularGauge12.BackFrame.FrameShape = Dundas.Gauges.WinControl.BackFrameShape.CircularN3
        CircularGauge12.BackFrame.FrameStyle = Dundas.Gauges.WinControl.BackFrameStyle.Edged
        CircularGauge12.BackFrame.FrameWidth = 2.0!
        CircularGauge12.Location.X = 0.0!
        CircularGauge12.Location.Y = 0.0!
        CircularGauge12.Name = "Default"
        CircularGauge12.PivotPoint.X = 50.0!
        CircularGauge12.PivotPoint.Y = 50.0!
        CircularPointer17.BorderWidth = 0
        CircularPointer17.CapFillColor = System.Drawing.Color.Silver
        CircularPointer17.CapFillGradientType = Dundas.Gauges.WinControl.GradientType.None
        CircularPointer17.CapWidth = 30.0!
        CircularPointer17.FillColor = System.Drawing.Color.Black
        CircularPointer17.FillGradientType = Dundas.Gauges.WinControl.GradientType.None
        CircularPointer17.Name = "KBs"
        CircularPointer17.NeedleStyle = Dundas.Gauges.WinControl.NeedleStyle.Style4
        CircularPointer17.ScaleName = "KBs"
        CircularPointer17.ShadowOffset = 0.0!
        CircularPointer18.BorderWidth = 0
        CircularPointer18.CapFillColor = System.Drawing.Color.Silver
        CircularPointer18.CapFillGradientType = Dundas.Gauges.WinControl.GradientType.None
        CircularPointer18.CapWidth = 30.0!
        CircularPointer18.FillColor = System.Drawing.Color.Black
        CircularPointer18.FillGradientType = Dundas.Gauges.WinControl.GradientType.None
        CircularPointer18.Name = "IOs"
        CircularPointer18.NeedleStyle = Dundas.Gauges.WinControl.NeedleStyle.Style4
        CircularPointer18.ScaleName = "IOs"
        CircularPointer18.ShadowOffset = 0.0!
        CircularGauge12.Pointers.Add(CircularPointer17)
        CircularGauge12.Pointers.Add(CircularPointer18)
        CircularScale23.BorderColor = System.Drawing.Color.White
        CircularScale23.BorderWidth = 1
        CustomLabel6.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Bold)
        CustomLabel6.Name = "CustomLabel1"
        CustomLabel6.Text = "1,000 IO/sec"
        CustomLabel6.TickMarkStyle.Length = 10.0!
        CustomLabel6.TickMarkStyle.Shape = Dundas.Gauges.WinControl.MarkerStyle.None
        CustomLabel6.TickMarkStyle.Width = 6.0!
        CircularScale23.CustomLabels.Add(CustomLabel6)
        CircularScale23.FillColor = System.Drawing.Color.Black
        CircularScale23.MajorTickMark.BorderWidth = 0
        CircularScale23.MajorTickMark.FillColor = System.Drawing.Color.Black
        CircularScale23.MajorTickMark.Shape = Dundas.Gauges.WinControl.MarkerStyle.Circle
        CircularScale23.MajorTickMark.Width = 2.0!
        CircularScale23.Maximum = 1000.0R
        CircularScale23.MinorTickMark.BorderWidth = 0
        CircularScale23.MinorTickMark.FillColor = System.Drawing.Color.Black
        CircularScale23.MinorTickMark.Visible = False
        CircularScale23.MinorTickMark.Width = 1.5!
        CircularScale23.Name = "KBs"
        CircularScale23.ShadowOffset = 0.0!
        CircularScale23.StartAngle = 0.0!
        CircularScale23.Width = 0.0!
        CircularScale24.BorderColor = System.Drawing.Color.White
        CircularScale24.BorderWidth = 1
        CircularScale24.FillColor = System.Drawing.Color.Black
        CircularScale24.MajorTickMark.BorderWidth = 0
        CircularScale24.MajorTickMark.FillColor = System.Drawing.Color.Black
        CircularScale24.MajorTickMark.Shape = Dundas.Gauges.WinControl.MarkerStyle.Circle
        CircularScale24.MajorTickMark.Width = 2.0!
        CircularScale24.MinorTickMark.BorderWidth = 0
        CircularScale24.MinorTickMark.FillColor = System.Drawing.Color.Black
        CircularScale24.MinorTickMark.Width = 1.5!
        CircularScale24.Name = "IOs"
        CircularScale24.Radius = 24.0!
        CircularScale24.ShadowOffset = 0.0!
        CircularScale24.StartAngle = 60.0!
        CircularScale24.SweepAngle = 240.0!
        CircularScale24.Width = 0.0!
        CircularGauge12.Scales.Add(CircularScale23)
        CircularGauge12.Scales.Add(CircularScale24)
        CircularGauge12.Size.Height = 100.0!
        CircularGauge12.Size.Width = 100.0!
        Me.GaugeContainer3.CircularGauges.Add(CircularGauge12)
        Me.GaugeContainer3.InternalBackgroundPaint = False
        GaugeLabel9.BackColor = System.Drawing.Color.Transparent
        GaugeLabel9.BackGradientEndColor = System.Drawing.Color.Empty
        GaugeLabel9.Location.X = 0.2616005!
        GaugeLabel9.Location.Y = 88.59663!
        GaugeLabel9.Name = "Label1"
        GaugeLabel9.Parent = "CircularGauges.Default"
        GaugeLabel9.Size.Height = 6.0!
        GaugeLabel9.Size.Width = 25.0!
        GaugeLabel9.Text = "1,000KB/sec"
        GaugeLabel9.TextColor = System.Drawing.Color.White
        GaugeLabel10.BackColor = System.Drawing.Color.Transparent
        GaugeLabel10.BackGradientEndColor = System.Drawing.Color.Empty
        GaugeLabel10.Location.X = 88.07171!
        GaugeLabel10.Location.Y = 88.23528!
        GaugeLabel10.Name = "Label2"
        GaugeLabel10.Parent = "CircularGauges.Default"
        GaugeLabel10.Size.Height = 6.0!
        GaugeLabel10.Size.Width = 16.0!
        GaugeLabel10.Text = "IO/sec"
        GaugeLabel10.TextColor = System.Drawing.Color.White
        Me.GaugeContainer3.Labels.Add(GaugeLabel9)
        Me.GaugeContainer3.Labels.Add(GaugeLabel10)
        Me.GaugeContainer3.Location = New System.Drawing.Point(283, 220)
        Me.GaugeContainer3.Margin = New System.Windows.Forms.Padding(4)
        Me.GaugeContainer3.Name = "GaugeContainer3"
        Me.GaugeContainer3.Size = New System.Drawing.Size(185, 165)
        StateIndicator11.BorderWidth = 2
        StateIndicator11.Location.X = 5.0!
        StateIndicator11.Location.Y = 47.0!
        StateIndicator11.Name = "KBs"
        StateIndicator11.Parent = "CircularGauges.Default"
        StateIndicator11.ShadowOffset = 0.0!
        StateIndicator11.Size.Height = 9.0!
        StateIndicator11.Size.Width = 18.0!
        State11.Name = "State1"
        StateIndicator11.States.Add(State11)
        StateIndicator12.BorderWidth = 2
        StateIndicator12.Location.X = 29.0!
        StateIndicator12.Location.Y = 48.0!
        StateIndicator12.Name = "IOs"
        StateIndicator12.Parent = "CircularGauges.Default"
        StateIndicator12.ShadowOffset = 0.0!
        StateIndicator12.Size.Height = 6.0!
        StateIndicator12.Size.Width = 12.0!
        State12.Name = "State1"
        StateIndicator12.States.Add(State12)
        Me.GaugeContainer3.StateIndicators.Add(StateIndicator11)
        Me.GaugeContainer3.StateIndicators.Add(StateIndicator12)
        Me.GaugeContainer3.TabIndex = 9
        Me.GaugeContainer3.Tag = "Galllery White And Black #3"
        Me.ToolTip1.SetToolTip(Me.GaugeContainer3, "Double Click to Change Gauge Face")
        InputValue12.Name = "Default"
        Me.GaugeContainer3.Values.Add(InputValue12)
        '
        'GaugeContainer2
        '
        Me.GaugeContainer2.BackColor = System.Drawing.Color.LightGray
        Me.GaugeContainer2.BackFrame.FrameShape = Dundas.Gauges.WinControl.BackFrameShape.Circular
        Me.GaugeContainer2.BackFrame.FrameStyle = Dundas.Gauges.WinControl.BackFrameStyle.None
        CircularGauge13.BackFrame.FrameShape = Dundas.Gauges.WinControl.BackFrameShape.CircularN3
        CircularGauge13.BackFrame.FrameStyle = Dundas.Gauges.WinControl.BackFrameStyle.Simple
        CircularGauge13.Location.X = 0.0!
        CircularGauge13.Location.Y = 0.0!
        CircularGauge13.Name = "Default"
        CircularGauge13.PivotPoint.X = 50.0!
        CircularGauge13.PivotPoint.Y = 50.0!
        CircularPointer19.CapWidth = 30.0!
        CircularPointer19.Name = "KBs"
        CircularPointer19.ScaleName = "KBs"
        CircularPointer20.Name = "IOs"
        CircularPointer20.ScaleName = "IOs"
        CircularGauge13.Pointers.Add(CircularPointer19)
        CircularGauge13.Pointers.Add(CircularPointer20)
        CustomLabel7.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Bold)
        CustomLabel7.Name = "CustomLabel1"
        CustomLabel7.Text = "1,000 IO/sec"
        CustomLabel7.TickMarkStyle.Length = 10.0!
        CustomLabel7.TickMarkStyle.Shape = Dundas.Gauges.WinControl.MarkerStyle.None
        CustomLabel7.TickMarkStyle.Width = 6.0!
        CircularScale25.CustomLabels.Add(CustomLabel7)
        CircularScale25.FillColor = System.Drawing.Color.White
        CircularScale25.MajorTickMark.Width = 2.0!
        CircularScale25.Maximum = 1000.0R
        CircularScale25.MinorTickMark.Visible = False
        CircularScale25.MinorTickMark.Width = 1.5!
        CircularScale25.Name = "KBs"
        CircularScale25.StartAngle = 0.0!
        CircularScale25.Width = 0.0!
        CircularScale26.FillColor = System.Drawing.Color.White
        CircularScale26.MajorTickMark.Width = 2.0!
        CircularScale26.MinorTickMark.Width = 1.5!
        CircularScale26.Name = "IOs"
        CircularScale26.Radius = 24.0!
        CircularScale26.StartAngle = 60.0!
        CircularScale26.SweepAngle = 240.0!
        CircularScale26.Width = 0.0!
        CircularGauge13.Scales.Add(CircularScale25)
        CircularGauge13.Scales.Add(CircularScale26)
        CircularGauge13.Size.Height = 100.0!
        CircularGauge13.Size.Width = 100.0!
        Me.GaugeContainer2.CircularGauges.Add(CircularGauge13)
        Me.GaugeContainer2.InternalBackgroundPaint = False
        GaugeLabel11.BackColor = System.Drawing.Color.Empty
        GaugeLabel11.BackGradientEndColor = System.Drawing.Color.Empty
        GaugeLabel11.Location.X = 0.2616005!
        GaugeLabel11.Location.Y = 88.59663!
        GaugeLabel11.Name = "Label1"
        GaugeLabel11.Parent = "CircularGauges.Default"
        GaugeLabel11.Size.Height = 6.0!
        GaugeLabel11.Size.Width = 25.0!
        GaugeLabel11.Text = "1,000KB/sec"
        GaugeLabel12.BackColor = System.Drawing.Color.Empty
        GaugeLabel12.BackGradientEndColor = System.Drawing.Color.Empty
        GaugeLabel12.Location.X = 88.07171!
        GaugeLabel12.Location.Y = 88.23528!
        GaugeLabel12.Name = "Label2"
        GaugeLabel12.Parent = "CircularGauges.Default"
        GaugeLabel12.Size.Height = 6.0!
        GaugeLabel12.Size.Width = 16.0!
        GaugeLabel12.Text = "IO/sec"
        Me.GaugeContainer2.Labels.Add(GaugeLabel11)
        Me.GaugeContainer2.Labels.Add(GaugeLabel12)
        Me.GaugeContainer2.Location = New System.Drawing.Point(10, 288)
        Me.GaugeContainer2.Margin = New System.Windows.Forms.Padding(4)
        Me.GaugeContainer2.Name = "GaugeContainer2"
        Me.GaugeContainer2.Size = New System.Drawing.Size(150, 136)
        StateIndicator13.Location.X = 5.0!
        StateIndicator13.Location.Y = 47.0!
        StateIndicator13.Name = "KBs"
        StateIndicator13.Parent = "CircularGauges.Default"
        StateIndicator13.Size.Height = 9.0!
        StateIndicator13.Size.Width = 18.0!
        State13.Name = "State1"
        StateIndicator13.States.Add(State13)
        StateIndicator14.Location.X = 29.0!
        StateIndicator14.Location.Y = 48.0!
        StateIndicator14.Name = "IOs"
        StateIndicator14.Parent = "CircularGauges.Default"
        StateIndicator14.Size.Height = 6.0!
        StateIndicator14.Size.Width = 12.0!
        State14.Name = "State1"
        StateIndicator14.States.Add(State14)
        Me.GaugeContainer2.StateIndicators.Add(StateIndicator13)
        Me.GaugeContainer2.StateIndicators.Add(StateIndicator14)
        Me.GaugeContainer2.TabIndex = 8
        Me.GaugeContainer2.Tag = "Gallery Pale Blue #9?"
        Me.ToolTip1.SetToolTip(Me.GaugeContainer2, "Double Click to Change Gauge Face")
        InputValue13.Name = "Default"
        Me.GaugeContainer2.Values.Add(InputValue13)
        '
        'cmbStatToDisplay
        '
        Me.cmbStatToDisplay.FormattingEnabled = True
        Me.cmbStatToDisplay.Items.AddRange(New Object() {"User IOs", "MCP IOs", "DataComm IOs", "IO Interrupts", "All IOs"})
        Me.cmbStatToDisplay.Location = New System.Drawing.Point(306, 24)
        Me.cmbStatToDisplay.Name = "cmbStatToDisplay"
        Me.cmbStatToDisplay.Size = New System.Drawing.Size(197, 24)
        Me.cmbStatToDisplay.TabIndex = 24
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
        Me.mnuGlassEffect.Text = "ToolStripMenuItem1"
        '
        'pctIORate
        '
        Me.pctIORate.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pctIORate.Image = CType(resources.GetObject("pctIORate.Image"), System.Drawing.Image)
        Me.pctIORate.Location = New System.Drawing.Point(203, 56)
        Me.pctIORate.Margin = New System.Windows.Forms.Padding(4)
        Me.pctIORate.Name = "pctIORate"
        Me.pctIORate.Size = New System.Drawing.Size(715, 415)
        Me.pctIORate.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pctIORate.TabIndex = 25
        Me.pctIORate.TabStop = False
        '
        'btnGraphUpdate
        '
        Me.btnGraphUpdate.BackColor = System.Drawing.Color.YellowGreen
        Me.btnGraphUpdate.Location = New System.Drawing.Point(16, 4)
        Me.btnGraphUpdate.Name = "btnGraphUpdate"
        Me.btnGraphUpdate.Size = New System.Drawing.Size(112, 49)
        Me.btnGraphUpdate.TabIndex = 28
        Me.btnGraphUpdate.Text = "&Graph Updates On"
        Me.btnGraphUpdate.UseVisualStyleBackColor = False
        '
        'txtMixInfoLabel
        '
        Me.txtMixInfoLabel.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.txtMixInfoLabel.BackColor = System.Drawing.Color.Gainsboro
        Me.txtMixInfoLabel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtMixInfoLabel.Location = New System.Drawing.Point(76, 488)
        Me.txtMixInfoLabel.Multiline = True
        Me.txtMixInfoLabel.Name = "txtMixInfoLabel"
        Me.txtMixInfoLabel.ReadOnly = True
        Me.txtMixInfoLabel.Size = New System.Drawing.Size(100, 46)
        Me.txtMixInfoLabel.TabIndex = 36
        Me.txtMixInfoLabel.Text = "Mix Information"
        Me.txtMixInfoLabel.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tlpIOGauge
        '
        Me.tlpIOGauge.ColumnCount = 1
        Me.tlpIOGauge.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.tlpIOGauge.Controls.Add(Me.grpIO, 0, 0)
        Me.tlpIOGauge.Location = New System.Drawing.Point(4, 92)
        Me.tlpIOGauge.Name = "tlpIOGauge"
        Me.tlpIOGauge.RowCount = 1
        Me.tlpIOGauge.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.tlpIOGauge.Size = New System.Drawing.Size(195, 220)
        Me.tlpIOGauge.TabIndex = 37
        '
        'frmIORate
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(9.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.BackColor = System.Drawing.SystemColors.ScrollBar
        Me.ClientSize = New System.Drawing.Size(942, 559)
        Me.Controls.Add(Me.btnGraphUpdate)
        Me.Controls.Add(Me.pctIORate)
        Me.Controls.Add(Me.tlpIOGauge)
        Me.Controls.Add(Me.cmbStatToDisplay)
        Me.Controls.Add(Me.txtSelectedMixInfo)
        Me.Controls.Add(Me.txtMixInfoLabel)
        Me.Controls.Add(Me.txtStatisticsDisplay)
        Me.Controls.Add(Me.Label1)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.Name = "frmIORate"
        Me.Text = "IO Rate"
        Me.grpIO.ResumeLayout(False)
        CType(Me.GaugeContainer1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GaugeContainer13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GaugeContainer12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GaugeContainer11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GaugeContainer10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GaugeContainer9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GaugeContainer8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GaugeContainer7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GaugeContainer6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GaugeContainer4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GaugeContainer5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GaugeContainer3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GaugeContainer2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ContextMenuStrip1.ResumeLayout(False)
        CType(Me.pctIORate, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tlpIOGauge.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
