<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmOptionsSubformGraphParams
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
        Me.components = New System.ComponentModel.Container
        Me.grpGraphParams = New System.Windows.Forms.GroupBox
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.dtmGraphEndTime_Time = New System.Windows.Forms.DateTimePicker
        Me.dtmGraphEndTime = New System.Windows.Forms.DateTimePicker
        Me.chkUseGraphEndTime = New System.Windows.Forms.CheckBox
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.chkUseGraphStartEndDiff = New System.Windows.Forms.CheckBox
        Me.dtmGraphStartEndDiff = New System.Windows.Forms.DateTimePicker
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.msktxtGraphWidth = New System.Windows.Forms.MaskedTextBox
        Me.chkUseGraphWidth = New System.Windows.Forms.CheckBox
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.btnOK = New System.Windows.Forms.Button
        Me.btnCancel = New System.Windows.Forms.Button
        Me.grpGraphParams.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'grpGraphParams
        '
        Me.grpGraphParams.Controls.Add(Me.GroupBox3)
        Me.grpGraphParams.Controls.Add(Me.GroupBox4)
        Me.grpGraphParams.Location = New System.Drawing.Point(94, 78)
        Me.grpGraphParams.Name = "grpGraphParams"
        Me.grpGraphParams.Size = New System.Drawing.Size(424, 185)
        Me.grpGraphParams.TabIndex = 16
        Me.grpGraphParams.TabStop = False
        Me.ToolTip1.SetToolTip(Me.grpGraphParams, "Check the box and adjust the value of the" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "parameters you want to change")
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.dtmGraphEndTime_Time)
        Me.GroupBox3.Controls.Add(Me.dtmGraphEndTime)
        Me.GroupBox3.Controls.Add(Me.chkUseGraphEndTime)
        Me.GroupBox3.Location = New System.Drawing.Point(17, 75)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(399, 96)
        Me.GroupBox3.TabIndex = 0
        Me.GroupBox3.TabStop = False
        '
        'dtmGraphEndTime_Time
        '
        Me.dtmGraphEndTime_Time.CustomFormat = " HH:mm:ss"
        Me.dtmGraphEndTime_Time.Enabled = False
        Me.dtmGraphEndTime_Time.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtmGraphEndTime_Time.Location = New System.Drawing.Point(153, 70)
        Me.dtmGraphEndTime_Time.Name = "dtmGraphEndTime_Time"
        Me.dtmGraphEndTime_Time.ShowUpDown = True
        Me.dtmGraphEndTime_Time.Size = New System.Drawing.Size(114, 20)
        Me.dtmGraphEndTime_Time.TabIndex = 12
        '
        'dtmGraphEndTime
        '
        Me.dtmGraphEndTime.CustomFormat = "MM/dd/yyyy"
        Me.dtmGraphEndTime.Enabled = False
        Me.dtmGraphEndTime.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtmGraphEndTime.Location = New System.Drawing.Point(153, 14)
        Me.dtmGraphEndTime.Name = "dtmGraphEndTime"
        Me.dtmGraphEndTime.Size = New System.Drawing.Size(114, 20)
        Me.dtmGraphEndTime.TabIndex = 12
        '
        'chkUseGraphEndTime
        '
        Me.chkUseGraphEndTime.AutoSize = True
        Me.chkUseGraphEndTime.Location = New System.Drawing.Point(9, 14)
        Me.chkUseGraphEndTime.Name = "chkUseGraphEndTime"
        Me.chkUseGraphEndTime.Size = New System.Drawing.Size(117, 17)
        Me.chkUseGraphEndTime.TabIndex = 11
        Me.chkUseGraphEndTime.Text = "Graph &End Time"
        Me.chkUseGraphEndTime.UseVisualStyleBackColor = True
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.chkUseGraphStartEndDiff)
        Me.GroupBox4.Controls.Add(Me.dtmGraphStartEndDiff)
        Me.GroupBox4.Location = New System.Drawing.Point(17, 16)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(399, 38)
        Me.GroupBox4.TabIndex = 0
        Me.GroupBox4.TabStop = False
        '
        'chkUseGraphStartEndDiff
        '
        Me.chkUseGraphStartEndDiff.AutoSize = True
        Me.chkUseGraphStartEndDiff.Location = New System.Drawing.Point(9, 15)
        Me.chkUseGraphStartEndDiff.Name = "chkUseGraphStartEndDiff"
        Me.chkUseGraphStartEndDiff.Size = New System.Drawing.Size(166, 17)
        Me.chkUseGraphStartEndDiff.TabIndex = 7
        Me.chkUseGraphStartEndDiff.Text = "Graph &Duration (HH:MM)"
        Me.chkUseGraphStartEndDiff.UseVisualStyleBackColor = True
        '
        'dtmGraphStartEndDiff
        '
        Me.dtmGraphStartEndDiff.CustomFormat = "HH:mm"
        Me.dtmGraphStartEndDiff.Enabled = False
        Me.dtmGraphStartEndDiff.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtmGraphStartEndDiff.Location = New System.Drawing.Point(191, 15)
        Me.dtmGraphStartEndDiff.Name = "dtmGraphStartEndDiff"
        Me.dtmGraphStartEndDiff.ShowUpDown = True
        Me.dtmGraphStartEndDiff.Size = New System.Drawing.Size(76, 20)
        Me.dtmGraphStartEndDiff.TabIndex = 8
        Me.dtmGraphStartEndDiff.Value = New Date(2012, 1, 25, 12, 0, 0, 0)
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.msktxtGraphWidth)
        Me.GroupBox2.Controls.Add(Me.chkUseGraphWidth)
        Me.GroupBox2.Location = New System.Drawing.Point(98, 330)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(399, 38)
        Me.GroupBox2.TabIndex = 17
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Visible = False
        '
        'msktxtGraphWidth
        '
        Me.msktxtGraphWidth.Location = New System.Drawing.Point(175, 13)
        Me.msktxtGraphWidth.Mask = "000"
        Me.msktxtGraphWidth.Name = "msktxtGraphWidth"
        Me.msktxtGraphWidth.Size = New System.Drawing.Size(44, 20)
        Me.msktxtGraphWidth.TabIndex = 10
        Me.msktxtGraphWidth.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'chkUseGraphWidth
        '
        Me.chkUseGraphWidth.AutoSize = True
        Me.chkUseGraphWidth.Enabled = False
        Me.chkUseGraphWidth.Location = New System.Drawing.Point(9, 14)
        Me.chkUseGraphWidth.Name = "chkUseGraphWidth"
        Me.chkUseGraphWidth.Size = New System.Drawing.Size(142, 17)
        Me.chkUseGraphWidth.TabIndex = 9
        Me.chkUseGraphWidth.Text = "Graph &Width (Pixels)"
        Me.chkUseGraphWidth.UseVisualStyleBackColor = True
        '
        'btnOK
        '
        Me.btnOK.Enabled = False
        Me.btnOK.Location = New System.Drawing.Point(437, 25)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(107, 29)
        Me.btnOK.TabIndex = 22
        Me.btnOK.Text = "&Save Changes"
        Me.btnOK.UseVisualStyleBackColor = True
        '
        'btnCancel
        '
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Location = New System.Drawing.Point(307, 25)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(107, 29)
        Me.btnCancel.TabIndex = 23
        Me.btnCancel.Text = "&Cancel"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'frmOptionsSubformGraphParams
        '
        Me.AcceptButton = Me.btnOK
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.btnCancel
        Me.ClientSize = New System.Drawing.Size(675, 499)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.grpGraphParams)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Name = "frmOptionsSubformGraphParams"
        Me.Text = "Form1"
        Me.grpGraphParams.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents grpGraphParams As System.Windows.Forms.GroupBox
    Friend WithEvents chkUseGraphEndTime As System.Windows.Forms.CheckBox
    Friend WithEvents chkUseGraphWidth As System.Windows.Forms.CheckBox
    Friend WithEvents msktxtGraphWidth As System.Windows.Forms.MaskedTextBox
    Friend WithEvents dtmGraphStartEndDiff As System.Windows.Forms.DateTimePicker
    Friend WithEvents chkUseGraphStartEndDiff As System.Windows.Forms.CheckBox
    Friend WithEvents dtmGraphEndTime As System.Windows.Forms.DateTimePicker
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents dtmGraphEndTime_Time As System.Windows.Forms.DateTimePicker
End Class
