<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMixInfo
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMixInfo))
        Me.lvwMixInfo = New System.Windows.Forms.ListView()
        Me.colTaskNum = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.colTaskName = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.colProcTime = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.grpFilterTextCols = New System.Windows.Forms.GroupBox()
        Me.cmbWCstring = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.btnFilter = New System.Windows.Forms.Button()
        Me.grpFilterNumericCols = New System.Windows.Forms.GroupBox()
        Me.cmbOperator = New System.Windows.Forms.ComboBox()
        Me.txtValue2 = New System.Windows.Forms.TextBox()
        Me.lblValue2 = New System.Windows.Forms.Label()
        Me.txtValue1 = New System.Windows.Forms.TextBox()
        Me.lblValue1 = New System.Windows.Forms.Label()
        Me.lblOperator = New System.Windows.Forms.Label()
        Me.txtNumericColName = New System.Windows.Forms.TextBox()
        Me.chkSortOnProcTime = New System.Windows.Forms.CheckBox()
        Me.lblNumericCol = New System.Windows.Forms.Label()
        Me.btnGetMixInfo = New System.Windows.Forms.Button()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.chkIncludeSuppressedEntries = New System.Windows.Forms.CheckBox()
        Me.chkFilterNumericAsText = New System.Windows.Forms.CheckBox()
        Me.grpProcesssorStats = New System.Windows.Forms.GroupBox()
        Me.optCPUrate = New System.Windows.Forms.RadioButton()
        Me.optTotalProcTime = New System.Windows.Forms.RadioButton()
        Me.lblMixCount = New System.Windows.Forms.Label()
        Me.ShapeContainer1 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer()
        Me.rctFilterActions = New Microsoft.VisualBasic.PowerPacks.RectangleShape()
        Me.rctProcTime = New Microsoft.VisualBasic.PowerPacks.RectangleShape()
        Me.rctTextFilter = New Microsoft.VisualBasic.PowerPacks.RectangleShape()
        Me.grpFilterActions = New System.Windows.Forms.GroupBox()
        Me.rdoExcludeMatches = New System.Windows.Forms.RadioButton()
        Me.rdoIncludeMatches = New System.Windows.Forms.RadioButton()
        Me.grpFilterTextCols.SuspendLayout()
        Me.grpFilterNumericCols.SuspendLayout()
        Me.grpProcesssorStats.SuspendLayout()
        Me.grpFilterActions.SuspendLayout()
        Me.SuspendLayout()
        '
        'lvwMixInfo
        '
        Me.lvwMixInfo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lvwMixInfo.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.colTaskNum, Me.colTaskName, Me.colProcTime})
        Me.lvwMixInfo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lvwMixInfo.Location = New System.Drawing.Point(15, 209)
        Me.lvwMixInfo.Margin = New System.Windows.Forms.Padding(4)
        Me.lvwMixInfo.Name = "lvwMixInfo"
        Me.lvwMixInfo.Size = New System.Drawing.Size(888, 341)
        Me.lvwMixInfo.SmallImageList = Me.ImageList1
        Me.lvwMixInfo.Sorting = System.Windows.Forms.SortOrder.Ascending
        Me.lvwMixInfo.TabIndex = 0
        Me.lvwMixInfo.Tag = "Set ListView Font to Bold sets Items to Bold too"
        Me.ToolTip1.SetToolTip(Me.lvwMixInfo, "ctrl+<row> selects a row" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "ctrl+A selects all rows" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "ctrl+C copies all selected rows" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10))
        Me.lvwMixInfo.UseCompatibleStateImageBehavior = False
        Me.lvwMixInfo.View = System.Windows.Forms.View.Details
        '
        'colTaskNum
        '
        Me.colTaskNum.Text = "Task Num"
        Me.colTaskNum.Width = 150
        '
        'colTaskName
        '
        Me.colTaskName.Text = "Task Name"
        Me.colTaskName.Width = 144
        '
        'colProcTime
        '
        Me.colProcTime.Text = "Proc Time"
        Me.colProcTime.Width = 118
        '
        'ImageList1
        '
        Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList1.Images.SetKeyName(0, "PageUp.bmp")
        Me.ImageList1.Images.SetKeyName(1, "PageDown.bmp")
        '
        'grpFilterTextCols
        '
        Me.grpFilterTextCols.Controls.Add(Me.cmbWCstring)
        Me.grpFilterTextCols.Controls.Add(Me.Label1)
        Me.grpFilterTextCols.Location = New System.Drawing.Point(27, 20)
        Me.grpFilterTextCols.Margin = New System.Windows.Forms.Padding(4)
        Me.grpFilterTextCols.Name = "grpFilterTextCols"
        Me.grpFilterTextCols.Padding = New System.Windows.Forms.Padding(4)
        Me.grpFilterTextCols.Size = New System.Drawing.Size(265, 107)
        Me.grpFilterTextCols.TabIndex = 1
        Me.grpFilterTextCols.TabStop = False
        Me.grpFilterTextCols.Text = "Text Filter"
        '
        'cmbWCstring
        '
        Me.cmbWCstring.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbWCstring.FormattingEnabled = True
        Me.cmbWCstring.Items.AddRange(New Object() {"*", "* __:Help - matches 0 or more characters", "? __:Help - matches any single char", "# __:Help - matches any single digit", "[*]*__:Help - matches all Tasks running with no usercode", "[5-7,9]__:Help -   matches any single character in charlist, ie [5-7,9]", "[!5-7,9]__:Help - matches any single character NOT in charlist"})
        Me.cmbWCstring.Location = New System.Drawing.Point(8, 46)
        Me.cmbWCstring.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cmbWCstring.Name = "cmbWCstring"
        Me.cmbWCstring.Size = New System.Drawing.Size(245, 21)
        Me.cmbWCstring.TabIndex = 1
        Me.ToolTip1.SetToolTip(Me.cmbWCstring, "There are Sample WC strings here to get you started." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Just Drop off the commentary code, beg" & _
                "inning with ""__:Help"", if you want to use one." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10))
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(26, 25)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(153, 16)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "&Wildcard Filter String"
        '
        'btnFilter
        '
        Me.btnFilter.AutoEllipsis = True
        Me.btnFilter.Location = New System.Drawing.Point(337, 13)
        Me.btnFilter.Margin = New System.Windows.Forms.Padding(4)
        Me.btnFilter.Name = "btnFilter"
        Me.btnFilter.Size = New System.Drawing.Size(82, 33)
        Me.btnFilter.TabIndex = 4
        Me.btnFilter.Text = "&Filter"
        Me.btnFilter.UseVisualStyleBackColor = True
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
        Me.grpFilterNumericCols.Controls.Add(Me.chkSortOnProcTime)
        Me.grpFilterNumericCols.Controls.Add(Me.lblNumericCol)
        Me.grpFilterNumericCols.Location = New System.Drawing.Point(35, 248)
        Me.grpFilterNumericCols.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.grpFilterNumericCols.Name = "grpFilterNumericCols"
        Me.grpFilterNumericCols.Padding = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.grpFilterNumericCols.Size = New System.Drawing.Size(262, 138)
        Me.grpFilterNumericCols.TabIndex = 12
        Me.grpFilterNumericCols.TabStop = False
        Me.grpFilterNumericCols.Text = "Numeric Filter"
        Me.grpFilterNumericCols.Visible = False
        '
        'cmbOperator
        '
        Me.cmbOperator.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbOperator.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbOperator.FormattingEnabled = True
        Me.cmbOperator.Items.AddRange(New Object() {"ALL", "=", "<>", ">", ">=", "<", "<=", "BETWEEN", "NOT BETWEEN"})
        Me.cmbOperator.Location = New System.Drawing.Point(105, 49)
        Me.cmbOperator.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cmbOperator.Name = "cmbOperator"
        Me.cmbOperator.Size = New System.Drawing.Size(148, 21)
        Me.cmbOperator.TabIndex = 1
        '
        'txtValue2
        '
        Me.txtValue2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtValue2.Location = New System.Drawing.Point(105, 108)
        Me.txtValue2.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtValue2.Name = "txtValue2"
        Me.txtValue2.Size = New System.Drawing.Size(148, 20)
        Me.txtValue2.TabIndex = 3
        Me.txtValue2.Visible = False
        '
        'lblValue2
        '
        Me.lblValue2.AutoSize = True
        Me.lblValue2.Location = New System.Drawing.Point(24, 110)
        Me.lblValue2.Name = "lblValue2"
        Me.lblValue2.Size = New System.Drawing.Size(48, 16)
        Me.lblValue2.TabIndex = 0
        Me.lblValue2.Text = "Value"
        Me.lblValue2.Visible = False
        '
        'txtValue1
        '
        Me.txtValue1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtValue1.Location = New System.Drawing.Point(105, 79)
        Me.txtValue1.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtValue1.Name = "txtValue1"
        Me.txtValue1.Size = New System.Drawing.Size(148, 20)
        Me.txtValue1.TabIndex = 2
        '
        'lblValue1
        '
        Me.lblValue1.AutoSize = True
        Me.lblValue1.Location = New System.Drawing.Point(24, 82)
        Me.lblValue1.Name = "lblValue1"
        Me.lblValue1.Size = New System.Drawing.Size(48, 16)
        Me.lblValue1.TabIndex = 0
        Me.lblValue1.Text = "&Value"
        '
        'lblOperator
        '
        Me.lblOperator.AutoSize = True
        Me.lblOperator.Location = New System.Drawing.Point(24, 52)
        Me.lblOperator.Name = "lblOperator"
        Me.lblOperator.Size = New System.Drawing.Size(69, 16)
        Me.lblOperator.TabIndex = 0
        Me.lblOperator.Text = "&Operator"
        '
        'txtNumericColName
        '
        Me.txtNumericColName.Enabled = False
        Me.txtNumericColName.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNumericColName.Location = New System.Drawing.Point(105, 21)
        Me.txtNumericColName.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtNumericColName.Name = "txtNumericColName"
        Me.txtNumericColName.Size = New System.Drawing.Size(148, 20)
        Me.txtNumericColName.TabIndex = 1
        Me.txtNumericColName.TabStop = False
        '
        'chkSortOnProcTime
        '
        Me.chkSortOnProcTime.AutoSize = True
        Me.chkSortOnProcTime.Location = New System.Drawing.Point(297, 170)
        Me.chkSortOnProcTime.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.chkSortOnProcTime.Name = "chkSortOnProcTime"
        Me.chkSortOnProcTime.Size = New System.Drawing.Size(151, 20)
        Me.chkSortOnProcTime.TabIndex = 15
        Me.chkSortOnProcTime.Text = "&Sort on Proc Time"
        Me.chkSortOnProcTime.UseVisualStyleBackColor = True
        Me.chkSortOnProcTime.Visible = False
        '
        'lblNumericCol
        '
        Me.lblNumericCol.AutoSize = True
        Me.lblNumericCol.Location = New System.Drawing.Point(24, 23)
        Me.lblNumericCol.Name = "lblNumericCol"
        Me.lblNumericCol.Size = New System.Drawing.Size(59, 16)
        Me.lblNumericCol.TabIndex = 0
        Me.lblNumericCol.Text = "&Column"
        '
        'btnGetMixInfo
        '
        Me.btnGetMixInfo.Location = New System.Drawing.Point(809, 16)
        Me.btnGetMixInfo.Margin = New System.Windows.Forms.Padding(4)
        Me.btnGetMixInfo.Name = "btnGetMixInfo"
        Me.btnGetMixInfo.Size = New System.Drawing.Size(94, 52)
        Me.btnGetMixInfo.TabIndex = 2
        Me.btnGetMixInfo.Text = "Refresh &Mix"
        Me.ToolTip1.SetToolTip(Me.btnGetMixInfo, "Mix informationis not updated automatically." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Click to refresh.")
        Me.btnGetMixInfo.UseVisualStyleBackColor = True
        '
        'chkIncludeSuppressedEntries
        '
        Me.chkIncludeSuppressedEntries.AutoSize = True
        Me.chkIncludeSuppressedEntries.Location = New System.Drawing.Point(27, 163)
        Me.chkIncludeSuppressedEntries.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.chkIncludeSuppressedEntries.Name = "chkIncludeSuppressedEntries"
        Me.chkIncludeSuppressedEntries.Size = New System.Drawing.Size(244, 20)
        Me.chkIncludeSuppressedEntries.TabIndex = 17
        Me.chkIncludeSuppressedEntries.Text = "Include S&uppressed Mix Entries"
        Me.ToolTip1.SetToolTip(Me.chkIncludeSuppressedEntries, "If checked the Tasks shown in the Mix include " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "tasks suppressed in the ODT's Mix display.")
        Me.chkIncludeSuppressedEntries.UseVisualStyleBackColor = True
        '
        'chkFilterNumericAsText
        '
        Me.chkFilterNumericAsText.AutoSize = True
        Me.chkFilterNumericAsText.Location = New System.Drawing.Point(27, 184)
        Me.chkFilterNumericAsText.Name = "chkFilterNumericAsText"
        Me.chkFilterNumericAsText.Size = New System.Drawing.Size(294, 20)
        Me.chkFilterNumericAsText.TabIndex = 20
        Me.chkFilterNumericAsText.Text = "A&llow Wildcard Filters on Numeric Cols"
        Me.ToolTip1.SetToolTip(Me.chkFilterNumericAsText, "Use this when you need to see Mix numers that start with a " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "particular string, ie: 35*")
        Me.chkFilterNumericAsText.UseVisualStyleBackColor = True
        '
        'grpProcesssorStats
        '
        Me.grpProcesssorStats.Controls.Add(Me.optCPUrate)
        Me.grpProcesssorStats.Controls.Add(Me.optTotalProcTime)
        Me.grpProcesssorStats.Location = New System.Drawing.Point(511, 66)
        Me.grpProcesssorStats.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.grpProcesssorStats.Name = "grpProcesssorStats"
        Me.grpProcesssorStats.Padding = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.grpProcesssorStats.Size = New System.Drawing.Size(269, 42)
        Me.grpProcesssorStats.TabIndex = 13
        Me.grpProcesssorStats.TabStop = False
        Me.grpProcesssorStats.Text = "Processor Time to Display"
        '
        'optCPUrate
        '
        Me.optCPUrate.AutoSize = True
        Me.optCPUrate.Location = New System.Drawing.Point(177, 20)
        Me.optCPUrate.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.optCPUrate.Name = "optCPUrate"
        Me.optCPUrate.Size = New System.Drawing.Size(88, 20)
        Me.optCPUrate.TabIndex = 1
        Me.optCPUrate.TabStop = True
        Me.optCPUrate.Text = "&CPU rate"
        Me.optCPUrate.UseVisualStyleBackColor = True
        '
        'optTotalProcTime
        '
        Me.optTotalProcTime.AutoSize = True
        Me.optTotalProcTime.Checked = True
        Me.optTotalProcTime.Location = New System.Drawing.Point(18, 22)
        Me.optTotalProcTime.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.optTotalProcTime.Name = "optTotalProcTime"
        Me.optTotalProcTime.Size = New System.Drawing.Size(137, 20)
        Me.optTotalProcTime.TabIndex = 0
        Me.optTotalProcTime.TabStop = True
        Me.optTotalProcTime.Text = "&Total Proc Time"
        Me.optTotalProcTime.UseVisualStyleBackColor = True
        '
        'lblMixCount
        '
        Me.lblMixCount.AutoSize = True
        Me.lblMixCount.Location = New System.Drawing.Point(496, 186)
        Me.lblMixCount.Name = "lblMixCount"
        Me.lblMixCount.Size = New System.Drawing.Size(102, 16)
        Me.lblMixCount.TabIndex = 16
        Me.lblMixCount.Text = "Mix Count :     "
        '
        'ShapeContainer1
        '
        Me.ShapeContainer1.Location = New System.Drawing.Point(0, 0)
        Me.ShapeContainer1.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer1.Name = "ShapeContainer1"
        Me.ShapeContainer1.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.rctFilterActions, Me.rctProcTime, Me.rctTextFilter})
        Me.ShapeContainer1.Size = New System.Drawing.Size(942, 563)
        Me.ShapeContainer1.TabIndex = 18
        Me.ShapeContainer1.TabStop = False
        '
        'rctFilterActions
        '
        Me.rctFilterActions.Location = New System.Drawing.Point(328, 57)
        Me.rctFilterActions.Name = "rctFilterActions"
        Me.rctFilterActions.Size = New System.Drawing.Size(163, 96)
        '
        'rctProcTime
        '
        Me.rctProcTime.Location = New System.Drawing.Point(505, 57)
        Me.rctProcTime.Name = "RectangleShape1"
        Me.rctProcTime.Size = New System.Drawing.Size(286, 62)
        '
        'rctTextFilter
        '
        Me.rctTextFilter.Location = New System.Drawing.Point(15, 8)
        Me.rctTextFilter.Name = "rctTextFilter"
        Me.rctTextFilter.Size = New System.Drawing.Size(292, 152)
        '
        'grpFilterActions
        '
        Me.grpFilterActions.Controls.Add(Me.rdoExcludeMatches)
        Me.grpFilterActions.Controls.Add(Me.rdoIncludeMatches)
        Me.grpFilterActions.Location = New System.Drawing.Point(333, 66)
        Me.grpFilterActions.Name = "grpFilterActions"
        Me.grpFilterActions.Size = New System.Drawing.Size(148, 77)
        Me.grpFilterActions.TabIndex = 19
        Me.grpFilterActions.TabStop = False
        Me.grpFilterActions.Text = "Filter Actions"
        '
        'rdoExcludeMatches
        '
        Me.rdoExcludeMatches.AutoSize = True
        Me.rdoExcludeMatches.Location = New System.Drawing.Point(6, 49)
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
        Me.rdoIncludeMatches.Location = New System.Drawing.Point(6, 20)
        Me.rdoIncludeMatches.Name = "rdoIncludeMatches"
        Me.rdoIncludeMatches.Size = New System.Drawing.Size(138, 20)
        Me.rdoIncludeMatches.TabIndex = 0
        Me.rdoIncludeMatches.TabStop = True
        Me.rdoIncludeMatches.Text = "&Include Matches"
        Me.rdoIncludeMatches.UseVisualStyleBackColor = True
        '
        'frmMixInfo
        '
        Me.AcceptButton = Me.btnFilter
        Me.AutoScaleDimensions = New System.Drawing.SizeF(9.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.BackColor = System.Drawing.Color.LightGray
        Me.ClientSize = New System.Drawing.Size(942, 563)
        Me.Controls.Add(Me.chkFilterNumericAsText)
        Me.Controls.Add(Me.grpFilterNumericCols)
        Me.Controls.Add(Me.grpFilterActions)
        Me.Controls.Add(Me.lvwMixInfo)
        Me.Controls.Add(Me.btnFilter)
        Me.Controls.Add(Me.grpProcesssorStats)
        Me.Controls.Add(Me.btnGetMixInfo)
        Me.Controls.Add(Me.chkIncludeSuppressedEntries)
        Me.Controls.Add(Me.lblMixCount)
        Me.Controls.Add(Me.grpFilterTextCols)
        Me.Controls.Add(Me.ShapeContainer1)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.Name = "frmMixInfo"
        Me.Text = "frmMixInfo"
        Me.grpFilterTextCols.ResumeLayout(False)
        Me.grpFilterTextCols.PerformLayout()
        Me.grpFilterNumericCols.ResumeLayout(False)
        Me.grpFilterNumericCols.PerformLayout()
        Me.grpProcesssorStats.ResumeLayout(False)
        Me.grpProcesssorStats.PerformLayout()
        Me.grpFilterActions.ResumeLayout(False)
        Me.grpFilterActions.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lvwMixInfo As System.Windows.Forms.ListView
    Friend WithEvents grpFilterTextCols As System.Windows.Forms.GroupBox
    Friend WithEvents colTaskNum As System.Windows.Forms.ColumnHeader
    Friend WithEvents colTaskName As System.Windows.Forms.ColumnHeader
    Friend WithEvents colProcTime As System.Windows.Forms.ColumnHeader
    Friend WithEvents btnGetMixInfo As System.Windows.Forms.Button
    Friend WithEvents btnFilter As System.Windows.Forms.Button
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents cmbWCstring As System.Windows.Forms.ComboBox
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents grpFilterNumericCols As System.Windows.Forms.GroupBox
    Friend WithEvents cmbOperator As System.Windows.Forms.ComboBox
    Friend WithEvents txtValue2 As System.Windows.Forms.TextBox
    Friend WithEvents lblValue2 As System.Windows.Forms.Label
    Friend WithEvents txtValue1 As System.Windows.Forms.TextBox
    Friend WithEvents lblValue1 As System.Windows.Forms.Label
    Friend WithEvents lblOperator As System.Windows.Forms.Label
    Friend WithEvents txtNumericColName As System.Windows.Forms.TextBox
    Friend WithEvents lblNumericCol As System.Windows.Forms.Label
    Friend WithEvents grpProcesssorStats As System.Windows.Forms.GroupBox
    Friend WithEvents optCPUrate As System.Windows.Forms.RadioButton
    Friend WithEvents optTotalProcTime As System.Windows.Forms.RadioButton
    Friend WithEvents chkSortOnProcTime As System.Windows.Forms.CheckBox
    Friend WithEvents lblMixCount As System.Windows.Forms.Label
    Friend WithEvents chkIncludeSuppressedEntries As System.Windows.Forms.CheckBox
    Friend WithEvents ShapeContainer1 As Microsoft.VisualBasic.PowerPacks.ShapeContainer
    Friend WithEvents rctTextFilter As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents rctProcTime As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents grpFilterActions As System.Windows.Forms.GroupBox
    Friend WithEvents rdoExcludeMatches As System.Windows.Forms.RadioButton
    Friend WithEvents rdoIncludeMatches As System.Windows.Forms.RadioButton
    Friend WithEvents rctFilterActions As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents chkFilterNumericAsText As System.Windows.Forms.CheckBox
End Class
