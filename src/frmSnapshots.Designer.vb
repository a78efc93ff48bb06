Partial Class frmSnapshots
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim ChartArea1 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim Legend1 As System.Windows.Forms.DataVisualization.Charting.Legend = New System.Windows.Forms.DataVisualization.Charting.Legend()
        Dim Series1 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim ChartArea2 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim Legend2 As System.Windows.Forms.DataVisualization.Charting.Legend = New System.Windows.Forms.DataVisualization.Charting.Legend()
        Dim Series2 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim ChartArea3 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim Legend3 As System.Windows.Forms.DataVisualization.Charting.Legend = New System.Windows.Forms.DataVisualization.Charting.Legend()
        Dim Series3 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim ChartArea4 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim Legend4 As System.Windows.Forms.DataVisualization.Charting.Legend = New System.Windows.Forms.DataVisualization.Charting.Legend()
        Dim Series4 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim ChartArea5 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim Legend5 As System.Windows.Forms.DataVisualization.Charting.Legend = New System.Windows.Forms.DataVisualization.Charting.Legend()
        Dim Series5 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim ChartArea6 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim Legend6 As System.Windows.Forms.DataVisualization.Charting.Legend = New System.Windows.Forms.DataVisualization.Charting.Legend()
        Dim Series6 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim ChartArea7 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim Legend7 As System.Windows.Forms.DataVisualization.Charting.Legend = New System.Windows.Forms.DataVisualization.Charting.Legend()
        Dim Series7 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim ChartArea8 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim Legend8 As System.Windows.Forms.DataVisualization.Charting.Legend = New System.Windows.Forms.DataVisualization.Charting.Legend()
        Dim Series8 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim ChartArea9 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim Legend9 As System.Windows.Forms.DataVisualization.Charting.Legend = New System.Windows.Forms.DataVisualization.Charting.Legend()
        Dim Series9 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Me.grpDisks = New System.Windows.Forms.GroupBox()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.btnRefreshDiskInfo = New System.Windows.Forms.Button()
        Me.txtOtherAttrAlert = New System.Windows.Forms.TextBox()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.btnScrollThruCharts = New System.Windows.Forms.Button()
        Me.chkScroll = New System.Windows.Forms.CheckBox()
        Me.cmbWhatToDisplay = New System.Windows.Forms.ComboBox()
        Me.Label98 = New System.Windows.Forms.Label()
        Me.lstMixToolTip = New System.Windows.Forms.ListBox()
        Me.Label99 = New System.Windows.Forms.Label()
        Me.Label97 = New System.Windows.Forms.Label()
        Me.txtDiskAvail = New System.Windows.Forms.TextBox()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.txtDiskSpaceAlert = New System.Windows.Forms.TextBox()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.txtDiskUsed = New System.Windows.Forms.TextBox()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.Chart36 = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.Chart35 = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.Chart34 = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.Chart33 = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.Chart32 = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.Chart31 = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.ShapeContainer1 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer()
        Me.RectangleShape3 = New Microsoft.VisualBasic.PowerPacks.RectangleShape()
        Me.RectangleShape2 = New Microsoft.VisualBasic.PowerPacks.RectangleShape()
        Me.RectangleShape1 = New Microsoft.VisualBasic.PowerPacks.RectangleShape()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Chart24 = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.Chart23 = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.Chart22 = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.Chart21 = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.Chart20 = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.Chart30 = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.Chart19 = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.Chart29 = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.Chart18 = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.Chart28 = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.Chart17 = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.Chart16 = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.Chart15 = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.Chart14 = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.Chart13 = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.Chart12 = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.Chart27 = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.Chart11 = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.Chart26 = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.Chart25 = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Chart10 = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.Chart9 = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.Chart8 = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.Chart7 = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.Chart6 = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.Chart5 = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.Chart4 = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.Chart3 = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.Chart2 = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.lblHost = New System.Windows.Forms.Label()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.GaugeContainer5 = New Dundas.Gauges.WinControl.GaugeContainer()
        Me.GaugeContainer13 = New Dundas.Gauges.WinControl.GaugeContainer()
        Me.GaugeContainer12 = New Dundas.Gauges.WinControl.GaugeContainer()
        Me.GaugeContainer11 = New Dundas.Gauges.WinControl.GaugeContainer()
        Me.GaugeContainer10 = New Dundas.Gauges.WinControl.GaugeContainer()
        Me.GaugeContainer9 = New Dundas.Gauges.WinControl.GaugeContainer()
        Me.GaugeContainer6 = New Dundas.Gauges.WinControl.GaugeContainer()
        Me.GaugeContainer7 = New Dundas.Gauges.WinControl.GaugeContainer()
        Me.GaugeContainer8 = New Dundas.Gauges.WinControl.GaugeContainer()
        Me.GaugeContainer1 = New Dundas.Gauges.WinControl.GaugeContainer()
        Me.GaugeContainer3 = New Dundas.Gauges.WinControl.GaugeContainer()
        Me.GaugeContainer2 = New Dundas.Gauges.WinControl.GaugeContainer()
        Me.GaugeContainer34 = New Dundas.Gauges.WinControl.GaugeContainer()
        Me.GaugeContainer15 = New Dundas.Gauges.WinControl.GaugeContainer()
        Me.GaugeContainer16 = New Dundas.Gauges.WinControl.GaugeContainer()
        Me.GaugeContainer17 = New Dundas.Gauges.WinControl.GaugeContainer()
        Me.GaugeContainer18 = New Dundas.Gauges.WinControl.GaugeContainer()
        Me.GaugeContainer19 = New Dundas.Gauges.WinControl.GaugeContainer()
        Me.GaugeContainer20 = New Dundas.Gauges.WinControl.GaugeContainer()
        Me.GaugeContainer21 = New Dundas.Gauges.WinControl.GaugeContainer()
        Me.GaugeContainer14 = New Dundas.Gauges.WinControl.GaugeContainer()
        Me.GaugeContainer23 = New Dundas.Gauges.WinControl.GaugeContainer()
        Me.GaugeContainer24 = New Dundas.Gauges.WinControl.GaugeContainer()
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.mnuSelectAsDefault = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuGlassEffect = New System.Windows.Forms.ToolStripMenuItem()
        Me.grpIORate = New System.Windows.Forms.GroupBox()
        Me.grpProcUtil = New System.Windows.Forms.GroupBox()
        Me.GaugeContainer4 = New Dundas.Gauges.WinControl.GaugeContainer()
        Me.pctUtilizationGraph = New System.Windows.Forms.PictureBox()
        Me.pctCoreUse = New System.Windows.Forms.PictureBox()
        Me.tlpDiskUse = New System.Windows.Forms.TableLayoutPanel()
        Me.pctIOGraph = New System.Windows.Forms.PictureBox()
        Me.lblTotalMem = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Chart1 = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.lblTotalUtilization = New System.Windows.Forms.Label()
        Me.lblTotalIOs = New System.Windows.Forms.Label()
        Me.grpDisks.SuspendLayout()
        CType(Me.Chart36, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Chart35, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Chart34, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Chart33, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Chart32, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Chart31, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Chart24, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Chart23, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Chart22, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Chart21, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Chart20, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Chart30, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Chart19, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Chart29, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Chart18, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Chart28, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Chart17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Chart16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Chart15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Chart14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Chart13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Chart12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Chart27, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Chart11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Chart26, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Chart25, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Chart10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Chart9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Chart8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Chart7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Chart6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Chart5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Chart4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Chart3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Chart2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GaugeContainer5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GaugeContainer13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GaugeContainer12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GaugeContainer11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GaugeContainer10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GaugeContainer9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GaugeContainer6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GaugeContainer7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GaugeContainer8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GaugeContainer1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GaugeContainer3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GaugeContainer2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GaugeContainer34, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GaugeContainer15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GaugeContainer16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GaugeContainer17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GaugeContainer18, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GaugeContainer19, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GaugeContainer20, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GaugeContainer21, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GaugeContainer14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GaugeContainer23, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GaugeContainer24, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ContextMenuStrip1.SuspendLayout()
        Me.grpIORate.SuspendLayout()
        Me.grpProcUtil.SuspendLayout()
        CType(Me.GaugeContainer4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pctUtilizationGraph, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pctCoreUse, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tlpDiskUse.SuspendLayout()
        CType(Me.pctIOGraph, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Chart1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'grpDisks
        '
        Me.grpDisks.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.grpDisks.Controls.Add(Me.Label39)
        Me.grpDisks.Controls.Add(Me.Label38)
        Me.grpDisks.Controls.Add(Me.btnRefreshDiskInfo)
        Me.grpDisks.Controls.Add(Me.txtOtherAttrAlert)
        Me.grpDisks.Controls.Add(Me.Label37)
        Me.grpDisks.Controls.Add(Me.btnScrollThruCharts)
        Me.grpDisks.Controls.Add(Me.chkScroll)
        Me.grpDisks.Controls.Add(Me.cmbWhatToDisplay)
        Me.grpDisks.Controls.Add(Me.Label98)
        Me.grpDisks.Controls.Add(Me.lstMixToolTip)
        Me.grpDisks.Controls.Add(Me.Label99)
        Me.grpDisks.Controls.Add(Me.Label97)
        Me.grpDisks.Controls.Add(Me.txtDiskAvail)
        Me.grpDisks.Controls.Add(Me.Label36)
        Me.grpDisks.Controls.Add(Me.txtDiskSpaceAlert)
        Me.grpDisks.Controls.Add(Me.Label35)
        Me.grpDisks.Controls.Add(Me.Label34)
        Me.grpDisks.Controls.Add(Me.txtDiskUsed)
        Me.grpDisks.Controls.Add(Me.Label33)
        Me.grpDisks.Controls.Add(Me.Label32)
        Me.grpDisks.Controls.Add(Me.Label31)
        Me.grpDisks.Controls.Add(Me.Chart36)
        Me.grpDisks.Controls.Add(Me.Chart35)
        Me.grpDisks.Controls.Add(Me.Chart34)
        Me.grpDisks.Controls.Add(Me.Chart33)
        Me.grpDisks.Controls.Add(Me.Chart32)
        Me.grpDisks.Controls.Add(Me.Chart31)
        Me.grpDisks.Controls.Add(Me.ShapeContainer1)
        Me.grpDisks.Location = New System.Drawing.Point(17, 516)
        Me.grpDisks.Margin = New System.Windows.Forms.Padding(2)
        Me.grpDisks.Name = "grpDisks"
        Me.grpDisks.Padding = New System.Windows.Forms.Padding(2)
        Me.grpDisks.Size = New System.Drawing.Size(867, 129)
        Me.grpDisks.TabIndex = 26
        Me.grpDisks.TabStop = False
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label39.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label39.Location = New System.Drawing.Point(763, 9)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(51, 16)
        Me.Label39.TabIndex = 46
        Me.Label39.Text = "Legend"
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Location = New System.Drawing.Point(13, 30)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(82, 13)
        Me.Label38.TabIndex = 44
        Me.Label38.Text = "What to &Display"
        '
        'btnRefreshDiskInfo
        '
        Me.btnRefreshDiskInfo.Location = New System.Drawing.Point(14, 53)
        Me.btnRefreshDiskInfo.Name = "btnRefreshDiskInfo"
        Me.btnRefreshDiskInfo.Size = New System.Drawing.Size(99, 55)
        Me.btnRefreshDiskInfo.TabIndex = 42
        Me.btnRefreshDiskInfo.Text = "&Refresh Disk Info"
        Me.btnRefreshDiskInfo.UseVisualStyleBackColor = True
        '
        'txtOtherAttrAlert
        '
        Me.txtOtherAttrAlert.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.txtOtherAttrAlert.Location = New System.Drawing.Point(834, 100)
        Me.txtOtherAttrAlert.Name = "txtOtherAttrAlert"
        Me.txtOtherAttrAlert.Size = New System.Drawing.Size(16, 20)
        Me.txtOtherAttrAlert.TabIndex = 41
        Me.ToolTip1.SetToolTip(Me.txtOtherAttrAlert, "The pie chart shows this color if there is any alert other than ""Disk Used %""")
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.Location = New System.Drawing.Point(754, 100)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(57, 13)
        Me.Label37.TabIndex = 40
        Me.Label37.Text = "Other Alert"
        '
        'btnScrollThruCharts
        '
        Me.btnScrollThruCharts.Location = New System.Drawing.Point(136, 53)
        Me.btnScrollThruCharts.Name = "btnScrollThruCharts"
        Me.btnScrollThruCharts.Size = New System.Drawing.Size(99, 55)
        Me.btnScrollThruCharts.TabIndex = 39
        Me.btnScrollThruCharts.Text = "Show Ne&xt Group of Units"
        Me.ToolTip1.SetToolTip(Me.btnScrollThruCharts, "If you have more units or Families than will show on" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "the screen, hit this button to scroll through them.")
        Me.btnScrollThruCharts.UseVisualStyleBackColor = True
        '
        'chkScroll
        '
        Me.chkScroll.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.chkScroll.AutoSize = True
        Me.chkScroll.ForeColor = System.Drawing.Color.Green
        Me.chkScroll.Location = New System.Drawing.Point(260, 20)
        Me.chkScroll.Name = "chkScroll"
        Me.chkScroll.Size = New System.Drawing.Size(92, 17)
        Me.chkScroll.TabIndex = 31
        Me.chkScroll.Text = "Scroll Mix Info"
        Me.ToolTip1.SetToolTip(Me.chkScroll, "Turn off Scrolling while you " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "examine the Mix entries")
        Me.chkScroll.UseVisualStyleBackColor = True
        '
        'cmbWhatToDisplay
        '
        Me.cmbWhatToDisplay.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbWhatToDisplay.FormattingEnabled = True
        Me.cmbWhatToDisplay.Items.AddRange(New Object() {"Display Disk Families", "Display Disk Units"})
        Me.cmbWhatToDisplay.Location = New System.Drawing.Point(103, 25)
        Me.cmbWhatToDisplay.Margin = New System.Windows.Forms.Padding(2)
        Me.cmbWhatToDisplay.Name = "cmbWhatToDisplay"
        Me.cmbWhatToDisplay.Size = New System.Drawing.Size(130, 21)
        Me.cmbWhatToDisplay.TabIndex = 45
        Me.ToolTip1.SetToolTip(Me.cmbWhatToDisplay, "Selects whether to graph by Family or by Unit")
        '
        'Label98
        '
        Me.Label98.AutoSize = True
        Me.Label98.Location = New System.Drawing.Point(754, 28)
        Me.Label98.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label98.Name = "Label98"
        Me.Label98.Size = New System.Drawing.Size(62, 13)
        Me.Label98.TabIndex = 32
        Me.Label98.Text = "Free Space"
        '
        'lstMixToolTip
        '
        Me.lstMixToolTip.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.lstMixToolTip.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lstMixToolTip.FormattingEnabled = True
        Me.lstMixToolTip.Location = New System.Drawing.Point(260, 41)
        Me.lstMixToolTip.Name = "lstMixToolTip"
        Me.lstMixToolTip.Size = New System.Drawing.Size(471, 67)
        Me.lstMixToolTip.TabIndex = 29
        '
        'Label99
        '
        Me.Label99.AutoSize = True
        Me.Label99.Location = New System.Drawing.Point(754, 75)
        Me.Label99.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label99.Name = "Label99"
        Me.Label99.Size = New System.Drawing.Size(62, 13)
        Me.Label99.TabIndex = 33
        Me.Label99.Text = "Space Alert"
        '
        'Label97
        '
        Me.Label97.AutoSize = True
        Me.Label97.Location = New System.Drawing.Point(754, 52)
        Me.Label97.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label97.Name = "Label97"
        Me.Label97.Size = New System.Drawing.Size(66, 13)
        Me.Label97.TabIndex = 33
        Me.Label97.Text = "Used Space"
        '
        'txtDiskAvail
        '
        Me.txtDiskAvail.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtDiskAvail.Location = New System.Drawing.Point(834, 25)
        Me.txtDiskAvail.Margin = New System.Windows.Forms.Padding(2)
        Me.txtDiskAvail.Name = "txtDiskAvail"
        Me.txtDiskAvail.Size = New System.Drawing.Size(16, 20)
        Me.txtDiskAvail.TabIndex = 30
        Me.txtDiskAvail.TabStop = False
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.Label36.Location = New System.Drawing.Point(783, 205)
        Me.Label36.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(45, 13)
        Me.Label36.TabIndex = 36
        Me.Label36.Text = "Label36"
        '
        'txtDiskSpaceAlert
        '
        Me.txtDiskSpaceAlert.BackColor = System.Drawing.Color.Tomato
        Me.txtDiskSpaceAlert.Location = New System.Drawing.Point(834, 75)
        Me.txtDiskSpaceAlert.Margin = New System.Windows.Forms.Padding(2)
        Me.txtDiskSpaceAlert.Name = "txtDiskSpaceAlert"
        Me.txtDiskSpaceAlert.Size = New System.Drawing.Size(16, 20)
        Me.txtDiskSpaceAlert.TabIndex = 31
        Me.txtDiskSpaceAlert.TabStop = False
        Me.ToolTip1.SetToolTip(Me.txtDiskSpaceAlert, "The pie chart shows this color if there is a ""Disk Used %"" Threshold violation")
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.Label35.Location = New System.Drawing.Point(711, 205)
        Me.Label35.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(45, 13)
        Me.Label35.TabIndex = 36
        Me.Label35.Text = "Label35"
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.Label34.Location = New System.Drawing.Point(641, 205)
        Me.Label34.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(45, 13)
        Me.Label34.TabIndex = 36
        Me.Label34.Text = "Label34"
        '
        'txtDiskUsed
        '
        Me.txtDiskUsed.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtDiskUsed.Location = New System.Drawing.Point(834, 50)
        Me.txtDiskUsed.Margin = New System.Windows.Forms.Padding(2)
        Me.txtDiskUsed.Name = "txtDiskUsed"
        Me.txtDiskUsed.Size = New System.Drawing.Size(16, 20)
        Me.txtDiskUsed.TabIndex = 31
        Me.txtDiskUsed.TabStop = False
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.Label33.Location = New System.Drawing.Point(563, 205)
        Me.Label33.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(45, 13)
        Me.Label33.TabIndex = 36
        Me.Label33.Text = "Label33"
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.Label32.Location = New System.Drawing.Point(495, 205)
        Me.Label32.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(45, 13)
        Me.Label32.TabIndex = 36
        Me.Label32.Text = "Label32"
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.Label31.Location = New System.Drawing.Point(424, 205)
        Me.Label31.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(45, 13)
        Me.Label31.TabIndex = 36
        Me.Label31.Text = "Label31"
        '
        'Chart36
        '
        Me.Chart36.BackColor = System.Drawing.Color.LightGray
        Me.Chart36.BorderlineColor = System.Drawing.SystemColors.Control
        ChartArea1.BackColor = System.Drawing.Color.LightGray
        ChartArea1.Name = "ChartArea1"
        Me.Chart36.ChartAreas.Add(ChartArea1)
        Legend1.Name = "Legend1"
        Me.Chart36.Legends.Add(Legend1)
        Me.Chart36.Location = New System.Drawing.Point(781, 224)
        Me.Chart36.Margin = New System.Windows.Forms.Padding(2)
        Me.Chart36.Name = "Chart36"
        Series1.ChartArea = "ChartArea1"
        Series1.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Pie
        Series1.CustomProperties = "PieLabelStyle=Disabled"
        Series1.Legend = "Legend1"
        Series1.Name = "Series1"
        Me.Chart36.Series.Add(Series1)
        Me.Chart36.Size = New System.Drawing.Size(55, 52)
        Me.Chart36.TabIndex = 29
        Me.Chart36.Text = "Chart3"
        '
        'Chart35
        '
        Me.Chart35.BackColor = System.Drawing.Color.LightGray
        Me.Chart35.BorderlineColor = System.Drawing.SystemColors.Control
        ChartArea2.BackColor = System.Drawing.Color.LightGray
        ChartArea2.Name = "ChartArea1"
        Me.Chart35.ChartAreas.Add(ChartArea2)
        Legend2.Name = "Legend1"
        Me.Chart35.Legends.Add(Legend2)
        Me.Chart35.Location = New System.Drawing.Point(711, 224)
        Me.Chart35.Margin = New System.Windows.Forms.Padding(2)
        Me.Chart35.Name = "Chart35"
        Series2.ChartArea = "ChartArea1"
        Series2.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Pie
        Series2.CustomProperties = "PieLabelStyle=Disabled"
        Series2.Legend = "Legend1"
        Series2.Name = "Series1"
        Me.Chart35.Series.Add(Series2)
        Me.Chart35.Size = New System.Drawing.Size(55, 52)
        Me.Chart35.TabIndex = 29
        Me.Chart35.Text = "Chart3"
        '
        'Chart34
        '
        Me.Chart34.BackColor = System.Drawing.Color.LightGray
        Me.Chart34.BorderlineColor = System.Drawing.SystemColors.Control
        ChartArea3.BackColor = System.Drawing.Color.LightGray
        ChartArea3.Name = "ChartArea1"
        Me.Chart34.ChartAreas.Add(ChartArea3)
        Legend3.Name = "Legend1"
        Me.Chart34.Legends.Add(Legend3)
        Me.Chart34.Location = New System.Drawing.Point(640, 224)
        Me.Chart34.Margin = New System.Windows.Forms.Padding(2)
        Me.Chart34.Name = "Chart34"
        Series3.ChartArea = "ChartArea1"
        Series3.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Pie
        Series3.CustomProperties = "PieLabelStyle=Disabled"
        Series3.Legend = "Legend1"
        Series3.Name = "Series1"
        Me.Chart34.Series.Add(Series3)
        Me.Chart34.Size = New System.Drawing.Size(55, 52)
        Me.Chart34.TabIndex = 29
        Me.Chart34.Text = "Chart3"
        '
        'Chart33
        '
        Me.Chart33.BackColor = System.Drawing.Color.LightGray
        Me.Chart33.BorderlineColor = System.Drawing.SystemColors.Control
        ChartArea4.BackColor = System.Drawing.Color.LightGray
        ChartArea4.Name = "ChartArea1"
        Me.Chart33.ChartAreas.Add(ChartArea4)
        Legend4.Name = "Legend1"
        Me.Chart33.Legends.Add(Legend4)
        Me.Chart33.Location = New System.Drawing.Point(569, 224)
        Me.Chart33.Margin = New System.Windows.Forms.Padding(2)
        Me.Chart33.Name = "Chart33"
        Series4.ChartArea = "ChartArea1"
        Series4.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Pie
        Series4.CustomProperties = "PieLabelStyle=Disabled"
        Series4.Legend = "Legend1"
        Series4.Name = "Series1"
        Me.Chart33.Series.Add(Series4)
        Me.Chart33.Size = New System.Drawing.Size(55, 52)
        Me.Chart33.TabIndex = 29
        Me.Chart33.Text = "Chart3"
        '
        'Chart32
        '
        Me.Chart32.BackColor = System.Drawing.Color.LightGray
        Me.Chart32.BorderlineColor = System.Drawing.SystemColors.Control
        ChartArea5.BackColor = System.Drawing.Color.LightGray
        ChartArea5.Name = "ChartArea1"
        Me.Chart32.ChartAreas.Add(ChartArea5)
        Legend5.Name = "Legend1"
        Me.Chart32.Legends.Add(Legend5)
        Me.Chart32.Location = New System.Drawing.Point(499, 224)
        Me.Chart32.Margin = New System.Windows.Forms.Padding(2)
        Me.Chart32.Name = "Chart32"
        Series5.ChartArea = "ChartArea1"
        Series5.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Pie
        Series5.CustomProperties = "PieLabelStyle=Disabled"
        Series5.Legend = "Legend1"
        Series5.Name = "Series1"
        Me.Chart32.Series.Add(Series5)
        Me.Chart32.Size = New System.Drawing.Size(55, 52)
        Me.Chart32.TabIndex = 29
        Me.Chart32.Text = "Chart3"
        '
        'Chart31
        '
        Me.Chart31.BackColor = System.Drawing.Color.LightGray
        Me.Chart31.BorderlineColor = System.Drawing.SystemColors.Control
        ChartArea6.BackColor = System.Drawing.Color.LightGray
        ChartArea6.Name = "ChartArea1"
        Me.Chart31.ChartAreas.Add(ChartArea6)
        Legend6.Name = "Legend1"
        Me.Chart31.Legends.Add(Legend6)
        Me.Chart31.Location = New System.Drawing.Point(428, 224)
        Me.Chart31.Margin = New System.Windows.Forms.Padding(2)
        Me.Chart31.Name = "Chart31"
        Series6.ChartArea = "ChartArea1"
        Series6.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Pie
        Series6.CustomProperties = "PieLabelStyle=Disabled"
        Series6.Legend = "Legend1"
        Series6.Name = "Series1"
        Me.Chart31.Series.Add(Series6)
        Me.Chart31.Size = New System.Drawing.Size(55, 52)
        Me.Chart31.TabIndex = 29
        Me.Chart31.Text = "Chart3"
        '
        'ShapeContainer1
        '
        Me.ShapeContainer1.Location = New System.Drawing.Point(2, 15)
        Me.ShapeContainer1.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer1.Name = "ShapeContainer1"
        Me.ShapeContainer1.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.RectangleShape3, Me.RectangleShape2, Me.RectangleShape1})
        Me.ShapeContainer1.Size = New System.Drawing.Size(863, 112)
        Me.ShapeContainer1.TabIndex = 43
        Me.ShapeContainer1.TabStop = False
        '
        'RectangleShape3
        '
        Me.RectangleShape3.Location = New System.Drawing.Point(744, 0)
        Me.RectangleShape3.Name = "RectangleShape3"
        Me.RectangleShape3.Size = New System.Drawing.Size(118, 108)
        '
        'RectangleShape2
        '
        Me.RectangleShape2.Location = New System.Drawing.Point(4, 1)
        Me.RectangleShape2.Name = "RectangleShape2"
        Me.RectangleShape2.Size = New System.Drawing.Size(240, 108)
        '
        'RectangleShape1
        '
        Me.RectangleShape1.Location = New System.Drawing.Point(252, 1)
        Me.RectangleShape1.Name = "RectangleShape1"
        Me.RectangleShape1.Size = New System.Drawing.Size(480, 108)
        '
        'Label27
        '
        Me.Label27.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.Label27.AutoSize = True
        Me.Label27.Location = New System.Drawing.Point(536, 412)
        Me.Label27.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(45, 13)
        Me.Label27.TabIndex = 38
        Me.Label27.Text = "Label27"
        '
        'Label26
        '
        Me.Label26.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.Label26.AutoSize = True
        Me.Label26.Location = New System.Drawing.Point(450, 412)
        Me.Label26.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(45, 13)
        Me.Label26.TabIndex = 38
        Me.Label26.Text = "Label26"
        '
        'Label25
        '
        Me.Label25.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(364, 412)
        Me.Label25.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(45, 13)
        Me.Label25.TabIndex = 38
        Me.Label25.Text = "Label25"
        '
        'Label24
        '
        Me.Label24.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.Label24.AutoSize = True
        Me.Label24.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.Label24.Location = New System.Drawing.Point(278, 412)
        Me.Label24.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(45, 13)
        Me.Label24.TabIndex = 36
        Me.Label24.Text = "Label24"
        '
        'Label23
        '
        Me.Label23.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.Label23.AutoSize = True
        Me.Label23.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.Label23.Location = New System.Drawing.Point(192, 412)
        Me.Label23.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(45, 13)
        Me.Label23.TabIndex = 36
        Me.Label23.Text = "Label23"
        '
        'Label22
        '
        Me.Label22.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.Label22.AutoSize = True
        Me.Label22.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.Label22.Location = New System.Drawing.Point(106, 412)
        Me.Label22.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(45, 13)
        Me.Label22.TabIndex = 36
        Me.Label22.Text = "Label22"
        '
        'Label21
        '
        Me.Label21.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.Label21.AutoSize = True
        Me.Label21.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.Label21.Location = New System.Drawing.Point(20, 412)
        Me.Label21.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(45, 13)
        Me.Label21.TabIndex = 36
        Me.Label21.Text = "Label21"
        '
        'Label20
        '
        Me.Label20.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.Label20.Location = New System.Drawing.Point(799, 321)
        Me.Label20.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(45, 13)
        Me.Label20.TabIndex = 36
        Me.Label20.Text = "Label20"
        '
        'Label19
        '
        Me.Label19.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.Label19.Location = New System.Drawing.Point(708, 321)
        Me.Label19.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(45, 13)
        Me.Label19.TabIndex = 36
        Me.Label19.Text = "Label19"
        '
        'Label30
        '
        Me.Label30.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.Label30.AutoSize = True
        Me.Label30.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.Label30.Location = New System.Drawing.Point(799, 412)
        Me.Label30.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(45, 13)
        Me.Label30.TabIndex = 36
        Me.Label30.Text = "Label30"
        '
        'Label18
        '
        Me.Label18.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.Label18.Location = New System.Drawing.Point(622, 321)
        Me.Label18.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(45, 13)
        Me.Label18.TabIndex = 36
        Me.Label18.Text = "Label18"
        '
        'Label29
        '
        Me.Label29.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.Label29.AutoSize = True
        Me.Label29.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.Label29.Location = New System.Drawing.Point(708, 412)
        Me.Label29.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(45, 13)
        Me.Label29.TabIndex = 36
        Me.Label29.Text = "Label29"
        '
        'Label17
        '
        Me.Label17.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.Label17.Location = New System.Drawing.Point(536, 321)
        Me.Label17.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(45, 13)
        Me.Label17.TabIndex = 36
        Me.Label17.Text = "Label17"
        '
        'Label28
        '
        Me.Label28.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.Label28.AutoSize = True
        Me.Label28.Location = New System.Drawing.Point(622, 412)
        Me.Label28.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(45, 13)
        Me.Label28.TabIndex = 36
        Me.Label28.Text = "Label28"
        '
        'Label16
        '
        Me.Label16.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(450, 321)
        Me.Label16.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(45, 13)
        Me.Label16.TabIndex = 36
        Me.Label16.Text = "Label16"
        '
        'Label15
        '
        Me.Label15.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(364, 321)
        Me.Label15.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(45, 13)
        Me.Label15.TabIndex = 36
        Me.Label15.Text = "Label15"
        '
        'Label14
        '
        Me.Label14.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(278, 321)
        Me.Label14.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(45, 13)
        Me.Label14.TabIndex = 36
        Me.Label14.Text = "Label14"
        '
        'Label13
        '
        Me.Label13.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(192, 321)
        Me.Label13.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(45, 13)
        Me.Label13.TabIndex = 36
        Me.Label13.Text = "Label13"
        '
        'Label12
        '
        Me.Label12.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(106, 321)
        Me.Label12.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(45, 13)
        Me.Label12.TabIndex = 36
        Me.Label12.Text = "Label12"
        '
        'Chart24
        '
        Me.Chart24.BackColor = System.Drawing.Color.LightGray
        Me.Chart24.BorderlineColor = System.Drawing.SystemColors.Control
        ChartArea7.BackColor = System.Drawing.Color.LightGray
        ChartArea7.Name = "ChartArea1"
        Me.Chart24.ChartAreas.Add(ChartArea7)
        Legend7.Name = "Legend1"
        Me.Chart24.Legends.Add(Legend7)
        Me.Chart24.Location = New System.Drawing.Point(260, 427)
        Me.Chart24.Margin = New System.Windows.Forms.Padding(2)
        Me.Chart24.Name = "Chart24"
        Series7.ChartArea = "ChartArea1"
        Series7.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Pie
        Series7.CustomProperties = "PieLabelStyle=Disabled"
        Series7.Legend = "Legend1"
        Series7.Name = "Series1"
        Me.Chart24.Series.Add(Series7)
        Me.Chart24.Size = New System.Drawing.Size(55, 52)
        Me.Chart24.TabIndex = 29
        Me.Chart24.Text = "Chart3"
        '
        'Chart23
        '
        Me.Chart23.BackColor = System.Drawing.Color.LightGray
        Me.Chart23.BorderlineColor = System.Drawing.SystemColors.Control
        ChartArea8.BackColor = System.Drawing.Color.LightGray
        ChartArea8.Name = "ChartArea1"
        Me.Chart23.ChartAreas.Add(ChartArea8)
        Legend8.Name = "Legend1"
        Me.Chart23.Legends.Add(Legend8)
        Me.Chart23.Location = New System.Drawing.Point(174, 427)
        Me.Chart23.Margin = New System.Windows.Forms.Padding(2)
        Me.Chart23.Name = "Chart23"
        Series8.ChartArea = "ChartArea1"
        Series8.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Pie
        Series8.CustomProperties = "PieLabelStyle=Disabled"
        Series8.Legend = "Legend1"
        Series8.Name = "Series1"
        Me.Chart23.Series.Add(Series8)
        Me.Chart23.Size = New System.Drawing.Size(55, 52)
        Me.Chart23.TabIndex = 29
        Me.Chart23.Text = "Chart3"
        '
        'Chart22
        '
        Me.Chart22.BackColor = System.Drawing.Color.LightGray
        Me.Chart22.BorderlineColor = System.Drawing.SystemColors.Control
        ChartArea9.BackColor = System.Drawing.Color.LightGray
        ChartArea9.Name = "ChartArea1"
        Me.Chart22.ChartAreas.Add(ChartArea9)
        Legend9.Name = "Legend1"
        Me.Chart22.Legends.Add(Legend9)
        Me.Chart22.Location = New System.Drawing.Point(88, 427)
        Me.Chart22.Margin = New System.Windows.Forms.Padding(2)
        Me.Chart22.Name = "Chart22"
        Series9.ChartArea = "ChartArea1"
        Series9.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Pie
        Series9.CustomProperties = "PieLabelStyle=Disabled"
        Series9.Legend = "Legend1"
        Series9.Name = "Series1"
        Me.Chart22.Series.Add(Series9)

        Me.InitializeCharts()
        Me.InitializeCircularGauges()
        Me.InitializeGaugeContainers()
        Me.InitializeLayout()
    End Sub

End Class
