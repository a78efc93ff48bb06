Option Strict On
Option Explicit On
Imports System.Text

Partial Public Class frmDiskUnit
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Chooses which filter group box ListViewFilter_Change shows.
    ''' </summary>
    Public Enum FilterType
        NumericFilter = 0
        TextFilter = 1
    End Enum

    ''' <summary>
    ''' Shows one filter box, hides the other, and titles the visible box with the column heading.
    ''' ColNum must be a valid column index, or the error ends in the message box.
    ''' </summary>
    Sub ListViewFilter_Change(ByVal GrpBoxType As FilterType, ByVal ColNum As Integer)
        Dim ex As Exception
        Dim ErrString As String = ""
        Try

            If GrpBoxType = FilterType.NumericFilter Then
                grpFilterTextCols.Visible = False
                grpFilterNumericCols.Visible = True
                txtNumericColName.Text = lvDiskUnits.Columns.Item(ColNum).Text
                grpFilterNumericCols.Text = "Numeric Filter on Col: " & lvDiskUnits.Columns.Item(ColNum).Text
            Else
                grpFilterTextCols.Visible = True
                grpFilterNumericCols.Visible = False
                grpFilterTextCols.Text = "Text Filter on Col: " & lvDiskUnits.Columns.Item(ColNum).Text
            End If
            ' The success path leaves here, so the messages below run only after an exception.
            Exit Sub
        Catch ex
            ErrString = ex.Message
        End Try

        If ErrString <> "" Then
            MsgBox("Error in procedure : ListViewFilter_Change" & vbCrLf & ErrString, MsgBoxStyle.Exclamation, "ListViewFilter_Change")
        ElseIf Err.Description <> "" Then
            MsgBox("Error in procedure : ListViewFilter_Change" & vbCrLf & Err.Description, MsgBoxStyle.Exclamation, "ListViewFilter_Change")
        ElseIf ex.Message <> "" Then
            MsgBox("Error in procedure : ListViewFilter_Change" & vbCrLf & "This routine got an error. The message returned is:" & vbCrLf & ex.Message, MsgBoxStyle.Exclamation, "ListViewFilter_Change")
        Else
            MsgBox("Error in procedure : ListViewFilter_Change" & vbCrLf, MsgBoxStyle.Exclamation, "ListViewFilter_Change")
        End If
        Exit Sub
    End Sub


    ''' <summary>
    ''' Only counts calls in a Static counter kept for this form instance. Any error is raised again
    ''' as an ApplicationException that carries Err.Description.
    ''' </summary>
    Public Sub LoadNewGraphForDiskUnitForm()
        On Error GoTo RoutineEr
        Static iTimesCalled As Integer = 0
        iTimesCalled += 1
        Exit Sub

RoutineEr:
        Throw New ApplicationException("Exception Occured in ""LoadNewGraphForDiskUnitForm"": " & Err.Description)

    End Sub
    ''' <summary>
    ''' Passed to MixAndDiskInfoRequestHandler and then read by BuildUnitInfoFromPythonDict on every
    ''' refresh.
    ''' </summary>
    Public DiskPythonDict As New IronPython.Runtime.PythonDictionary
    Dim clsDiskUnitsLVitemComparer As New clsListViewItemComparer
    ''' <summary>
    ''' Holds two elements, indices 0 and 1.
    ''' </summary>
    Public strDummyDiskInfoColFmts(1) As String
    Private Sub btnGetDiskInfo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGetDiskInfo.Click
        UpdateDiskInfo(True)
    End Sub 'btnGetDiskInfo_Click

    ''' <summary>
    ''' Returns True on failure and False on success. The success path leaves through Exit Function
    ''' with the default False, so callers read a True result as an error.
    ''' </summary>
    Function UpdateDiskInfo(ByVal UpdateLVcontrol As Boolean) As Boolean
        'Build an empty UnitInfoDict
        'Get the disk Info From C code torespond with the Unit Info Dict
        'Parse the Unit info dict to build the Unit Info Dict
        'Update the Listview with the unit info dict
        Dim ErrString As String = ""
        ' The request handler gets a ListView that is never shown. lvDiskUnits is refilled only
        ' below, and only when UpdateLVcontrol is True.
        Dim TmpLV As New ListView
        Try
            Call MixAndDiskInfoRequestHandler(True, DiskPythonDict, TmpLV, strDummyDiskInfoColFmts, True, False)
            ' A True result means failure. Exit Try then skips the list refresh and goes to the
            ' error message.
            If BuildUnitInfoFromPythonDict(DiskPythonDict, HostDataDiskAttrFormats) Then
                ErrString = " ""BuildUnitInfoFromPythonDict"" returned an error code"
                Exit Try
            End If
            If UpdateLVcontrol Then
                ' Layout is suspended so that clearing and refilling the list does not relayout on
                ' every added row.
                lvDiskUnits.SuspendLayout()
                lvDiskUnits.Items.Clear()
                AddUnitDictToListView(lvDiskUnits, HostDataDiskAttrFormats, HostDataDiskAttrFomatsCount, DiskUnitInfoDict, chkIncludeOnlyThresholdViolations.Checked)
                lvDiskUnits.ResumeLayout()
            End If
            Exit Function
        Catch ex As Exception
            ErrString = ex.Message
        End Try
        ' Only reached after an error, so True is returned.
        UpdateDiskInfo = True
        If ErrString <> "" Then
            MsgBox("Error in procedure : UpdateDiskInfo" & vbCrLf & ErrString, MsgBoxStyle.Exclamation, "UpdateDiskInfo")
        ElseIf Err.Description <> "" Then
            MsgBox("Error in procedure : UpdateDiskInfo" & vbCrLf & Err.Description, MsgBoxStyle.Exclamation, "UpdateDiskInfo")
        Else
            MsgBox("Error in procedure : UpdateDiskInfo" & vbCrLf, MsgBoxStyle.Exclamation, "UpdateDiskInfo")
        End If
    End Function
    Private Sub frmDiskUtil_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        On Error GoTo RoutineEr
        Dim ErrString As String = ""
        Me.BackColor = myAppAndUserInfo.DefaultBackGndColor
        ' Index 0 selects "*" in the wildcard list and "ALL" in the operator list.
        cmbWCstring.SelectedIndex = 0
        cmbOperator.SelectedIndex = 0
        ' The numeric filter box sits on top of the text filter box. Only one is visible at a
        ' time, and ListViewFilter_Change decides which.
        grpFilterNumericCols.Location = New Point(grpFilterTextCols.Location.X, grpFilterTextCols.Location.Y)
        grpFilterNumericCols.BringToFront()
        With lvDiskUnits
            ' This comparer object is shared between sorting and filtering. Its Column is the
            ' column the filter acts on, and its Numeric flag picks the filter type.
            .ListViewItemSorter = clsDiskUnitsLVitemComparer
            .FullRowSelect = True
            ' Bottom is added here, so the list also grows in height when the form is resized.
            .Anchor = AnchorStyles.Top Or AnchorStyles.Bottom Or AnchorStyles.Left Or AnchorStyles.Right
            .ShowItemToolTips = True
            .FullRowSelect = True
        End With
        ' DiskUtilizationInitialization returns True on failure. That empty branch falls through
        ' to RoutineEr, which stops the main timer and reports the error.
        If DiskUtilizationInitialization() Then 'initializes disk unit formats and shows their labels on the Form
        ElseIf UpdateDiskInfo(False) Then
            ErrString = """UpdateDiskInfo"" returned an error"
        Else
            lvDiskUnits.SuspendLayout()
            lvDiskUnits.Items.Clear()
            AddUnitDictToListView(lvDiskUnits, HostDataDiskAttrFormats, HostDataDiskAttrFomatsCount, DiskUnitInfoDict, chkIncludeOnlyThresholdViolations.Checked)
            SizeColumnsByAlgorithm(lvDiskUnits)
            lvDiskUnits.ResumeLayout()
            If myAppAndUserInfo.UpdateDiskStatistics Then
                btnAutoUpdate.BackColor = Color.PaleGreen
                btnAutoUpdate.Text = "A&utoUpdate ON" & vbCrLf & "Interval = " & myAppAndUserInfo.DiskInfoRequestInterval.ToString & " secs."
            Else
                btnAutoUpdate.BackColor = Color.Tomato
                btnAutoUpdate.Text = "Disk Info A&utoUpdate" & vbCrLf & "OFF"
            End If
            Exit Sub 'Normal Exit
        End If

' This is reached by a raised error or by falling out of a failed step above. In both cases the
' main data timer is stopped before the message is shown.
RoutineEr:
        frmMainR1.tmrGetData.Enabled = False 'This is the Main Timer Loop
        bolDisableTmrGetData = True
        frmMainR1.tmrOneTime.Enabled = True 'Gives the Main Timer loop a chance to exit
        If ErrString <> "" Then
            MsgBox("Error in procedure : frmDiskUtil_Load" & vbCrLf & ErrString, MsgBoxStyle.Exclamation, "frmDiskUtil_Load")
        ElseIf Err.Description <> "" Then
            MsgBox("Error in procedure : frmDiskUtil_Load" & vbCrLf & Err.Description, MsgBoxStyle.Exclamation, "frmDiskUtil_Load")
        Else
            MsgBox("Error in procedure : frmDiskUtil_Load" & vbCrLf, MsgBoxStyle.Exclamation, "frmDiskUtil_Load")
        End If
        Exit Sub

    End Sub


    ''' <summary>
    ''' The first click on a header only picks that column for filtering and shows the matching
    ''' filter box, without sorting. A second click in a row on the same header sorts it. For
    ''' example, click column 2 to filter, click it again to sort ascending, and click once more to
    ''' sort descending. Clicking column 3 then only selects it for filtering, and the current sort
    ''' stays.
    ''' </summary>
    Private Sub lvwDiskInfo_ColumnClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles lvDiskUnits.ColumnClick
        'The first time this routine is called SortColumn Index is initialized to 0
        'and aglorithm works fine on the 1st column. The Second time this routine is called the SortingOrder and 
        'colSortIndex Variables will be left over from the previous run. In this case they must be Explicity reinitialized
        'If they are special case of same column clicked twice. Solution: set second column to -1, tell user to select another column to sort on
        'The algorithm will select a new sorting column, but in doing so, it will erase the sort ascending descending info. The next time
        'the user clicks on the column heading it will again select that column as the sort column
        'The next time the same column is selected it will sort in descending order which is not what a naive user would expect who
        'wanted to deselect then reselect a column to sort on. This toggle effect, while a Neat trick in and of itself is downright
        'confusing or bewildering to a naive user.
        '
        'NOTE: clsDiskUnitsLVitemComparer is the variable holding the ListViewItemComparer Object.
        'Check SortColumn to see if the same sort column is being re-clicked
        'change Sort order if it is. Otherwise over-ride the Comparer property value for "SortingOrder" which is left over
        'from the previous sort to do it
        'NOTE If SortingOlumn is changed the Sorting order set is out of date. Solution: the default SortingOlumn = -1 
        'I got it out of date, now have to pull it back or Update Sorting order to Ascending
        On Error GoTo RoutineEr
        ' These Static values keep the last clicked and last sorted columns between clicks on this
        ' form.
        Static SortColumn As Integer = 0
        Static LastSortColumn As Integer = -1

        Dim ErrString As String

        'When a New column is clicked, e.column is the selected column, and the last sort column is clicked
        'When same column is clicked again, e.column will equal the last sort column
        'Toggle the sort direction when re-clicking the same column
        If LastSortColumn <> e.Column Then
            LastSortColumn = e.Column


            'Get Col index
            clsDiskUnitsLVitemComparer.Column = e.Column
            'determine if col is numeric then set numeric property appropriately
            'D, I and C formats are the only numeric fields,
            '   but if CheckFilterNumericAsText is clicked, allow text filters

            clsDiskUnitsLVitemComparer.Numeric = "DIC".Contains(HostDataDiskAttrFormats(DiskAttrsHostDataIndices(LastSortColumn)).Format)

            If clsDiskUnitsLVitemComparer.Numeric And chkFilterNumericAsText.Checked = False Then 'No Text filters on Numeric Columns
                ListViewFilter_Change(FilterType.NumericFilter, e.Column)
            Else
                ListViewFilter_Change(FilterType.TextFilter, e.Column)
            End If
            ' Leaving here is what keeps a newly picked column from being sorted on its first
            ' click.
            Exit Sub
        End If
        'Determine sort order for this sort
        If e.Column <> SortColumn Then
            'User has just selected a different col to sort on
            'so remove the sort arrow from the old col and reset the sort asc/desc property
            lvDiskUnits.Columns.Item(SortColumn).ImageIndex = -1
            ' The arrow is removed from the old sort column, and a newly sorted column always
            ' starts ascending.
            SortColumn = e.Column
            clsDiskUnitsLVitemComparer.SortingOrder = Windows.Forms.SortOrder.Ascending
        Else 'User re-clicked the same column header twice - now reverse the col sort order
            'NOTE When this program is run the first time SortColumn = 0 . Default starting colin LV is 0
            Select Case clsDiskUnitsLVitemComparer.SortingOrder
                Case System.Windows.Forms.SortOrder.Ascending
                    clsDiskUnitsLVitemComparer.SortingOrder = System.Windows.Forms.SortOrder.Descending
                ' Any order other than Ascending, including None, switches to Ascending.
                Case Else
                    clsDiskUnitsLVitemComparer.SortingOrder = System.Windows.Forms.SortOrder.Ascending
            End Select
        End If
        lvDiskUnits.Sort()

        If clsDiskUnitsLVitemComparer.SortingOrder = Windows.Forms.SortOrder.Ascending Then
            ' Image 0 is PageUp.bmp, shown for ascending. Image 1 is PageDown.bmp, shown for
            ' descending.
            lvDiskUnits.Columns(e.Column).ImageIndex = 0
        Else
            lvDiskUnits.Columns(e.Column).ImageIndex = 1
        End If
        Exit Sub

RoutineEr:
        If ErrString <> "" Then
            MsgBox("Error in procedure : lvwDiskInfo_ColumnClick" & vbCrLf & ErrString, MsgBoxStyle.Exclamation, "lvwDiskInfo_ColumnClick")
        ElseIf Err.Description <> "" Then
            MsgBox("Error in procedure : lvwDiskInfo_ColumnClick" & vbCrLf & Err.Description, MsgBoxStyle.Exclamation, "lvwDiskInfo_ColumnClick")
        Else
            MsgBox("Error in procedure : lvwDiskInfo_ColumnClick" & vbCrLf, MsgBoxStyle.Exclamation, "lvwDiskInfo_ColumnClick")
        End If
    End Sub

    ''' <summary>
    ''' Ctrl+C copies the header row and every selected row as tab-separated text. Each field,
    ''' including the last, is followed by a tab, and each line ends with CRLF. For example, headers
    ''' Name and Rate give "Name&lt;TAB&gt;Rate&lt;TAB&gt;&lt;CRLF&gt;". Ctrl+V and Ctrl+X are not
    ''' marked handled, so default key processing still runs.
    ''' </summary>
    Private Sub lvwDiskInfo_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles lvDiskUnits.KeyDown
        Dim stbDiskInfoText As StringBuilder = New StringBuilder
        Dim ex As Exception
        Dim ErrString As String = ""
        Dim i As Integer, j As Integer, k As Integer
        Try
            If e.Control Then
                Select Case e.KeyCode
                    Case Keys.C
                        e.Handled = True
                        'Copy content of all selected items to Clipboard
                        For i = 0 To lvDiskUnits.Columns.Count - 1
                            stbDiskInfoText.Append(lvDiskUnits.Columns(i).Text)
                            stbDiskInfoText.Append(vbTab)
                        Next
                        stbDiskInfoText.Append(vbCrLf)

                        For i = 0 To lvDiskUnits.Items.Count - 1
                            If lvDiskUnits.Items(i).Selected Then
                                For j = 0 To lvDiskUnits.Columns.Count - 1
                                    ' Each selected item needs as many subitems as there are
                                    ' columns. A shorter item raises an error, which ends in the
                                    ' message box.
                                    stbDiskInfoText.Append(lvDiskUnits.Items(i).SubItems(j).Text)
                                    stbDiskInfoText.Append(vbTab)
                                Next

                                stbDiskInfoText.Append(vbCrLf)
                            End If
                        Next

                        ' The header line always makes the text non-empty, and Clipboard.SetText
                        ' rejects empty text.
                        My.Computer.Clipboard.SetText(stbDiskInfoText.ToString())

                    Case Keys.V
                        'Do Nothing
                    Case Keys.X
                        'Do Nothing
                    Case Keys.A
                        ' Every item is selected, including rows already selected.
                        e.Handled = True
                        'Select All
                        For k = 0 To lvDiskUnits.Items.Count - 1
                            lvDiskUnits.Items(k).Selected = True
                        Next k
                End Select
            End If
            Exit Sub
        Catch ex
        End Try

        If ErrString <> "" Then
            MsgBox("Error in procedure : lvwDiskInfo_KeyDown" & vbCrLf & ErrString, MsgBoxStyle.Exclamation, "lvwDiskInfo_KeyDown")
        ElseIf Err.Description <> "" Then
            MsgBox("Error in procedure : lvwDiskInfo_KeyDown" & vbCrLf & Err.Description, MsgBoxStyle.Exclamation, "lvwDiskInfo_KeyDown")
        ElseIf ex.Message <> "" Then
            MsgBox("Error in procedure : lvwDiskInfo_KeyDown" & vbCrLf & "This routine got an error. The message returned is:" & vbCrLf & ex.Message, MsgBoxStyle.Exclamation, "lvwDiskInfo_KeyDown")
        Else
            MsgBox("Error in procedure : lvwDiskInfo_KeyDown" & vbCrLf, MsgBoxStyle.Exclamation, "lvwDiskInfo_KeyDown")
        End If
        Exit Sub
    End Sub

    Private Sub lvwDiskInfo_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles lvDiskUnits.SelectedIndexChanged
    End Sub 'lvwDiskInfo_SelectedIndexChanged

    Private Sub btnAdjustCols_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Call ListViewSizeColumns(lvDiskUnits)
    End Sub 'btnAdjustCols_Click

    ''' <summary>
    ''' The second value box is only needed for BETWEEN and NOT BETWEEN. The Static flag hides it
    ''' only when leaving one of those operators.
    ''' </summary>
    Private Sub cmbOperator_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cmbOperator.SelectedIndexChanged
        Static bolLowerBoundTextBoxVisible As Boolean
        'Context: User can select one of two Numeric Filtering methods:
        '1)either select "column compare" to constant; 2)or "one column's value between two constants"
        If cmbOperator.Text.ToUpper = "BETWEEN" Or cmbOperator.Text.ToUpper = "NOT BETWEEN" Then
            bolLowerBoundTextBoxVisible = True
            lblValue2.Visible = True
            txtValue2.Visible = True
        ElseIf bolLowerBoundTextBoxVisible Then 'else Deselect
            lblValue2.Visible = False
            txtValue2.Visible = False
            bolLowerBoundTextBoxVisible = False
        End If
    End Sub
    Private Sub btnAdjustColWidths_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdjustColWidths.Click
        Dim ex As Exception
        Dim ErrString As String = ""
        Try
            MsgBox(":V Family is not updated since it was moved to a new form", MsgBoxStyle.Critical)
            lvDiskUnits.SuspendLayout()
            If rdoAlgorithm.Checked Then
                SizeColumnsByAlgorithm(lvDiskUnits)
            ElseIf rdoColDataTextSize.Checked Then
                SizeColumnsToParameter(lvDiskUnits, -1)
            ElseIf rdoHeadingTextSize.Checked Then
                ' -1 and -2 follow the ListView column width convention: -1 fits the largest data
                ' item and -2 fits the heading text.
                SizeColumnsToParameter(lvDiskUnits, -2)
            Else
                MsgBox("Please make a selection")
            End If
            lvDiskUnits.ResumeLayout()
            Exit Sub
        Catch ex
        End Try
        If ErrString <> "" Then
            MsgBox("Error in procedure : btnAdjustColWidths_Click" & vbCrLf & ErrString, MsgBoxStyle.Exclamation, "btnAdjustColWidths_Click")
        ElseIf Err.Description <> "" Then
            MsgBox("Error in procedure : btnAdjustColWidths_Click" & vbCrLf & Err.Description, MsgBoxStyle.Exclamation, "btnAdjustColWidths_Click")
        ElseIf ex.Message <> "" Then
            MsgBox("Error in procedure : btnAdjustColWidths_Click" & vbCrLf & "This routine got an error. The message returned is:" & vbCrLf & ex.Message, MsgBoxStyle.Exclamation, "btnAdjustColWidths_Click")
        Else
            MsgBox("Error in procedure : btnAdjustColWidths_Click" & vbCrLf, MsgBoxStyle.Exclamation, "btnAdjustColWidths_Click")
        End If
        Exit Sub
    End Sub
    ''' <summary>
    ''' Toggles the automatic disk statistics update. The button colours and texts must stay the
    ''' same as the ones set in the Load handler.
    ''' </summary>
    Private Sub btnAutoUpdate_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnAutoUpdate.Click
        Dim ex As Exception
        Dim ErrString As String = ""
        Try
            If myAppAndUserInfo.UpdateDiskStatistics Then
                myAppAndUserInfo.UpdateDiskStatistics = False
                btnAutoUpdate.BackColor = Color.Tomato
                btnAutoUpdate.Text = "Disk Info A&utoUpdate" & vbCrLf & "OFF"
            Else
                myAppAndUserInfo.UpdateDiskStatistics = True
                btnAutoUpdate.BackColor = Color.PaleGreen
                btnAutoUpdate.Text = "A&utoUpdate ON" & vbCrLf & "Interval = " & myAppAndUserInfo.DiskInfoRequestInterval.ToString & " secs."
            End If
            Exit Sub
        Catch ex
        End Try
        If ErrString <> "" Then
            MsgBox("Error in procedure : btnAutoUpdate_Click" & vbCrLf & ErrString, MsgBoxStyle.Exclamation, "btnAutoUpdate_Click")
        ElseIf Err.Description <> "" Then
            MsgBox("Error in procedure : btnAutoUpdate_Click" & vbCrLf & Err.Description, MsgBoxStyle.Exclamation, "btnAutoUpdate_Click")
        ElseIf ex.Message <> "" Then
            MsgBox("Error in procedure : btnAutoUpdate_Click" & vbCrLf & "This routine got an error. The message returned is:" & vbCrLf & ex.Message, MsgBoxStyle.Exclamation, "btnAutoUpdate_Click")
        Else
            MsgBox("Error in procedure : btnAutoUpdate_Click" & vbCrLf, MsgBoxStyle.Exclamation, "btnAutoUpdate_Click")
        End If
        Exit Sub
    End Sub
    Private Sub chkFilterNumericAsText_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles chkFilterNumericAsText.CheckedChanged
        'If The User checks the CheckBox then show text filters for numeric cols
        'Otherwise show numeric filters for Numeric cols. No filters for text cols
        Dim ex As Exception
        Dim ErrString As String = ""
        Try
            ' A Column of -1 means no column has been picked, so there is no filter box to switch.
            If clsDiskUnitsLVitemComparer.Column = -1 Then Exit Sub
            If "DIC".Contains(HostDataDiskAttrFormats(DiskAttrsHostDataIndices(clsDiskUnitsLVitemComparer.Column)).Format) Then
                If chkFilterNumericAsText.Checked Then
                    ListViewFilter_Change(FilterType.TextFilter, clsDiskUnitsLVitemComparer.Column)
                Else
                    ListViewFilter_Change(FilterType.NumericFilter, clsDiskUnitsLVitemComparer.Column)
                End If
            End If
            Exit Sub
        Catch ex
            ErrString = ex.Message
        End Try
        If ErrString <> "" Then
            MsgBox("Error in procedure : chkFilterNumericAsText_CheckedChanged" & vbCrLf & ErrString, MsgBoxStyle.Exclamation, "chkFilterNumericAsText_CheckedChanged")
        ElseIf Err.Description <> "" Then
            MsgBox("Error in procedure : chkFilterNumericAsText_CheckedChanged" & vbCrLf & Err.Description, MsgBoxStyle.Exclamation, "chkFilterNumericAsText_CheckedChanged")
        ElseIf ex.Message <> "" Then
            MsgBox("Error in procedure : chkFilterNumericAsText_CheckedChanged" & vbCrLf & "This routine got an error. The message returned is:" & vbCrLf & ex.Message, MsgBoxStyle.Exclamation, "chkFilterNumericAsText_CheckedChanged")
        Else
            MsgBox("Error in procedure : chkFilterNumericAsText_CheckedChanged" & vbCrLf, MsgBoxStyle.Exclamation, "chkFilterNumericAsText_CheckedChanged")
        End If
        Exit Sub
    End Sub
    ''' <summary>
    ''' Filters never stack. The list is refilled from DiskUnitInfoDict first, so every filter
    ''' starts from the full current unit list, narrowed only by the threshold checkbox.
    ''' </summary>
    Private Sub btnFilter_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnFilter.Click
        On Error GoTo RoutineEr
        Dim ErrString As String = ""

        ' Column stays below zero until a header has been clicked, so no filter target exists
        ' before then.
        If clsDiskUnitsLVitemComparer.Column < 0 Then
            MsgBox("Please select a column to filter on first")
            Exit Sub
        End If
        lvDiskUnits.SuspendLayout()
        'Update List With Most Recent DiskUnits because Others are wiped out when initially clicking on filter button
        lvDiskUnits.Items.Clear()
        AddUnitDictToListView(lvDiskUnits, HostDataDiskAttrFormats, HostDataDiskAttrFomatsCount, DiskUnitInfoDict, chkIncludeOnlyThresholdViolations.Checked)
        ' The operator is uppercased so it matches the cmbOperator entries such as "BETWEEN".
        If clsDiskUnitsLVitemComparer.Numeric And chkFilterNumericAsText.Checked = False Then 'No Text filters on Numeric Columns
            ListViewFilterNumericCol(lvDiskUnits, clsDiskUnitsLVitemComparer.Column, cmbOperator.Text.ToUpper, txtValue1.Text, txtValue2.Text, rdoIncludeMatches.Checked)
        Else
            ListViewFilterTextCol(lvDiskUnits, clsDiskUnitsLVitemComparer.Column, cmbWCstring.Text, rdoIncludeMatches.Checked)
        End If
        ' After each filter the wildcard combo list is trimmed to at most WCstringsMaxCount
        ' entries.
        ComboBoxManageList(cmbWCstring, myAppAndUserInfo.WCstringsMaxCount)
        lvDiskUnits.ResumeLayout()
        Exit Sub
RoutineEr:
        If ErrString <> "" Then
            MsgBox("Error in procedure : btnFilter_Click" & vbCrLf & ErrString, MsgBoxStyle.Exclamation, "btnFilter_Click")
        ElseIf Err.Description <> "" Then
            MsgBox("Error in procedure : btnFilter_Click" & vbCrLf & Err.Description, MsgBoxStyle.Exclamation, "btnFilter_Click")
        Else
            MsgBox("Error in procedure : btnFilter_Click" & vbCrLf, MsgBoxStyle.Exclamation, "btnFilter_Click")
        End If
    End Sub
End Class
