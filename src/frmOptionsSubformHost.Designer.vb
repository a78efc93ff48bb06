<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmOptionsSubformHost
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
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.MethodNameLabel = New System.Windows.Forms.Label
        Me.grpHosts = New System.Windows.Forms.GroupBox
        Me.txtConnectionStatus = New System.Windows.Forms.TextBox
        Me.btnCreateDB = New System.Windows.Forms.Button
        Me.btnDisconnect = New System.Windows.Forms.Button
        Me.btnRestoreDefaults = New System.Windows.Forms.Button
        Me.btnConnect = New System.Windows.Forms.Button
        Me.txtPort = New System.Windows.Forms.TextBox
        Me.txtIPaddr = New System.Windows.Forms.TextBox
        Me.lblPort = New System.Windows.Forms.Label
        Me.lblIPaddr = New System.Windows.Forms.Label
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.GroupBox2.SuspendLayout()
        Me.grpHosts.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.MethodNameLabel)
        Me.GroupBox2.Location = New System.Drawing.Point(12, 12)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(363, 51)
        Me.GroupBox2.TabIndex = 2
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Description"
        '
        'MethodNameLabel
        '
        Me.MethodNameLabel.AutoSize = True
        Me.MethodNameLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MethodNameLabel.Location = New System.Drawing.Point(24, 19)
        Me.MethodNameLabel.Margin = New System.Windows.Forms.Padding(3, 3, 3, 1)
        Me.MethodNameLabel.Name = "MethodNameLabel"
        Me.MethodNameLabel.Size = New System.Drawing.Size(281, 25)
        Me.MethodNameLabel.TabIndex = 1
        Me.MethodNameLabel.Text = "Host System To Connect To"
        '
        'grpHosts
        '
        Me.grpHosts.Controls.Add(Me.txtConnectionStatus)
        Me.grpHosts.Controls.Add(Me.btnCreateDB)
        Me.grpHosts.Controls.Add(Me.btnDisconnect)
        Me.grpHosts.Controls.Add(Me.btnRestoreDefaults)
        Me.grpHosts.Controls.Add(Me.btnConnect)
        Me.grpHosts.Controls.Add(Me.txtPort)
        Me.grpHosts.Controls.Add(Me.txtIPaddr)
        Me.grpHosts.Controls.Add(Me.lblPort)
        Me.grpHosts.Controls.Add(Me.lblIPaddr)
        Me.grpHosts.Location = New System.Drawing.Point(12, 69)
        Me.grpHosts.Name = "grpHosts"
        Me.grpHosts.Size = New System.Drawing.Size(406, 282)
        Me.grpHosts.TabIndex = 3
        Me.grpHosts.TabStop = False
        Me.grpHosts.Text = "Host"
        '
        'txtConnectionStatus
        '
        Me.txtConnectionStatus.BackColor = System.Drawing.Color.LightGray
        Me.txtConnectionStatus.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtConnectionStatus.Location = New System.Drawing.Point(29, 103)
        Me.txtConnectionStatus.Multiline = True
        Me.txtConnectionStatus.Name = "txtConnectionStatus"
        Me.txtConnectionStatus.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.txtConnectionStatus.Size = New System.Drawing.Size(229, 143)
        Me.txtConnectionStatus.TabIndex = 11
        Me.txtConnectionStatus.Text = "Status : Disconnected"
        '
        'btnCreateDB
        '
        Me.btnCreateDB.Location = New System.Drawing.Point(292, 211)
        Me.btnCreateDB.Name = "btnCreateDB"
        Me.btnCreateDB.Size = New System.Drawing.Size(83, 35)
        Me.btnCreateDB.TabIndex = 4
        Me.btnCreateDB.Text = "C&reate DB"
        Me.ToolTip1.SetToolTip(Me.btnCreateDB, "You can only create a new dB while NOT connected")
        Me.btnCreateDB.UseVisualStyleBackColor = True
        '
        'btnDisconnect
        '
        Me.btnDisconnect.Enabled = False
        Me.btnDisconnect.Location = New System.Drawing.Point(292, 83)
        Me.btnDisconnect.Name = "btnDisconnect"
        Me.btnDisconnect.Size = New System.Drawing.Size(83, 35)
        Me.btnDisconnect.TabIndex = 9
        Me.btnDisconnect.Text = "D&isconnect"
        Me.ToolTip1.SetToolTip(Me.btnDisconnect, "Stops collecting data from the Host Data Gatherer program")
        Me.btnDisconnect.UseVisualStyleBackColor = True
        '
        'btnRestoreDefaults
        '
        Me.btnRestoreDefaults.Location = New System.Drawing.Point(292, 178)
        Me.btnRestoreDefaults.Name = "btnRestoreDefaults"
        Me.btnRestoreDefaults.Size = New System.Drawing.Size(108, 27)
        Me.btnRestoreDefaults.TabIndex = 6
        Me.btnRestoreDefaults.Text = "&Restore Defaults"
        Me.btnRestoreDefaults.UseVisualStyleBackColor = True
        Me.btnRestoreDefaults.Visible = False
        '
        'btnConnect
        '
        Me.btnConnect.Location = New System.Drawing.Point(292, 34)
        Me.btnConnect.Name = "btnConnect"
        Me.btnConnect.Size = New System.Drawing.Size(83, 35)
        Me.btnConnect.TabIndex = 2
        Me.btnConnect.Text = "&Connect"
        Me.ToolTip1.SetToolTip(Me.btnConnect, "Connects you to the Host Data Gatherer program and starts collecting data")
        Me.btnConnect.UseVisualStyleBackColor = True
        '
        'txtPort
        '
        Me.txtPort.Location = New System.Drawing.Point(153, 77)
        Me.txtPort.Name = "txtPort"
        Me.txtPort.Size = New System.Drawing.Size(105, 20)
        Me.txtPort.TabIndex = 1
        Me.txtPort.Text = "13013"
        '
        'txtIPaddr
        '
        Me.txtIPaddr.Location = New System.Drawing.Point(153, 41)
        Me.txtIPaddr.Name = "txtIPaddr"
        Me.txtIPaddr.Size = New System.Drawing.Size(105, 20)
        Me.txtIPaddr.TabIndex = 1
        Me.txtIPaddr.Text = "192.168.16.1"
        '
        'lblPort
        '
        Me.lblPort.AutoSize = True
        Me.lblPort.Location = New System.Drawing.Point(26, 80)
        Me.lblPort.Name = "lblPort"
        Me.lblPort.Size = New System.Drawing.Size(66, 13)
        Me.lblPort.TabIndex = 0
        Me.lblPort.Text = "Port Number"
        '
        'lblIPaddr
        '
        Me.lblIPaddr.AutoSize = True
        Me.lblIPaddr.Location = New System.Drawing.Point(26, 44)
        Me.lblIPaddr.Name = "lblIPaddr"
        Me.lblIPaddr.Size = New System.Drawing.Size(97, 13)
        Me.lblIPaddr.TabIndex = 0
        Me.lblIPaddr.Text = "Name / IP Address"
        '
        'frmOptionsSubformHost
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.LightGray
        Me.ClientSize = New System.Drawing.Size(456, 363)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.grpHosts)
        Me.Name = "frmOptionsSubformHost"
        Me.Text = "OptionHost"
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.grpHosts.ResumeLayout(False)
        Me.grpHosts.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents MethodNameLabel As System.Windows.Forms.Label
    Friend WithEvents grpHosts As System.Windows.Forms.GroupBox
    Friend WithEvents btnConnect As System.Windows.Forms.Button
    Friend WithEvents txtPort As System.Windows.Forms.TextBox
    Friend WithEvents txtIPaddr As System.Windows.Forms.TextBox
    Friend WithEvents lblPort As System.Windows.Forms.Label
    Friend WithEvents lblIPaddr As System.Windows.Forms.Label
    Friend WithEvents btnRestoreDefaults As System.Windows.Forms.Button
    Friend WithEvents btnDisconnect As System.Windows.Forms.Button
    Friend WithEvents btnCreateDB As System.Windows.Forms.Button
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents txtConnectionStatus As System.Windows.Forms.TextBox
End Class
