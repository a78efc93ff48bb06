Partial Class frmSnapshots
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeLayout()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmSnapshots))
        Dim ChartArea1 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim Legend1 As System.Windows.Forms.DataVisualization.Charting.Legend = New System.Windows.Forms.DataVisualization.Charting.Legend()
        Dim Series1 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        '
        'pctCoreUse
        '
        Me.pctCoreUse.Name = "pctCoreUse"
        Me.pctCoreUse.Size = New System.Drawing.Size(181, 74)
        Me.pctCoreUse.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pctCoreUse.TabIndex = 34
        Me.pctCoreUse.TabStop = False
        '
        'tlpDiskUse
        '
        Me.tlpDiskUse.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.tlpDiskUse.ColumnCount = 10
        Me.tlpDiskUse.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.tlpDiskUse.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.tlpDiskUse.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.tlpDiskUse.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.tlpDiskUse.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.tlpDiskUse.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.tlpDiskUse.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.tlpDiskUse.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.tlpDiskUse.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.tlpDiskUse.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.tlpDiskUse.Controls.Add(Me.pctIOGraph, 8, 1)
        Me.tlpDiskUse.Controls.Add(Me.lblTotalMem, 7, 2)
        Me.tlpDiskUse.Controls.Add(Me.grpIORate, 3, 0)
        Me.tlpDiskUse.Controls.Add(Me.Chart25, 4, 9)
        Me.tlpDiskUse.Controls.Add(Me.Label1, 0, 4)
        Me.tlpDiskUse.Controls.Add(Me.Label27, 6, 8)
        Me.tlpDiskUse.Controls.Add(Me.pctUtilizationGraph, 8, 0)
        Me.tlpDiskUse.Controls.Add(Me.Label2, 1, 4)
        Me.tlpDiskUse.Controls.Add(Me.Label25, 4, 8)
        Me.tlpDiskUse.Controls.Add(Me.Label26, 5, 8)
        Me.tlpDiskUse.Controls.Add(Me.Chart2, 1, 5)
        Me.tlpDiskUse.Controls.Add(Me.Label3, 2, 4)
        Me.tlpDiskUse.Controls.Add(Me.Chart3, 2, 5)
        Me.tlpDiskUse.Controls.Add(Me.Label4, 3, 4)
        Me.tlpDiskUse.Controls.Add(Me.Label7, 6, 4)
        Me.tlpDiskUse.Controls.Add(Me.Chart4, 3, 5)
        Me.tlpDiskUse.Controls.Add(Me.Label5, 4, 4)
        Me.tlpDiskUse.Controls.Add(Me.Chart5, 4, 5)
        Me.tlpDiskUse.Controls.Add(Me.Label24, 3, 8)
        Me.tlpDiskUse.Controls.Add(Me.Label6, 5, 4)
        Me.tlpDiskUse.Controls.Add(Me.Chart6, 5, 5)
        Me.tlpDiskUse.Controls.Add(Me.Label23, 2, 8)
        Me.tlpDiskUse.Controls.Add(Me.Chart7, 6, 5)
        Me.tlpDiskUse.Controls.Add(Me.Label8, 7, 4)
        Me.tlpDiskUse.Controls.Add(Me.Chart8, 7, 5)
        Me.tlpDiskUse.Controls.Add(Me.Label9, 8, 4)
        Me.tlpDiskUse.Controls.Add(Me.Label28, 7, 8)
        Me.tlpDiskUse.Controls.Add(Me.Label29, 8, 8)
        Me.tlpDiskUse.Controls.Add(Me.Label30, 9, 8)
        Me.tlpDiskUse.Controls.Add(Me.Chart9, 8, 5)
        Me.tlpDiskUse.Controls.Add(Me.Label10, 9, 4)
        Me.tlpDiskUse.Controls.Add(Me.Chart10, 9, 5)
        Me.tlpDiskUse.Controls.Add(Me.Label20, 9, 6)
        Me.tlpDiskUse.Controls.Add(Me.Chart11, 0, 7)
        Me.tlpDiskUse.Controls.Add(Me.Chart24, 3, 9)
        Me.tlpDiskUse.Controls.Add(Me.Label19, 8, 6)
        Me.tlpDiskUse.Controls.Add(Me.Chart12, 1, 7)
        Me.tlpDiskUse.Controls.Add(Me.Chart23, 2, 9)
        Me.tlpDiskUse.Controls.Add(Me.Label12, 1, 6)
        Me.tlpDiskUse.Controls.Add(Me.Chart26, 5, 9)
        Me.tlpDiskUse.Controls.Add(Me.Chart27, 6, 9)
        Me.tlpDiskUse.Controls.Add(Me.Chart28, 7, 9)
        Me.tlpDiskUse.Controls.Add(Me.Chart29, 8, 9)
        Me.tlpDiskUse.Controls.Add(Me.Chart30, 9, 9)
        Me.tlpDiskUse.Controls.Add(Me.Label18, 7, 6)
        Me.tlpDiskUse.Controls.Add(Me.Chart22, 1, 9)
        Me.tlpDiskUse.Controls.Add(Me.Chart13, 2, 7)
        Me.tlpDiskUse.Controls.Add(Me.Label13, 2, 6)
        Me.tlpDiskUse.Controls.Add(Me.Label17, 6, 6)
        Me.tlpDiskUse.Controls.Add(Me.Chart14, 3, 7)
        Me.tlpDiskUse.Controls.Add(Me.Label14, 3, 6)
        Me.tlpDiskUse.Controls.Add(Me.Chart21, 0, 9)
        Me.tlpDiskUse.Controls.Add(Me.Label16, 5, 6)
        Me.tlpDiskUse.Controls.Add(Me.Chart15, 4, 7)
        Me.tlpDiskUse.Controls.Add(Me.Label15, 4, 6)
        Me.tlpDiskUse.Controls.Add(Me.Chart16, 5, 7)
        Me.tlpDiskUse.Controls.Add(Me.Chart20, 9, 7)
        Me.tlpDiskUse.Controls.Add(Me.Chart17, 6, 7)
        Me.tlpDiskUse.Controls.Add(Me.Chart18, 7, 7)
        Me.tlpDiskUse.Controls.Add(Me.Chart19, 8, 7)
        Me.tlpDiskUse.Controls.Add(Me.Label21, 0, 8)
        Me.tlpDiskUse.Controls.Add(Me.Label22, 1, 8)
        Me.tlpDiskUse.Controls.Add(Me.Chart1, 0, 5)
        Me.tlpDiskUse.Controls.Add(Me.Label11, 0, 6)
        Me.tlpDiskUse.Controls.Add(Me.pctCoreUse, 8, 2)
        Me.tlpDiskUse.Controls.Add(Me.lblTotalUtilization, 7, 0)
        Me.tlpDiskUse.Controls.Add(Me.lblTotalIOs, 7, 1)
        Me.tlpDiskUse.Controls.Add(Me.grpProcUtil, 0, 0)
        Me.tlpDiskUse.Location = New System.Drawing.Point(17, 10)
        Me.tlpDiskUse.Margin = New System.Windows.Forms.Padding(0)
        Me.tlpDiskUse.Name = "tlpDiskUse"
        Me.tlpDiskUse.RowCount = 10
        Me.tlpDiskUse.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 15.08227!))
        Me.tlpDiskUse.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 15.08227!))
        Me.tlpDiskUse.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 15.08227!))
        Me.tlpDiskUse.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 0.0!))
        Me.tlpDiskUse.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 3.016454!))
        Me.tlpDiskUse.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 15.23461!))
        Me.tlpDiskUse.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 3.016454!))
        Me.tlpDiskUse.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 15.23461!))
        Me.tlpDiskUse.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 3.016454!))
        Me.tlpDiskUse.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 15.23461!))
        Me.tlpDiskUse.Size = New System.Drawing.Size(869, 504)
        Me.tlpDiskUse.TabIndex = 35
        '
        'pctIOGraph
        '
        Me.pctIOGraph.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.pctIOGraph.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.tlpDiskUse.SetColumnSpan(Me.pctIOGraph, 2)
        Me.pctIOGraph.Image = CType(resources.GetObject("pctIOGraph.Image"), System.Drawing.Image)
        Me.pctIOGraph.Location = New System.Drawing.Point(688, 78)
        Me.pctIOGraph.Margin = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.pctIOGraph.Name = "pctIOGraph"
        Me.pctIOGraph.Size = New System.Drawing.Size(181, 74)
        Me.pctIOGraph.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pctIOGraph.TabIndex = 40
        Me.pctIOGraph.TabStop = False
        '
        'lblTotalMem
        '
        Me.lblTotalMem.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblTotalMem.AutoSize = True
        Me.lblTotalMem.Location = New System.Drawing.Point(629, 152)
        Me.lblTotalMem.Name = "lblTotalMem"
        Me.lblTotalMem.Size = New System.Drawing.Size(56, 13)
        Me.lblTotalMem.TabIndex = 40
        Me.lblTotalMem.Text = "Avail Mem"
        '
        'Label1
        '
        Me.Label1.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(23, 230)
        Me.Label1.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(39, 13)
        Me.Label1.TabIndex = 32
        Me.Label1.Text = "Label1"
        '
        'Chart1
        '
        Me.Chart1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.Chart1.BackColor = System.Drawing.Color.LightGray
        ChartArea1.BackColor = System.Drawing.SystemColors.Control
        ChartArea1.Name = "ChartArea1"
        Me.Chart1.ChartAreas.Add(ChartArea1)
        Legend1.Name = "Legend1"
        Me.Chart1.Legends.Add(Legend1)
        Me.Chart1.Location = New System.Drawing.Point(0, 243)
        Me.Chart1.Margin = New System.Windows.Forms.Padding(0)
        Me.Chart1.Name = "Chart1"
        Series1.ChartArea = "ChartArea1"
        Series1.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Pie
        Series1.CustomProperties = "PieLabelStyle=Disabled"
        Series1.Legend = "Legend1"
        Series1.Name = "Series1"
        Me.Chart1.Series.Add(Series1)
        Me.Chart1.Size = New System.Drawing.Size(86, 76)
        Me.Chart1.TabIndex = 31
        Me.Chart1.Text = "Chart1"
        '
        'Label11
        '
        Me.Label11.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(20, 321)
        Me.Label11.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(45, 13)
        Me.Label11.TabIndex = 36
        Me.Label11.Text = "Label11"
        '
        'lblTotalUtilization
        '
        Me.lblTotalUtilization.AutoSize = True
        Me.lblTotalUtilization.Location = New System.Drawing.Point(605, 0)
        Me.lblTotalUtilization.Name = "lblTotalUtilization"
        Me.lblTotalUtilization.Size = New System.Drawing.Size(52, 13)
        Me.lblTotalUtilization.TabIndex = 38
        Me.lblTotalUtilization.Text = "Utilization"
        '
        'lblTotalIOs
        '
        Me.lblTotalIOs.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.lblTotalIOs.AutoSize = True
        Me.lblTotalIOs.Location = New System.Drawing.Point(620, 76)
        Me.lblTotalIOs.Name = "lblTotalIOs"
        Me.lblTotalIOs.Size = New System.Drawing.Size(50, 13)
        Me.lblTotalIOs.TabIndex = 39
        Me.lblTotalIOs.Text = "Total IOs"
        '
        'frmSnapshots
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(932, 656)
        Me.Controls.Add(Me.lblHost)
        Me.Controls.Add(Me.grpDisks)
        Me.Controls.Add(Me.tlpDiskUse)
        Me.Margin = New System.Windows.Forms.Padding(2)
        Me.Name = "frmSnapshots"
        Me.Text = "Performance Snapshots"
        Me.grpDisks.ResumeLayout(False)
        Me.grpDisks.PerformLayout()
        CType(Me.Chart36, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Chart35, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Chart34, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Chart33, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Chart32, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Chart31, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Chart24, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Chart23, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Chart22, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Chart21, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Chart20, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Chart30, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Chart19, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Chart29, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Chart18, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Chart28, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Chart17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Chart16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Chart15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Chart14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Chart13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Chart12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Chart27, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Chart11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Chart26, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Chart25, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Chart10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Chart9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Chart8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Chart7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Chart6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Chart5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Chart4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Chart3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Chart2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GaugeContainer5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GaugeContainer13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GaugeContainer12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GaugeContainer11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GaugeContainer10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GaugeContainer9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GaugeContainer6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GaugeContainer7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GaugeContainer8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GaugeContainer1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GaugeContainer3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GaugeContainer2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GaugeContainer34, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GaugeContainer15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GaugeContainer16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GaugeContainer17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GaugeContainer18, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GaugeContainer19, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GaugeContainer20, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GaugeContainer21, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GaugeContainer14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GaugeContainer23, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GaugeContainer24, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.grpIORate.ResumeLayout(False)
        Me.grpProcUtil.ResumeLayout(False)
        CType(Me.GaugeContainer4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pctUtilizationGraph, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pctCoreUse, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tlpDiskUse.ResumeLayout(False)
        Me.tlpDiskUse.PerformLayout()
        CType(Me.pctIOGraph, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Chart1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
