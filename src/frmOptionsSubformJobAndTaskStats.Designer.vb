<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmOptionsSubformJobAndTaskStats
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
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.MethodNameLabel = New System.Windows.Forms.Label()
        Me.txtFilter = New System.Windows.Forms.TextBox()
        Me.CheckedListBox1 = New System.Windows.Forms.CheckedListBox()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.ToolTip2 = New System.Windows.Forms.ToolTip(Me.components)
        Me.btnGetTaskData = New System.Windows.Forms.Button()
        Me.btnRetrieveTaskDict = New System.Windows.Forms.Button()
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.MethodNameLabel)
        Me.GroupBox2.Location = New System.Drawing.Point(12, 12)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(363, 51)
        Me.GroupBox2.TabIndex = 10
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
        Me.MethodNameLabel.Size = New System.Drawing.Size(160, 25)
        Me.MethodNameLabel.TabIndex = 3
        Me.MethodNameLabel.Text = "Jobs to Monitor"
        '
        'txtFilter
        '
        Me.txtFilter.Location = New System.Drawing.Point(18, 97)
        Me.txtFilter.Name = "txtFilter"
        Me.txtFilter.Size = New System.Drawing.Size(146, 20)
        Me.txtFilter.TabIndex = 11
        Me.txtFilter.Text = "Type Filter Text"
        '
        'CheckedListBox1
        '
        Me.CheckedListBox1.FormattingEnabled = True
        Me.CheckedListBox1.Items.AddRange(New Object() {"9999 *SYSTEM/COBOL", "9888 (ADMINISTRATOR)OBJECT/TEST"})
        Me.CheckedListBox1.Location = New System.Drawing.Point(18, 150)
        Me.CheckedListBox1.Name = "CheckedListBox1"
        Me.CheckedListBox1.Size = New System.Drawing.Size(193, 124)
        Me.CheckedListBox1.TabIndex = 12
        '
        'btnGetTaskData
        '
        Me.btnGetTaskData.Location = New System.Drawing.Point(262, 174)
        Me.btnGetTaskData.Name = "btnGetTaskData"
        Me.btnGetTaskData.Size = New System.Drawing.Size(95, 28)
        Me.btnGetTaskData.TabIndex = 13
        Me.btnGetTaskData.Text = "&Get Task Data"
        Me.btnGetTaskData.UseVisualStyleBackColor = True
        '
        'btnRetrieveTaskDict
        '
        Me.btnRetrieveTaskDict.Location = New System.Drawing.Point(262, 240)
        Me.btnRetrieveTaskDict.Name = "btnRetrieveTaskDict"
        Me.btnRetrieveTaskDict.Size = New System.Drawing.Size(94, 33)
        Me.btnRetrieveTaskDict.TabIndex = 14
        Me.btnRetrieveTaskDict.Text = "&Retrieve Dict"
        Me.btnRetrieveTaskDict.UseVisualStyleBackColor = True
        '
        'frmOptionsSubformJobAndTaskStats
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(467, 363)
        Me.Controls.Add(Me.btnRetrieveTaskDict)
        Me.Controls.Add(Me.btnGetTaskData)
        Me.Controls.Add(Me.CheckedListBox1)
        Me.Controls.Add(Me.txtFilter)
        Me.Controls.Add(Me.GroupBox2)
        Me.Name = "frmOptionsSubformJobAndTaskStats"
        Me.Text = "frmJobAndTaskStats"
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents MethodNameLabel As System.Windows.Forms.Label
    Friend WithEvents txtFilter As System.Windows.Forms.TextBox
    Friend WithEvents CheckedListBox1 As System.Windows.Forms.CheckedListBox
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents ToolTip2 As System.Windows.Forms.ToolTip
    Friend WithEvents btnGetTaskData As System.Windows.Forms.Button
    Friend WithEvents btnRetrieveTaskDict As System.Windows.Forms.Button
End Class
