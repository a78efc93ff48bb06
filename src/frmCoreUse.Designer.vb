<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmCoreUse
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmCoreUse))
        Me.Label1 = New System.Windows.Forms.Label
        Me.pctCoreUse = New System.Windows.Forms.PictureBox
        Me.lblAvailMem = New System.Windows.Forms.Label
        Me.lblSaveMem = New System.Windows.Forms.Label
        Me.lblNonSaveMem = New System.Windows.Forms.Label
        CType(Me.pctCoreUse, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(14, 9)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(139, 25)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "Memory Use "
        '
        'pctCoreUse
        '
        Me.pctCoreUse.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pctCoreUse.ErrorImage = CType(resources.GetObject("pctCoreUse.ErrorImage"), System.Drawing.Image)
        Me.pctCoreUse.Image = CType(resources.GetObject("pctCoreUse.Image"), System.Drawing.Image)
        Me.pctCoreUse.Location = New System.Drawing.Point(29, 37)
        Me.pctCoreUse.Name = "pctCoreUse"
        Me.pctCoreUse.Size = New System.Drawing.Size(785, 357)
        Me.pctCoreUse.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pctCoreUse.TabIndex = 15
        Me.pctCoreUse.TabStop = False
        '
        'lblAvailMem
        '
        Me.lblAvailMem.AutoSize = True
        Me.lblAvailMem.Location = New System.Drawing.Point(51, 411)
        Me.lblAvailMem.Name = "lblAvailMem"
        Me.lblAvailMem.Size = New System.Drawing.Size(128, 13)
        Me.lblAvailMem.TabIndex = 16
        Me.lblAvailMem.Text = "Available Mem (WDs)"
        '
        'lblSaveMem
        '
        Me.lblSaveMem.AutoSize = True
        Me.lblSaveMem.Location = New System.Drawing.Point(51, 443)
        Me.lblSaveMem.Name = "lblSaveMem"
        Me.lblSaveMem.Size = New System.Drawing.Size(104, 13)
        Me.lblSaveMem.TabIndex = 16
        Me.lblSaveMem.Text = "Save Mem (WDs)"
        '
        'lblNonSaveMem
        '
        Me.lblNonSaveMem.AutoSize = True
        Me.lblNonSaveMem.Location = New System.Drawing.Point(51, 473)
        Me.lblNonSaveMem.Name = "lblNonSaveMem"
        Me.lblNonSaveMem.Size = New System.Drawing.Size(125, 13)
        Me.lblNonSaveMem.TabIndex = 16
        Me.lblNonSaveMem.Text = "NonSave Mem (WDs)"
        '
        'frmCoreUse
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(883, 643)
        Me.Controls.Add(Me.lblNonSaveMem)
        Me.Controls.Add(Me.lblSaveMem)
        Me.Controls.Add(Me.lblAvailMem)
        Me.Controls.Add(Me.pctCoreUse)
        Me.Controls.Add(Me.Label1)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Name = "frmCoreUse"
        Me.Text = "Core Use"
        CType(Me.pctCoreUse, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents pctCoreUse As System.Windows.Forms.PictureBox
    Friend WithEvents lblAvailMem As System.Windows.Forms.Label
    Friend WithEvents lblSaveMem As System.Windows.Forms.Label
    Friend WithEvents lblNonSaveMem As System.Windows.Forms.Label
End Class
