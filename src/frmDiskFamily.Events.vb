Option Explicit On
#Region " Imports "
Imports System.Text.RegularExpressions
Imports IronPython.Compiler
Imports System.Text
#End Region
Partial Public Class frmDiskFamily

    ''' <summary>
    ''' Selects which group box ListViewFilter_Change shows.
    ''' </summary>
    Public Enum FilterType As Integer
        NumericFilter = 0
        TextFilter = 1
    End Enum

    ''' <summary>
    ''' The sorter is attached before the first fill. If DiskUtilizationInitialization returns True,
    ''' the body is skipped and execution falls through into the error handler with no message text.
    ''' </summary>
    Private Sub frmDiskUtil_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        On Error GoTo errorHandler
        Dim strExceptionMessage As String = ""
        Dim ColFormattingXMLstring As String
        '
        'Change back color to your liking.................
        Me.BackColor = myAppAndUserInfo.DefaultBackGndColor
        '
        cmbWCstring.SelectedIndex() = 0
        ' Index 0 is "ALL". Because the operator box is a drop-down list, it would otherwise start
        ' with no operator.
        cmbOperator.SelectedIndex() = 0
        'move controls to the TOP of their GroupBox
        grpFilterNumericCols.Location = New Point(grpFilterTextCols.Location.X, grpFilterTextCols.Location.Y)
        '
        grpFilterNumericCols.BringToFront() 'bring "Numeric Filter" group on top of the "Text Filter" group, 
        '                                    because "Numeric" is the default setting for filters
        With lvDiskFamilies
            '
            'Assign the Size Comparer to the listview
            .ListViewItemSorter = clsDiskFamilyLVitemComparer

            .FullRowSelect = True
            .Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right
            .ShowItemToolTips = True
            .FullRowSelect = True
        End With

        If Not DiskUtilizationInitialization() Then

            ' False here because the list is filled below, inside the same layout suspension as
            ' the column sizing.
            If UpdateDiskInfo(False) Then
                strExceptionMessage = """UpdateDiskInfo"" returned an error"
                GoTo errorHandler
            End If
            lvDiskFamilies.SuspendLayout()
            lvDiskFamilies.Items.Clear()
            AddFamilyDictToListView(lvDiskFamilies, _
                                    HostDataDiskAttrFormats, _
                                    HostDataDiskAttrFomatsCount, _
                                    DiskFamilyInfoDict, _
                                    chkIncludeOnlyThresholdViolations.Checked)


            ' As on the unit page, the columns are sized by the algorithm and the column-adjust
            ' options are shown.
            SizeColumnsByAlgorithm(lvDiskFamilies)
            grpColAdjust.Visible = True

            lvDiskFamilies.ResumeLayout()

            ' The button's colour and text mirror UpdateDiskStatistics; btnAutoUpdate_Click sets
            ' the same two texts, so keep them in step.
            If myAppAndUserInfo.UpdateDiskStatistics Then
                btnAutoUpdate.BackColor = Color.PaleGreen
                btnAutoUpdate.Text = "A&utoUpdate ON" & vbCrLf & "Interval = " & myAppAndUserInfo.DiskInfoRequestInterval.ToString & " secs."
            Else
                btnAutoUpdate.BackColor = Color.Tomato
                btnAutoUpdate.Text = "Disk Info A&utoUpdate" & vbCrLf & "OFF"
            End If
            Exit Sub
        End If
' This is reached both on errors and when initialization fails. Periodic data collection on the
' main form is stopped before the modal message box appears.
errorHandler:
        ' the cleanup (if any) code still needs to run to clean up after the error.
        '** Call routine to STOP the normal graphing **************
        frmMainR1.tmrGetData.Enabled = False
        bolDisableTmrGetData = True
        frmMainR1.tmrOneTime.Enabled = True
        '*********************************************************
        If strExceptionMessage <> "" Then
            MsgBox("Error in procedure : frmDiskUtil_Load" & vbCrLf & strExceptionMessage, MsgBoxStyle.Exclamation, "frmDiskUtil_Load")
        ElseIf Err.Description <> "" Then
            MsgBox("Error in procedure : frmDiskUtil_Load" & vbCrLf & Err.Description, MsgBoxStyle.Exclamation, "frmDiskUtil_Load")
        Else
            MsgBox("Error in procedure : frmDiskUtil_Load" & vbCrLf, MsgBoxStyle.Exclamation, "frmDiskUtil_Load")
        End If
    End Sub

    ''' <summary>
    ''' The first click on a column only selects it for filtering (comparer column and data type)
    ''' and does not sort. Further clicks on the same column sort it, toggling direction. Example:
    ''' click col 2 selects it, click col 2 again sorts ascending, a third click sorts descending.
    ''' Clicking col 3 then only selects it again.
    ''' </summary>
    Private Sub lvwDiskInfo_ColumnClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles lvDiskFamilies.ColumnClick
        ' NOTE: THIS IS A STANDARD ROUTINE
        ' Code is available in the KB:   http://support.microsoft.com/kb/319400   
        '----------------------------------------------------------------------------
        '****************************************************************************************
        'Handles What Happens when a List ViewColumn Is Clicked 
        '****************************************************************************************
        On Error GoTo errorHandler
        Static intLastColClicked As Integer = 0
        ' Starts at -1, so the first click on any column, including column 0, selects rather than
        ' sorts.
        Static intLastColFiltered As Integer = -1
        Dim strExceptionMessage As String = ""
        '
        '

        If intLastColFiltered <> e.Column Then
            '
            intLastColFiltered = e.Column
            '
            'Specify the which column within the ListView control to pass to the ListViewItemComparer
            clsDiskFamilyLVitemComparer.Column = e.Column
            'Set the data type for comparison
            clsDiskFamilyLVitemComparer.Numeric = "DIC".Contains(HostDataDiskAttrFormats(DiskAttrsHostDataIndices(intLastColFiltered)).Format)
            'When numeric, use check box on form to decide if text or numeric filters drive....
            If clsDiskFamilyLVitemComparer.Numeric And Not chkFilterNumericAsText.Checked Then
                ListViewFilter_Change(FilterType.NumericFilter, e.Column)
            Else
                ListViewFilter_Change(FilterType.TextFilter, e.Column)
            End If
            ' Leaving here keeps a selecting click from also sorting.
            Exit Sub
        End If

        ' Determine whether the column is the same as the last column clicked.
        If e.Column <> intLastColClicked Then
            ' Set the sort column to the new column.
            lvDiskFamilies.Columns(intLastColClicked).ImageIndex = -1
            ' The old sort column's arrow is cleared before the new column is recorded.
            intLastColClicked = e.Column

            'Set the default sort order on the first click.
            clsDiskFamilyLVitemComparer.SortingOrder = SortOrder.Ascending

        Else
            ' Reverse the current sort direction for this column.
            If clsDiskFamilyLVitemComparer.SortingOrder = SortOrder.Ascending Then
                ' A repeat click on the current sort column reverses its direction.
                clsDiskFamilyLVitemComparer.SortingOrder = SortOrder.Descending
            Else
                clsDiskFamilyLVitemComparer.SortingOrder = SortOrder.Ascending
            End If
        End If

        ' Perform the sort with these new sort options.
        lvDiskFamilies.Sort()
        ' The header arrows come from ImageList1, which is attached as SmallImageList: 0 is
        ' PageUp.bmp for ascending and 1 is PageDown.bmp for descending.
        If clsDiskFamilyLVitemComparer.SortingOrder = SortOrder.Ascending Then
            lvDiskFamilies.Columns(e.Column).ImageIndex = 0
        Else
            lvDiskFamilies.Columns(e.Column).ImageIndex = 1
        End If
        Exit Sub
errorHandler:
        ' the cleanup (if any) code still needs to run to clean up after the error.
        ' NOTE: This routine gets its column number from its parameter list, 
        '       "e.Column"
        '****************************************************************************************
        If strExceptionMessage <> "" Then
            MsgBox("Error in procedure : lvwDiskInfo_ColumnClick" & vbCrLf & strExceptionMessage, MsgBoxStyle.Exclamation, "lvwDiskInfo_ColumnClick")
        ElseIf Err.Description <> "" Then
            MsgBox("Error in procedure : lvwDiskInfo_ColumnClick" & vbCrLf & Err.Description, MsgBoxStyle.Exclamation, "lvwDiskInfo_ColumnClick")
        Else
            MsgBox("Error in procedure : lvwDiskInfo_ColumnClick" & vbCrLf, MsgBoxStyle.Exclamation, "lvwDiskInfo_ColumnClick")
        End If

    End Sub

#Region " KeyEvent Functionality for Copy and Select All"
    '--------------------------------------------------------------------------------
    ''' <summary>
    ''' Handles the KeyDown event of the lvwDiskInfo control.Provides functionality to "Copy" and "Select All"
    ''' </summary>
    Private Sub lvwDiskInfo_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles lvDiskFamilies.KeyDown
        ' Ctrl+C copies the headings plus the selected rows as tab-separated text. Every field,
        ' including the last, is followed by a tab, and each line ends in CRLF. Example: headings
        ' A, B and one selected row x, y give "A<tab>B<tab><CRLF>x<tab>y<tab><CRLF>". With nothing
        ' selected, only the heading line is copied. Ctrl+A selects every row; Ctrl+V and Ctrl+X
        ' are left unhandled.
        Dim txtBuilder As New System.Text.StringBuilder
        Dim exceptError As Exception
        Dim strExceptionMessage As String = ""
        '
        Dim lngRow As Integer
        Dim iColHeadingRow As Integer
        Dim intColumns As Integer
        Dim intItem As Integer
        Dim lngColumn As Integer
        Dim intItemsCount As Integer
        '
        '**************************************************************************************
        'Anything WITHIN the "Try Block" that causes an error will be caught by the "Catch" Block
        '**************************************************************************************
        Try
            If e.Control = True Then

                Select Case e.KeyCode

                    Case Keys.C 'Copy

                        ' Marking the key handled stops the control from also processing Ctrl+C.
                        e.Handled = True
                        '*********************************************
                        ' Navigate through the Column Headings
                        '*********************************************
                        iColHeadingRow = 0
                        For lngColumn = iColHeadingRow To lvDiskFamilies.Columns.Count - 1
                            txtBuilder.Append(lvDiskFamilies.Columns(lngColumn).Text)
                            txtBuilder.Append(vbTab)
                        Next
                        txtBuilder.Append(vbCrLf)

                        ' Walking all items and testing Selected keeps the copied rows in display
                        ' order. Each selected item needs a sub-item for every column, or the copy
                        ' fails into the message box.
                        For intItem = 0 To lvDiskFamilies.Items.Count - 1

                            'Build string for the current Item
                            With lvDiskFamilies.Items(intItem)
                                '******************************************************
                                ' Column.SubItem(x) will ALWAYS use position x
                                '******************************************************
                                If .Selected Then
                                    For intColumns = 0 To lvDiskFamilies.Columns.Count - 1
                                        '******************************************************
                                        ' Appends the sub-item of the ACTIVE Items() to the total string
                                        '******************************************************
                                        txtBuilder.Append(lvDiskFamilies.Items(intItem).SubItems(intColumns).Text)
                                        'Adds a "tab" after each subItem
                                        txtBuilder.Append(vbTab)
                                    Next
                                    'Adds a "line feed" after each selected Item
                                    txtBuilder.Append(vbCrLf)
                                End If
                            End With

                        Next
                        '
                        '  The Content of "txtBuilder" above
                        '   is now placed in the clipboard as paste content.
                        My.Computer.Clipboard.SetText(txtBuilder.ToString)
                        '
                    Case Keys.V 'Paste
                        'We currently do not support pasting into the LVW!
                    Case Keys.X 'Cut/Delete
                        '*****************************************************************
                        'We currently do not support Cut/Deleting to or from the LVW!
                    Case Keys.A 'Select All
                        e.Handled = True
                        For intItemsCount = 0 To lvDiskFamilies.Items.Count - 1
                            ' We use a traditional "For Next" control structure since all items are being checked.
                            lvDiskFamilies.Items(intItemsCount).Selected = True
                        Next
                End Select
            End If
        Catch exceptError
            GoTo errorHandler
        End Try

        Exit Sub

errorHandler:
        ' the cleanup (if any) code still needs to run to clean up after the error.
        If strExceptionMessage <> "" Then
            MsgBox("Error in procedure : lvwDiskInfo_KeyDown" & vbCrLf & strExceptionMessage, MsgBoxStyle.Exclamation, "lvwDiskInfo_KeyDown")
        ElseIf Err.Description <> "" Then
            MsgBox("Error in procedure : lvwDiskInfo_KeyDown" & vbCrLf & Err.Description, MsgBoxStyle.Exclamation, "lvwDiskInfo_KeyDown")
        ElseIf exceptError.Message <> "" Then
            MsgBox("Error in procedure : lvwDiskInfo_KeyDown" & vbCrLf & _
                   "This routine got an error. The message returned is:" & vbCrLf & _
                   exceptError.Message, MsgBoxStyle.Exclamation, "lvwDiskInfo_KeyDown")
        Else
            MsgBox("Error in procedure : lvwDiskInfo_KeyDown" & vbCrLf, MsgBoxStyle.Exclamation, "lvwDiskInfo_KeyDown")
        End If
        Exit Sub
    End Sub
#End Region

    Private Sub lvwDiskInfo_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lvDiskFamilies.SelectedIndexChanged
    End Sub

    Private Sub btnAdjustCols_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ListViewSizeColumns(lvDiskFamilies)
    End Sub

    Private Sub cmbOperator_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbOperator.SelectedIndexChanged
        ' Remembers whether the second value box is shown, so it is hidden only when moving away
        ' from BETWEEN or NOT BETWEEN.
        Static bolTwoValueOperator As Boolean 'does current operator require two values?
        If cmbOperator.Text.ToUpper = "BETWEEN" Or cmbOperator.Text.ToUpper = "NOT BETWEEN" Then
            bolTwoValueOperator = True
            lblValue2.Visible = True
            txtValue2.Visible = True
        ElseIf bolTwoValueOperator Then
            lblValue2.Visible = False
            txtValue2.Visible = False
            bolTwoValueOperator = False
        End If
    End Sub

    ''' <summary>
    ''' Sizes the columns by the checked radio button. With none checked, the user is prompted and
    ''' widths are left unchanged.
    ''' </summary>
    Private Sub btnAdjustColWidths_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdjustColWidths.Click
        Dim exceptError As Exception
        Dim strExceptionMessage As String = ""
        Dim ColFormattingXMLstring As String
        Dim listviewitem As ListViewItem
        '
        Try
            lvDiskFamilies.SuspendLayout()
            '
            If rdoAlgorithm.Checked Then
                SizeColumnsByAlgorithm(lvDiskFamilies)
            ElseIf rdoColDataTextSize.Checked Then
                SizeColumnsToParameter(lvDiskFamilies, ColWidthSizeToData)
            ElseIf rdoHeadingTextSize.Checked Then
                SizeColumnsToParameter(lvDiskFamilies, ColWidthSizeToHeading)
            Else
                MsgBox("Please make a selection")
            End If

            lvDiskFamilies.ResumeLayout()
        Catch exceptError
            GoTo errorHandler
        End Try
        Exit Sub
errorHandler:
        ' the cleanup (if any) code still needs to run to clean up after the error.
        If strExceptionMessage <> "" Then
            MsgBox("Error in procedure : btnAdjustColWidths_Click" & vbCrLf & strExceptionMessage, MsgBoxStyle.Exclamation, "btnAdjustColWidths_Click")
        ElseIf Err.Description <> "" Then
            MsgBox("Error in procedure : btnAdjustColWidths_Click" & vbCrLf & Err.Description, MsgBoxStyle.Exclamation, "btnAdjustColWidths_Click")
        ElseIf exceptError.Message <> "" Then
            MsgBox("Error in procedure : btnAdjustColWidths_Click" & vbCrLf & _
                   "This routine got an error. The message returned is:" & vbCrLf & _
                   exceptError.Message, MsgBoxStyle.Exclamation, "btnAdjustColWidths_Click")
        Else
            MsgBox("Error in procedure : btnAdjustColWidths_Click" & vbCrLf, MsgBoxStyle.Exclamation, "btnAdjustColWidths_Click")
        End If
    End Sub

    Private Sub btnAutoUpdate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAutoUpdate.Click
        Dim exceptError As Exception
        Dim strExceptionMessage As String = ""

        Try
            ' This only flips the setting the periodic update reads; no refresh is started here.
            If myAppAndUserInfo.UpdateDiskStatistics Then
                myAppAndUserInfo.UpdateDiskStatistics = False
                btnAutoUpdate.BackColor = Color.Tomato
                btnAutoUpdate.Text = "Disk Info A&utoUpdate" & vbCrLf & "OFF"
            Else
                myAppAndUserInfo.UpdateDiskStatistics = True
                btnAutoUpdate.BackColor = Color.PaleGreen
                ' The interval is read at click time, so the text shows the current setting.
                btnAutoUpdate.Text = "A&utoUpdate ON" & vbCrLf & "Interval = " & myAppAndUserInfo.DiskInfoRequestInterval.ToString & " secs."

            End If
        Catch exceptError
            GoTo errorHandler
        End Try

        Exit Sub
errorHandler:
        ' the cleanup (if any) code still needs to run to clean up after the error.
        If strExceptionMessage <> "" Then
            MsgBox("Error in procedure : btnAutoUpdate_Click" & vbCrLf & strExceptionMessage, MsgBoxStyle.Exclamation, "btnAutoUpdate_Click")
        ElseIf Err.Description <> "" Then
            MsgBox("Error in procedure : btnAutoUpdate_Click" & vbCrLf & Err.Description, MsgBoxStyle.Exclamation, "btnAutoUpdate_Click")
        ElseIf exceptError.Message <> "" Then
            MsgBox("Error in procedure : btnAutoUpdate_Click" & vbCrLf & _
                   "This routine got an error. The message returned is:" & vbCrLf & _
                   exceptError.Message, MsgBoxStyle.Exclamation, "btnAutoUpdate_Click")
        Else
            MsgBox("Error in procedure : btnAutoUpdate_Click" & vbCrLf, MsgBoxStyle.Exclamation, "btnAutoUpdate_Click")
        End If
    End Sub

    Private Sub lvDiskFamilies_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lvDiskFamilies.SelectedIndexChanged

    End Sub

    Private Sub chkFilterNumericAsText_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkFilterNumericAsText.CheckedChanged
        Dim exceptError As Exception
        Dim strExceptionMessage As String = ""
        Dim ColFormattingXMLstring As String
        Dim listviewitem As ListViewItem
        '*******************************************
        ' Assist user by changing the Filter Boxes to the appropriate group box when "User" indicates the desire
        ' to NOT treat Numeric columns as "text" for filtering
        '*******************************************
        Try
            ' Only -1 counts as "no column" here, while btnFilter_Click rejects any negative
            ' column.
            If clsDiskFamilyLVitemComparer.Column = -1 Then Exit Sub ' Ignore this alteration of the "Numeric as Text" checkbox IF NO Column is selected

            ' The switch applies only to numeric columns; text columns always use the wildcard
            ' filter.
            If "DIC".Contains(HostDataDiskAttrFormats(DiskAttrsHostDataIndices(clsDiskFamilyLVitemComparer.Column)).Format) Then
                If chkFilterNumericAsText.Checked Then
                    ListViewFilter_Change(FilterType.TextFilter, clsDiskFamilyLVitemComparer.Column)
                Else
                    ListViewFilter_Change(FilterType.NumericFilter, clsDiskFamilyLVitemComparer.Column)
                End If
            End If
        Catch exceptError
            strExceptionMessage = exceptError.Message
            GoTo errorHandler
        End Try
        Exit Sub
        '
errorHandler:
        ' the cleanup (if any) code still needs to run to clean up after the error.
        If strExceptionMessage <> "" Then
            MsgBox("Error in procedure : chkFilterNumericAsText_CheckedChanged" & vbCrLf & strExceptionMessage, MsgBoxStyle.Exclamation, "chkFilterNumericAsText_CheckedChanged")
        ElseIf Err.Description <> "" Then
            MsgBox("Error in procedure : chkFilterNumericAsText_CheckedChanged" & vbCrLf & Err.Description, MsgBoxStyle.Exclamation, "chkFilterNumericAsText_CheckedChanged")
        ElseIf exceptError.Message <> "" Then
            MsgBox("Error in procedure : chkFilterNumericAsText_CheckedChanged" & vbCrLf & _
                   "This routine got an error. The message returned is:" & vbCrLf & _
                   exceptError.Message, MsgBoxStyle.Exclamation, "chkFilterNumericAsText_CheckedChanged")
        Else
            MsgBox("Error in procedure : chkFilterNumericAsText_CheckedChanged" & vbCrLf, MsgBoxStyle.Exclamation, "chkFilterNumericAsText_CheckedChanged")
        End If

    End Sub

    Private Sub btnFilter_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFilter.Click
        On Error GoTo errorHandler
        Dim strExceptionMessage As String = ""
        '
        If clsDiskFamilyLVitemComparer.Column < 0 Then
            MsgBox("Please select a column to filter on first")
            Exit Sub
        End If

        lvDiskFamilies.SuspendLayout()

        ' The list is rebuilt from DiskFamilyInfoDict before filtering, so each filter applies to
        ' the full data set rather than to rows left by an earlier filter.
        lvDiskFamilies.Items.Clear()
        AddFamilyDictToListView(lvDiskFamilies, _
                                HostDataDiskAttrFormats, _
                                HostDataDiskAttrFomatsCount, _
                                DiskFamilyInfoDict, _
                                chkIncludeOnlyThresholdViolations.Checked)

        'Filter on the column not the control
        If clsDiskFamilyLVitemComparer.Numeric And Not chkFilterNumericAsText.Checked Then
            ' The filter kind follows the Numeric flag from the last header click combined with
            ' the current checkbox state. The operator is passed upper-cased, and txtValue2 is
            ' passed even while it is hidden.
            ListViewFilterNumericCol(lvDiskFamilies, _
                                     clsDiskFamilyLVitemComparer.Column, _
                                     cmbOperator.Text.ToUpper, _
                                     txtValue1.Text, _
                                     txtValue2.Text, _
                                     rdoIncludeMatches.Checked)
        Else
            ' The wildcard text is used as typed, so a sample chosen without removing its
            ' "__:Help" commentary is matched literally.
            ListViewFilterTextCol(lvDiskFamilies, _
                                  clsDiskFamilyLVitemComparer.Column, _
                                  cmbWCstring.Text, _
                                  rdoIncludeMatches.Checked)
        End If

        ComboBoxManageList(cmbWCstring, myAppAndUserInfo.WCstringsMaxCount)

        lvDiskFamilies.ResumeLayout()
        Exit Sub
errorHandler:
        ' the cleanup (if any) code still needs to run to clean up after the error.
        If strExceptionMessage <> "" Then
            MsgBox("Error in procedure : btnFilter_Click" & vbCrLf & strExceptionMessage, MsgBoxStyle.Exclamation, "btnFilter_Click")
        ElseIf Err.Description <> "" Then
            MsgBox("Error in procedure : btnFilter_Click" & vbCrLf & Err.Description, MsgBoxStyle.Exclamation, "btnFilter_Click")
        Else
            MsgBox("Error in procedure : btnFilter_Click" & vbCrLf, MsgBoxStyle.Exclamation, "btnFilter_Click")
        End If
    End Sub

End Class
