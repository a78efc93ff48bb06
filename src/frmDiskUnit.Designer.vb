<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmDiskUnit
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
        Dim ListViewItem5 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(New String() {"Disk004DesignTime", "459439.33"}, -1, System.Drawing.Color.Empty, System.Drawing.Color.Empty, New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte)))
        Dim ListViewItem1 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(New String() {"Disk03DesignTime", "5496.99"}, -1)
        Dim ListViewItem6 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(New String() {"Disk1DesignTime", "443.4"}, -1)
        Dim ListViewItem7 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(New String() {"Disk2DesignTime", "-54.33"}, -1)
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmDiskUnit))
        Me.grpFilterTextCols = New System.Windows.Forms.GroupBox()
        Me.cmbWCstring = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.grpFilterNumericCols = New System.Windows.Forms.GroupBox()
        Me.cmbOperator = New System.Windows.Forms.ComboBox()
        Me.txtValue2 = New System.Windows.Forms.TextBox()
        Me.lblValue2 = New System.Windows.Forms.Label()
        Me.txtValue1 = New System.Windows.Forms.TextBox()
        Me.lblValue1 = New System.Windows.Forms.Label()
        Me.lblOperator = New System.Windows.Forms.Label()
        Me.txtNumericColName = New System.Windows.Forms.TextBox()
        Me.lblNumericCol = New System.Windows.Forms.Label()
        Me.chkFilterNumericAsText = New System.Windows.Forms.CheckBox()
        Me.btnGetDiskInfo = New System.Windows.Forms.Button()
        Me.lvDiskUnits = New System.Windows.Forms.ListView()
        Me.colDiskName = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.btnAutoUpdate = New System.Windows.Forms.Button()
        Me.chkIncludeOnlyThresholdViolations = New System.Windows.Forms.CheckBox()
        Me.grpColAdjust = New System.Windows.Forms.GroupBox()
        Me.rdoAlgorithm = New System.Windows.Forms.RadioButton()
        Me.rdoColDataTextSize = New System.Windows.Forms.RadioButton()
        Me.rdoHeadingTextSize = New System.Windows.Forms.RadioButton()
        Me.btnAdjustColWidths = New System.Windows.Forms.Button()
        Me.ShapeContainer1 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer()
        Me.RectangleShape2 = New Microsoft.VisualBasic.PowerPacks.RectangleShape()
        Me.RectangleShape1 = New Microsoft.VisualBasic.PowerPacks.RectangleShape()
        Me.btnFilter = New System.Windows.Forms.Button()
        Me.grpFilterActions = New System.Windows.Forms.GroupBox()
        Me.rdoExcludeMatches = New System.Windows.Forms.RadioButton()
        Me.rdoIncludeMatches = New System.Windows.Forms.RadioButton()
        Me.grpFilterTextCols.SuspendLayout()
        Me.grpFilterNumericCols.SuspendLayout()
        Me.grpColAdjust.SuspendLayout()
        Me.grpFilterActions.SuspendLayout()
        Me.SuspendLayout()
        '
        'grpFilterTextCols
        '
        Me.grpFilterTextCols.Controls.Add(Me.cmbWCstring)
        Me.grpFilterTextCols.Controls.Add(Me.Label1)
        Me.grpFilterTextCols.Location = New System.Drawing.Point(18, 15)
        Me.grpFilterTextCols.Margin = New System.Windows.Forms.Padding(4)
        Me.grpFilterTextCols.Name = "grpFilterTextCols"
        Me.grpFilterTextCols.Padding = New System.Windows.Forms.Padding(4)
        Me.grpFilterTextCols.Size = New System.Drawing.Size(332, 150)
        Me.grpFilterTextCols.TabIndex = 3
        Me.grpFilterTextCols.TabStop = False
        Me.grpFilterTextCols.Text = "Text Filtering"
        '
        'cmbWCstring
        '
        Me.cmbWCstring.FormattingEnabled = True
        Me.cmbWCstring.Items.AddRange(New Object() {"*", "* __:Help - matches 0 or more characters", "? __:Help - matches any single char", "# __:Help - matches any single digit", "[5-7,9]__:Help -   matches any single character in charlist, ie [5-7,9]", "[!5-7,9]__:Help - matches any single character NOT in charlist"})
        Me.cmbWCstring.Location = New System.Drawing.Point(21, 39)
        Me.cmbWCstring.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cmbWCstring.Name = "cmbWCstring"
        Me.cmbWCstring.Size = New System.Drawing.Size(272, 24)
        Me.cmbWCstring.TabIndex = 11
        Me.cmbWCstring.Text = "*"
        Me.ToolTip1.SetToolTip(Me.cmbWCstring, "There are Sample WC strings here to get you started." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Just Drop off the commentary code, begi" & _
                "nning with ""__:Help"", if you want to use one.")
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(6, 17)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(153, 16)
        Me.Label1.TabIndex = 7
        Me.Label1.Text = "&Wildcard Filter String"
        '
        'grpFilterNumericCols
        '
        Me.grpFilterNumericCols.Controls.Add(Me.cmbOperator)
        Me.grpFilterNumericCols.Controls.Add(Me.txtValue2)
        Me.grpFilterNumericCols.Controls.Add(Me.lblValue2)
        Me.grpFilterNumericCols.Controls.Add(Me.txtValue1)
        Me.grpFilterNumericCols.Controls.Add(Me.lblValue1)
        Me.grpFilterNumericCols.Controls.Add(Me.lblOperator)
        Me.grpFilterNumericCols.Controls.Add(Me.txtNumericColName)
        Me.grpFilterNumericCols.Controls.Add(Me.lblNumericCol)
        Me.grpFilterNumericCols.Location = New System.Drawing.Point(612, 161)
        Me.grpFilterNumericCols.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.grpFilterNumericCols.Name = "grpFilterNumericCols"
        Me.grpFilterNumericCols.Padding = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.grpFilterNumericCols.Size = New System.Drawing.Size(294, 140)
        Me.grpFilterNumericCols.TabIndex = 11
        Me.grpFilterNumericCols.TabStop = False
        Me.grpFilterNumericCols.Text = "Numeric Filter"
        Me.grpFilterNumericCols.Visible = False
        '
        'cmbOperator
        '
        Me.cmbOperator.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbOperator.FormattingEnabled = True
        Me.cmbOperator.Items.AddRange(New Object() {"ALL", "=", "<>", ">", ">=", "<", "<=", "BETWEEN", "NOT BETWEEN"})
        Me.cmbOperator.Location = New System.Drawing.Point(128, 51)
        Me.cmbOperator.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cmbOperator.Name = "cmbOperator"
        Me.cmbOperator.Size = New System.Drawing.Size(148, 24)
        Me.cmbOperator.TabIndex = 1
        '
        'txtValue2
        '
        Me.txtValue2.Location = New System.Drawing.Point(128, 111)
        Me.txtValue2.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtValue2.Name = "txtValue2"
        Me.txtValue2.Size = New System.Drawing.Size(148, 22)
        Me.txtValue2.TabIndex = 3
        Me.txtValue2.Visible = False
        '
        'lblValue2
        '
        Me.lblValue2.AutoSize = True
        Me.lblValue2.Location = New System.Drawing.Point(46, 116)
        Me.lblValue2.Name = "lblValue2"
        Me.lblValue2.Size = New System.Drawing.Size(48, 16)
        Me.lblValue2.TabIndex = 0
        Me.lblValue2.Text = "Va&lue"
        Me.lblValue2.Visible = False
        '
        'txtValue1
        '
        Me.txtValue1.Location = New System.Drawing.Point(128, 81)
        Me.txtValue1.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtValue1.Name = "txtValue1"
        Me.txtValue1.Size = New System.Drawing.Size(148, 22)
        Me.txtValue1.TabIndex = 2
        '
        'lblValue1
        '
        Me.lblValue1.AutoSize = True
        Me.lblValue1.Location = New System.Drawing.Point(46, 85)
        Me.lblValue1.Name = "lblValue1"
        Me.lblValue1.Size = New System.Drawing.Size(48, 16)
        Me.lblValue1.TabIndex = 0
        Me.lblValue1.Text = "&Value"
        '
        'lblOperator
        '
        Me.lblOperator.AutoSize = True
        Me.lblOperator.Location = New System.Drawing.Point(46, 51)
        Me.lblOperator.Name = "lblOperator"
        Me.lblOperator.Size = New System.Drawing.Size(69, 16)
        Me.lblOperator.TabIndex = 0
        Me.lblOperator.Text = "&Operator"
        '
        'txtNumericColName
        '
        Me.txtNumericColName.Enabled = False
        Me.txtNumericColName.Location = New System.Drawing.Point(128, 21)
        Me.txtNumericColName.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtNumericColName.Name = "txtNumericColName"
        Me.txtNumericColName.Size = New System.Drawing.Size(148, 22)
        Me.txtNumericColName.TabIndex = 1
        Me.txtNumericColName.TabStop = False
        '
        'lblNumericCol
        '
        Me.lblNumericCol.AutoSize = True
        Me.lblNumericCol.Location = New System.Drawing.Point(46, 25)
        Me.lblNumericCol.Name = "lblNumericCol"
        Me.lblNumericCol.Size = New System.Drawing.Size(59, 16)
        Me.lblNumericCol.TabIndex = 0
        Me.lblNumericCol.Text = "&Column"
        '
        'chkFilterNumericAsText
        '
        Me.chkFilterNumericAsText.AutoSize = True
        Me.chkFilterNumericAsText.Location = New System.Drawing.Point(376, 137)
        Me.chkFilterNumericAsText.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.chkFilterNumericAsText.Name = "chkFilterNumericAsText"
        Me.chkFilterNumericAsText.Size = New System.Drawing.Size(294, 20)
        Me.chkFilterNumericAsText.TabIndex = 12
        Me.chkFilterNumericAsText.Text = "A&llow Wildcard Filters on Numeric Cols"
        Me.chkFilterNumericAsText.UseVisualStyleBackColor = True
        '
        'btnGetDiskInfo
        '
        Me.btnGetDiskInfo.Location = New System.Drawing.Point(745, 12)
        Me.btnGetDiskInfo.Margin = New System.Windows.Forms.Padding(4)
        Me.btnGetDiskInfo.Name = "btnGetDiskInfo"
        Me.btnGetDiskInfo.Size = New System.Drawing.Size(143, 52)
        Me.btnGetDiskInfo.TabIndex = 4
        Me.btnGetDiskInfo.Text = "&Refresh Disks"
        Me.ToolTip1.SetToolTip(Me.btnGetDiskInfo, "Disk Information is updated regularly at the" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "interval specified by the INI file parameter," & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & """DiskinfoRequestInterval""." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
                "   Click to update Disk Info now")
        Me.btnGetDiskInfo.UseVisualStyleBackColor = True
        '
        'lvDiskUnits
        '
        Me.lvDiskUnits.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lvDiskUnits.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lvDiskUnits.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.colDiskName})
        Me.lvDiskUnits.Items.AddRange(New System.Windows.Forms.ListViewItem() {ListViewItem5, ListViewItem1, ListViewItem6, ListViewItem7})
        Me.lvDiskUnits.Location = New System.Drawing.Point(6, 192)
        Me.lvDiskUnits.Margin = New System.Windows.Forms.Padding(4)
        Me.lvDiskUnits.Name = "lvDiskUnits"
        Me.lvDiskUnits.Size = New System.Drawing.Size(914, 439)
        Me.lvDiskUnits.SmallImageList = Me.ImageList1
        Me.lvDiskUnits.Sorting = System.Windows.Forms.SortOrder.Ascending
        Me.lvDiskUnits.TabIndex = 5
        Me.lvDiskUnits.TabStop = False
        Me.lvDiskUnits.UseCompatibleStateImageBehavior = False
        Me.lvDiskUnits.View = System.Windows.Forms.View.Details
        '
        'colDiskName
        '
        Me.colDiskName.Text = "Name"
        Me.colDiskName.Width = 108
        '
        'ImageList1
        '
        Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList1.Images.SetKeyName(0, "PageUp.bmp")
        Me.ImageList1.Images.SetKeyName(1, "PageDown.bmp")
        '
        'btnAutoUpdate
        '
        Me.btnAutoUpdate.Location = New System.Drawing.Point(745, 72)
        Me.btnAutoUpdate.Margin = New System.Windows.Forms.Padding(4)
        Me.btnAutoUpdate.Name = "btnAutoUpdate"
        Me.btnAutoUpdate.Size = New System.Drawing.Size(143, 70)
        Me.btnAutoUpdate.TabIndex = 29
        Me.btnAutoUpdate.Text = "A&utoUpdate ON" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Interval = 10 secs."
        Me.ToolTip1.SetToolTip(Me.btnAutoUpdate, "You might want to suspend Disk Statistics update while you examine data")
        Me.btnAutoUpdate.UseVisualStyleBackColor = True
        '
        'chkIncludeOnlyThresholdViolations
        '
        Me.chkIncludeOnlyThresholdViolations.AutoSize = True
        Me.chkIncludeOnlyThresholdViolations.Location = New System.Drawing.Point(376, 165)
        Me.chkIncludeOnlyThresholdViolations.Name = "chkIncludeOnlyThresholdViolations"
        Me.chkIncludeOnlyThresholdViolations.Size = New System.Drawing.Size(259, 20)
        Me.chkIncludeOnlyThresholdViolations.TabIndex = 33
        Me.chkIncludeOnlyThresholdViolations.Text = "Include Only Threshold &Violations"
        Me.ToolTip1.SetToolTip(Me.chkIncludeOnlyThresholdViolations, "When set only Units that have Threshold" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "violations will be shown.")
        Me.chkIncludeOnlyThresholdViolations.UseVisualStyleBackColor = True
        '
        'grpColAdjust
        '
        Me.grpColAdjust.Controls.Add(Me.rdoAlgorithm)
        Me.grpColAdjust.Controls.Add(Me.rdoColDataTextSize)
        Me.grpColAdjust.Controls.Add(Me.rdoHeadingTextSize)
        Me.grpColAdjust.Location = New System.Drawing.Point(514, 329)
        Me.grpColAdjust.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.grpColAdjust.Name = "grpColAdjust"
        Me.grpColAdjust.Padding = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.grpColAdjust.Size = New System.Drawing.Size(238, 96)
        Me.grpColAdjust.TabIndex = 24
        Me.grpColAdjust.TabStop = False
        Me.grpColAdjust.Text = "Column Adjust Method"
        Me.grpColAdjust.Visible = False
        '
        'rdoAlgorithm
        '
        Me.rdoAlgorithm.AutoSize = True
        Me.rdoAlgorithm.Checked = True
        Me.rdoAlgorithm.Location = New System.Drawing.Point(16, 71)
        Me.rdoAlgorithm.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.rdoAlgorithm.Name = "rdoAlgorithm"
        Me.rdoAlgorithm.Size = New System.Drawing.Size(113, 20)
        Me.rdoAlgorithm.TabIndex = 2
        Me.rdoAlgorithm.TabStop = True
        Me.rdoAlgorithm.Text = "Smart Adjust"
        Me.rdoAlgorithm.UseVisualStyleBackColor = True
        '
        'rdoColDataTextSize
        '
        Me.rdoColDataTextSize.AutoSize = True
        Me.rdoColDataTextSize.Location = New System.Drawing.Point(16, 47)
        Me.rdoColDataTextSize.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.rdoColDataTextSize.Name = "rdoColDataTextSize"
        Me.rdoColDataTextSize.Size = New System.Drawing.Size(167, 20)
        Me.rdoColDataTextSize.TabIndex = 1
        Me.rdoColDataTextSize.TabStop = True
        Me.rdoColDataTextSize.Text = "To largest Data Item"
        Me.rdoColDataTextSize.UseVisualStyleBackColor = True
        '
        'rdoHeadingTextSize
        '
        Me.rdoHeadingTextSize.AutoSize = True
        Me.rdoHeadingTextSize.Location = New System.Drawing.Point(16, 21)
        Me.rdoHeadingTextSize.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.rdoHeadingTextSize.Name = "rdoHeadingTextSize"
        Me.rdoHeadingTextSize.Size = New System.Drawing.Size(176, 20)
        Me.rdoHeadingTextSize.TabIndex = 0
        Me.rdoHeadingTextSize.TabStop = True
        Me.rdoHeadingTextSize.Text = "To Heading Text Size"
        Me.rdoHeadingTextSize.UseVisualStyleBackColor = True
        '
        'btnAdjustColWidths
        '
        Me.btnAdjustColWidths.Location = New System.Drawing.Point(759, 336)
        Me.btnAdjustColWidths.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.btnAdjustColWidths.Name = "btnAdjustColWidths"
        Me.btnAdjustColWidths.Size = New System.Drawing.Size(164, 34)
        Me.btnAdjustColWidths.TabIndex = 25
        Me.btnAdjustColWidths.Text = "Adjust Col &Widths"
        Me.btnAdjustColWidths.UseVisualStyleBackColor = True
        Me.btnAdjustColWidths.Visible = False
        '
        'ShapeContainer1
        '
        Me.ShapeContainer1.Location = New System.Drawing.Point(0, 0)
        Me.ShapeContainer1.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer1.Name = "ShapeContainer1"
        Me.ShapeContainer1.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.RectangleShape2, Me.RectangleShape1})
        Me.ShapeContainer1.Size = New System.Drawing.Size(940, 644)
        Me.ShapeContainer1.TabIndex = 30
        Me.ShapeContainer1.TabStop = False
        '
        'RectangleShape2
        '
        Me.RectangleShape2.Location = New System.Drawing.Point(374, 10)
        Me.RectangleShape2.Name = "RectangleShape2"
        Me.RectangleShape2.Size = New System.Drawing.Size(176, 109)
        '
        'RectangleShape1
        '
        Me.RectangleShape1.Location = New System.Drawing.Point(9, 8)
        Me.RectangleShape1.Name = "RectangleShape1"
        Me.RectangleShape1.Size = New System.Drawing.Size(348, 172)
        '
        'btnFilter
        '
        Me.btnFilter.Location = New System.Drawing.Point(586, 10)
        Me.btnFilter.Margin = New System.Windows.Forms.Padding(4)
        Me.btnFilter.Name = "btnFilter"
        Me.btnFilter.Size = New System.Drawing.Size(143, 52)
        Me.btnFilter.TabIndex = 31
        Me.btnFilter.Text = "&Filter"
        Me.btnFilter.UseVisualStyleBackColor = True
        '
        'grpFilterActions
        '
        Me.grpFilterActions.Controls.Add(Me.rdoExcludeMatches)
        Me.grpFilterActions.Controls.Add(Me.rdoIncludeMatches)
        Me.grpFilterActions.Location = New System.Drawing.Point(381, 21)
        Me.grpFilterActions.Margin = New System.Windows.Forms.Padding(4)
        Me.grpFilterActions.Name = "grpFilterActions"
        Me.grpFilterActions.Padding = New System.Windows.Forms.Padding(4)
        Me.grpFilterActions.Size = New System.Drawing.Size(165, 84)
        Me.grpFilterActions.TabIndex = 32
        Me.grpFilterActions.TabStop = False
        Me.grpFilterActions.Text = "Filter Actions"
        '
        'rdoExcludeMatches
        '
        Me.rdoExcludeMatches.AutoSize = True
        Me.rdoExcludeMatches.Location = New System.Drawing.Point(9, 49)
        Me.rdoExcludeMatches.Margin = New System.Windows.Forms.Padding(4)
        Me.rdoExcludeMatches.Name = "rdoExcludeMatches"
        Me.rdoExcludeMatches.Size = New System.Drawing.Size(143, 20)
        Me.rdoExcludeMatches.TabIndex = 1
        Me.rdoExcludeMatches.Text = "&Exclude Matches"
        Me.rdoExcludeMatches.UseVisualStyleBackColor = True
        '
        'rdoIncludeMatches
        '
        Me.rdoIncludeMatches.AutoSize = True
        Me.rdoIncludeMatches.Checked = True
        Me.rdoIncludeMatches.Location = New System.Drawing.Point(9, 25)
        Me.rdoIncludeMatches.Margin = New System.Windows.Forms.Padding(4)
        Me.rdoIncludeMatches.Name = "rdoIncludeMatches"
        Me.rdoIncludeMatches.Size = New System.Drawing.Size(138, 20)
        Me.rdoIncludeMatches.TabIndex = 0
        Me.rdoIncludeMatches.TabStop = True
        Me.rdoIncludeMatches.Text = "&Include Matches"
        Me.rdoIncludeMatches.UseVisualStyleBackColor = True
        '
        'frmDiskUnit
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(9.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(940, 644)
        Me.Controls.Add(Me.chkIncludeOnlyThresholdViolations)
        Me.Controls.Add(Me.grpFilterTextCols)
        Me.Controls.Add(Me.grpFilterNumericCols)
        Me.Controls.Add(Me.grpFilterActions)
        Me.Controls.Add(Me.btnFilter)
        Me.Controls.Add(Me.btnGetDiskInfo)
        Me.Controls.Add(Me.btnAutoUpdate)
        Me.Controls.Add(Me.chkFilterNumericAsText)
        Me.Controls.Add(Me.lvDiskUnits)
        Me.Controls.Add(Me.grpColAdjust)
        Me.Controls.Add(Me.btnAdjustColWidths)
        Me.Controls.Add(Me.ShapeContainer1)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold)
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.Name = "frmDiskUnit"
        Me.Text = "frmDiskUnits"
        Me.grpFilterTextCols.ResumeLayout(False)
        Me.grpFilterTextCols.PerformLayout()
        Me.grpFilterNumericCols.ResumeLayout(False)
        Me.grpFilterNumericCols.PerformLayout()
        Me.grpColAdjust.ResumeLayout(False)
        Me.grpColAdjust.PerformLayout()
        Me.grpFilterActions.ResumeLayout(False)
        Me.grpFilterActions.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents grpFilterTextCols As System.Windows.Forms.GroupBox
    Friend WithEvents btnGetDiskInfo As System.Windows.Forms.Button
    Friend WithEvents lvDiskUnits As System.Windows.Forms.ListView
    Friend WithEvents colDiskName As System.Windows.Forms.ColumnHeader
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    Friend WithEvents cmbWCstring As System.Windows.Forms.ComboBox
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents grpFilterNumericCols As System.Windows.Forms.GroupBox
    Friend WithEvents txtValue1 As System.Windows.Forms.TextBox
    Friend WithEvents lblValue1 As System.Windows.Forms.Label
    Friend WithEvents lblOperator As System.Windows.Forms.Label
    Friend WithEvents txtNumericColName As System.Windows.Forms.TextBox
    Friend WithEvents lblNumericCol As System.Windows.Forms.Label
    Friend WithEvents txtValue2 As System.Windows.Forms.TextBox
    Friend WithEvents lblValue2 As System.Windows.Forms.Label
    Friend WithEvents cmbOperator As System.Windows.Forms.ComboBox
    Friend WithEvents chkFilterNumericAsText As System.Windows.Forms.CheckBox
    Friend WithEvents grpColAdjust As System.Windows.Forms.GroupBox
    Friend WithEvents rdoAlgorithm As System.Windows.Forms.RadioButton
    Friend WithEvents rdoColDataTextSize As System.Windows.Forms.RadioButton
    Friend WithEvents rdoHeadingTextSize As System.Windows.Forms.RadioButton
    Friend WithEvents btnAdjustColWidths As System.Windows.Forms.Button
    Friend WithEvents btnAutoUpdate As System.Windows.Forms.Button
    Friend WithEvents ShapeContainer1 As Microsoft.VisualBasic.PowerPacks.ShapeContainer
    Friend WithEvents RectangleShape1 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents btnFilter As System.Windows.Forms.Button
    Friend WithEvents grpFilterActions As System.Windows.Forms.GroupBox
    Friend WithEvents rdoExcludeMatches As System.Windows.Forms.RadioButton
    Friend WithEvents rdoIncludeMatches As System.Windows.Forms.RadioButton
    Friend WithEvents RectangleShape2 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents chkIncludeOnlyThresholdViolations As System.Windows.Forms.CheckBox
End Class
