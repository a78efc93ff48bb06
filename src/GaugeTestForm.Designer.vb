<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class GaugeTestForm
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
        Dim circularScale1 As Dundas.Gauges.WinControl.CircularScale = New Dundas.Gauges.WinControl.CircularScale()
        Dim circularGauge1 As Dundas.Gauges.WinControl.CircularGauge = New Dundas.Gauges.WinControl.CircularGauge()
        Dim circularGauge2 As Dundas.Gauges.WinControl.CircularGauge = New Dundas.Gauges.WinControl.CircularGauge()
        Dim circularPointer1 As Dundas.Gauges.WinControl.CircularPointer = New Dundas.Gauges.WinControl.CircularPointer()
        Dim circularPointer2 As Dundas.Gauges.WinControl.CircularPointer = New Dundas.Gauges.WinControl.CircularPointer()
        Dim circularRange1 As Dundas.Gauges.WinControl.CircularRange = New Dundas.Gauges.WinControl.CircularRange()
        Dim circularRange2 As Dundas.Gauges.WinControl.CircularRange = New Dundas.Gauges.WinControl.CircularRange()
        Dim circularScale2 As Dundas.Gauges.WinControl.CircularScale = New Dundas.Gauges.WinControl.CircularScale()
        Dim valueBase1 As Dundas.Gauges.WinControl.InputValue = New Dundas.Gauges.WinControl.InputValue()
        Dim valueBase2 As Dundas.Gauges.WinControl.InputValue = New Dundas.Gauges.WinControl.InputValue()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.GaugeContainer1 = New Dundas.Gauges.WinControl.GaugeContainer()
        Me.GaugeContainer2 = New Dundas.Gauges.WinControl.GaugeContainer()
        Me.GroupBox1.SuspendLayout()
        CType(Me.GaugeContainer1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GaugeContainer2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.GaugeContainer1)
        Me.GroupBox1.Location = New System.Drawing.Point(35, 37)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(79, 36)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "GroupBox1"
        '
        'GaugeContainer1
        '
        Me.GaugeContainer1.BackFrame.FrameShape = Dundas.Gauges.WinControl.BackFrameShape.Rectangular
        Me.GaugeContainer1.BackFrame.FrameStyle = Dundas.Gauges.WinControl.BackFrameStyle.None
        circularGauge1.BackFrame.FrameShape = Dundas.Gauges.WinControl.BackFrameShape.CircularN4
        circularGauge1.BackFrame.FrameStyle = Dundas.Gauges.WinControl.BackFrameStyle.Edged
        circularGauge1.Location.X = 0.0!
        circularGauge1.Location.Y = 0.0!
        circularGauge1.Name = "Default"
        circularGauge1.PivotPoint.X = 50.0!
        circularGauge1.PivotPoint.Y = 50.0!
        circularPointer1.Name = "Default"
        circularGauge1.Pointers.Add(circularPointer1)
        circularRange1.Name = "Range1"
        circularGauge1.Ranges.Add(circularRange1)
        circularScale1.Name = "Default"
        circularGauge1.Scales.Add(circularScale1)
        circularGauge1.Size.Height = 100.0!
        circularGauge1.Size.Width = 100.0!
        Me.GaugeContainer1.CircularGauges.Add(circularGauge1)
        Me.GaugeContainer1.InternalBackgroundPaint = False
        Me.GaugeContainer1.Location = New System.Drawing.Point(3, 16)
        Me.GaugeContainer1.Name = "GaugeContainer1"
        Me.GaugeContainer1.Size = New System.Drawing.Size(200, 200)
        Me.GaugeContainer1.TabIndex = 0
        valueBase1.Name = "Default"
        Me.GaugeContainer1.Values.Add(valueBase1)
        '
        'GaugeContainer2
        '
        Me.GaugeContainer2.BackFrame.FrameShape = Dundas.Gauges.WinControl.BackFrameShape.Rectangular
        Me.GaugeContainer2.BackFrame.FrameStyle = Dundas.Gauges.WinControl.BackFrameStyle.None
        circularGauge2.BackFrame.FrameShape = Dundas.Gauges.WinControl.BackFrameShape.CircularN4
        circularGauge2.BackFrame.FrameStyle = Dundas.Gauges.WinControl.BackFrameStyle.Edged
        circularGauge2.Location.X = 0.0!
        circularGauge2.Location.Y = 0.0!
        circularGauge2.Name = "Default"
        circularGauge2.PivotPoint.X = 50.0!
        circularGauge2.PivotPoint.Y = 50.0!
        circularPointer2.Name = "Default"
        circularGauge2.Pointers.Add(circularPointer2)
        circularRange2.Name = "Range1"
        circularGauge2.Ranges.Add(circularRange2)
        circularScale2.Name = "Default"
        circularGauge2.Scales.Add(circularScale2)
        circularGauge2.Size.Height = 100.0!
        circularGauge2.Size.Width = 100.0!
        Me.GaugeContainer2.CircularGauges.Add(circularGauge2)
        Me.GaugeContainer2.InternalBackgroundPaint = False
        Me.GaugeContainer2.Location = New System.Drawing.Point(0, 0)
        Me.GaugeContainer2.Name = "GaugeContainer2"
        Me.GaugeContainer2.Size = New System.Drawing.Size(200, 200)
        Me.GaugeContainer2.TabIndex = 1
        valueBase2.Name = "Default"
        Me.GaugeContainer2.Values.Add(valueBase2)
        '
        'GaugeTestForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(284, 260)
        Me.Controls.Add(Me.GaugeContainer2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Name = "GaugeTestForm"
        Me.Text = "GaugeTestForm"
        Me.GroupBox1.ResumeLayout(False)
        CType(Me.GaugeContainer1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GaugeContainer2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents GaugeContainer1 As Dundas.Gauges.WinControl.GaugeContainer
    Friend WithEvents GaugeContainer2 As Dundas.Gauges.WinControl.GaugeContainer
End Class
