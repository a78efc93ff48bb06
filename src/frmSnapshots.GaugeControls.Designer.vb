Partial Class frmSnapshots
    Inherits System.Windows.Forms.Form

    Friend WithEvents Chart30 As System.Windows.Forms.DataVisualization.Charting.Chart
    Friend WithEvents Chart29 As System.Windows.Forms.DataVisualization.Charting.Chart
    Friend WithEvents Chart28 As System.Windows.Forms.DataVisualization.Charting.Chart
    Friend WithEvents btnScrollThruCharts As System.Windows.Forms.Button
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents mnuSelectAsDefault As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuGlassEffect As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents grpIORate As System.Windows.Forms.GroupBox
    Friend WithEvents GaugeContainer34 As Dundas.Gauges.WinControl.GaugeContainer
    Friend WithEvents GaugeContainer15 As Dundas.Gauges.WinControl.GaugeContainer
    Friend WithEvents GaugeContainer16 As Dundas.Gauges.WinControl.GaugeContainer
    Friend WithEvents GaugeContainer17 As Dundas.Gauges.WinControl.GaugeContainer
    Friend WithEvents GaugeContainer18 As Dundas.Gauges.WinControl.GaugeContainer
    Friend WithEvents GaugeContainer19 As Dundas.Gauges.WinControl.GaugeContainer
    Friend WithEvents GaugeContainer20 As Dundas.Gauges.WinControl.GaugeContainer
    Friend WithEvents GaugeContainer21 As Dundas.Gauges.WinControl.GaugeContainer
    Friend WithEvents GaugeContainer14 As Dundas.Gauges.WinControl.GaugeContainer
    Friend WithEvents GaugeContainer23 As Dundas.Gauges.WinControl.GaugeContainer
    Friend WithEvents GaugeContainer24 As Dundas.Gauges.WinControl.GaugeContainer
    Friend WithEvents grpProcUtil As System.Windows.Forms.GroupBox
    Friend WithEvents GaugeContainer5 As Dundas.Gauges.WinControl.GaugeContainer
    Friend WithEvents GaugeContainer13 As Dundas.Gauges.WinControl.GaugeContainer
    Friend WithEvents GaugeContainer12 As Dundas.Gauges.WinControl.GaugeContainer
    Friend WithEvents GaugeContainer11 As Dundas.Gauges.WinControl.GaugeContainer
    Friend WithEvents GaugeContainer10 As Dundas.Gauges.WinControl.GaugeContainer
    Friend WithEvents GaugeContainer4 As Dundas.Gauges.WinControl.GaugeContainer
    Friend WithEvents GaugeContainer9 As Dundas.Gauges.WinControl.GaugeContainer
    Friend WithEvents GaugeContainer6 As Dundas.Gauges.WinControl.GaugeContainer
    Friend WithEvents GaugeContainer7 As Dundas.Gauges.WinControl.GaugeContainer
    Friend WithEvents GaugeContainer8 As Dundas.Gauges.WinControl.GaugeContainer
    Friend WithEvents GaugeContainer1 As Dundas.Gauges.WinControl.GaugeContainer
    Friend WithEvents pctUtilizationGraph As System.Windows.Forms.PictureBox
    Friend WithEvents GaugeContainer3 As Dundas.Gauges.WinControl.GaugeContainer
    Friend WithEvents GaugeContainer2 As Dundas.Gauges.WinControl.GaugeContainer
    Friend WithEvents tlpDiskUse As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Chart1 As System.Windows.Forms.DataVisualization.Charting.Chart
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents txtOtherAttrAlert As System.Windows.Forms.TextBox
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents btnRefreshDiskInfo As System.Windows.Forms.Button
    Friend WithEvents pctCoreUse As System.Windows.Forms.PictureBox
    Friend WithEvents lblTotalUtilization As System.Windows.Forms.Label
    Friend WithEvents lblTotalIOs As System.Windows.Forms.Label

End Class
