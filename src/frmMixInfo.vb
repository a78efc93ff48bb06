' Shows mix entries in a list view, lets the user pick a column to filter on, sorts by that
' column, and filters rows by a numeric or a text test on it. Rows come from
' MixAndDiskInfoRequestHandler, which receives the shared PythonDictionary, the list view and the
' per-column format array on every fetch. The comparer is the state the handlers share: it holds
' the chosen column, whether that column is numeric, and the sort order. The first click on a
' header only picks the filter column, and a repeat click on it sorts. Each fetch or filter ends
' in MixInfoUpdateForm, which refreshes the count label.
Imports IronPython
Imports IronPython.Hosting
Imports IronPython.Runtime
Public Class frmMixInfo

    ''' <summary>
    ''' Chosen by the include/exclude radio buttons and passed to the filter routines as a Boolean,
    ''' True meaning FilterIn.
    ''' </summary>
    Public Enum FilterActions
        FilterIn
        FilterOut
    End Enum

    ''' <summary>
    ''' Picks which filter group box ListViewFilter_Change shows.
    ''' </summary>
    Public Enum FilterType
        NumericFilter
        TextFilter
    End Enum

    Private FilterAction As FilterActions

    ''' <summary>
    ''' Handed to MixAndDiskInfoRequestHandler on every fetch; the form itself never reads it.
    ''' </summary>
    Private MixPythonDict As PythonDictionary = New PythonDictionary
    ''' <summary>
    ''' Set as the list view's sorter in Load. Column, Numeric and SortingOrder are set by the
    ''' header-click and checkbox handlers and read by btnFilter_Click.
    ''' </summary>
    Private clsMixInfoLvwItemComparer As clsListViewItemComparer = New clsListViewItemComparer

    ''' <summary>
    ''' Format codes indexed by column number, for columns 0 to 100, passed to the request handler.
    ''' A column counts as numeric when its code is contained in "DIC", so "D", "I" or "C" select
    ''' the numeric filter.
    ''' </summary>
    Private strMixInfoColFmts(100) As String
    ''' <summary>
    ''' Passed along with each request; nothing else in this form reads or sets it.
    ''' </summary>
    Private bolMixCtrlInitDone As Boolean

    ''' <summary>
    ''' Both group boxes sit at the same spot (Load moves the numeric one there), so showing one and
    ''' hiding the other swaps the filter panel. The numeric branch also copies the header text into
    ''' txtNumericColName.
    ''' </summary>
    Public Sub ListViewFilter_Change(ByVal GrpBoxType As FilterType, ByVal ColNum As Integer)
        Dim ex As Exception
        Dim strError As String = ""
        Try
            If GrpBoxType = FilterType.NumericFilter Then
                grpFilterTextCols.Visible = False
                grpFilterNumericCols.Visible = True
                txtNumericColName.Text = lvwMixInfo.Columns.Item(ColNum).Text
                grpFilterNumericCols.Text = "Numeric Filter on Col: " & lvwMixInfo.Columns.Item(ColNum).Text

            Else
                grpFilterTextCols.Visible = True
                grpFilterNumericCols.Visible = False
                grpFilterTextCols.Text = "Text Filter on Col: " & lvwMixInfo.Columns.Item(ColNum).Text
            End If
        Catch ex
            ' Storing the message makes the handler below report it through the first branch.
            strError = ex.Message
            GoTo ErrorHandler
        End Try
        Exit Sub
ErrorHandler:
        ' Every handler in this form reports the first non-empty of strError, Err.Description and
        ' ex.Message, naming the procedure in the title.
        If Not strError = "" Then
            Call MsgBox("Error in procedure : ListViewFilter_Change" & vbCrLf & strError, MsgBoxStyle.OkOnly Or MsgBoxStyle.Exclamation, "ListViewFilter_Change")
        ElseIf Not Err.Description = "" Then
            Call MsgBox("Error in procedure : ListViewFilter_Change" & vbCrLf & Err.Description, MsgBoxStyle.OkOnly Or MsgBoxStyle.Exclamation, "ListViewFilter_Change")
        ElseIf Not ex.Message = "" Then
            Call MsgBox("Error in procedure : ListViewFilter_Change" & vbCrLf & "This routine got an error. The message returned is:" & vbCrLf & ex.Message, MsgBoxStyle.OkOnly Or MsgBoxStyle.Exclamation, "ListViewFilter_Change")
        Else
            Call MsgBox("Error in procedure : ListViewFilter_Change" & vbCrLf, MsgBoxStyle.OkOnly Or MsgBoxStyle.Exclamation, "ListViewFilter_Change")
        End If
    End Sub

    Private Sub GetMixInfo()   ' Sets lblMixCount.Text as well as bulding the list of tasks running.
        Dim ex As Exception
        Dim strError As String = ""
        Try
            Dim bolSingleRequest As Boolean
            ' True marks a plain refresh; btnFilter_Click passes False when it fetches before
            ' filtering.
            bolSingleRequest = True
            MixAndDiskInfoRequestHandler(bolSingleRequest, MixPythonDict, lvwMixInfo, strMixInfoColFmts, bolMixCtrlInitDone, True)
            ' Updates the count label as soon as the list view holds the new rows.
            MixInfoUpdateForm()
            Dim bolForceError As Boolean = False
            If bolForceError Then
                Throw New System.ApplicationException(" ""GetMixInfo"" error.")
            End If
        Catch ex
            GoTo ErrorHandler
        End Try
        Exit Sub
ErrorHandler:
        If Not strError = "" Then
            Call MsgBox("Error in procedure : GetMixInfo" & vbCrLf & strError, MsgBoxStyle.OkOnly Or MsgBoxStyle.Exclamation, "GetMixInfo")
        ElseIf Not Err.Description = "" Then
            Call MsgBox("Error in procedure : GetMixInfo" & vbCrLf & Err.Description, MsgBoxStyle.OkOnly Or MsgBoxStyle.Exclamation, "GetMixInfo")
        ElseIf Not ex.Message = "" Then
            Call MsgBox("Error in procedure : GetMixInfo" & vbCrLf & "This routine got an error. The message returned is:" & vbCrLf & ex.Message, MsgBoxStyle.OkOnly Or MsgBoxStyle.Exclamation, "GetMixInfo")
        Else
            Call MsgBox("Error in procedure : GetMixInfo" & vbCrLf, MsgBoxStyle.OkOnly Or MsgBoxStyle.Exclamation, "GetMixInfo")
        End If
    End Sub

    Public Sub MixInfoUpdateForm()
        Dim ex As Exception
        Dim strError As String = ""
        Try

            ' The label is rebuilt on each call, so an earlier " (Truncated)" suffix never piles
            ' up. For example: "Mix Count : 250 @ 03:04:05 PM".
            lblMixCount.Text = "Mix Count : " & lvwMixInfo.Items.Count & " @ " & Now.ToString("hh:mm:ss tt")

            ' A row count exactly equal to the configured fetch limit is taken to mean the fetch
            ' was cut short. Any other count turns the label black again.
            If lvwMixInfo.Items.Count = myAppAndUserInfo.MixInfoNumEntriesToGet Then
                lblMixCount.Text &= " (Truncated)"
                lblMixCount.ForeColor = Color.Red
                ' This Static local belongs to the form instance, so the warning dialog shows at
                ' most once for each form, even though Load reaches this method twice.
                Static FlagSent As Boolean
                If Not FlagSent Then
                    FlagSent = True
                    ' frmPseudoMsgBox reads its text from Tag. The part before pmbSeparator is
                    ' "GetMixInfo" and the part after it is the message body.
                    strError = "GetMixInfo" & frmPseudoMsgBox.pmbSeparator & _
                               "Error in procedure : GetMixInfo" & vbCrLf & "The number of Mix entries displayed may not be complete." & vbCrLf & _
                               " You have reached the limit of the ""MixInfoNumEntriesToGet"" (" & lvwMixInfo.Items.Count.ToString & ")" & vbCrLf & _
                               "parameter. You might want to increase its value" & vbCrLf & _
                               "in your INI file."
                    frmPseudoMsgBox.Tag = strError
                    frmPseudoMsgBox.ShowDialog()
                End If
            Else
                lblMixCount.ForeColor = Color.Black
            End If

        Catch ex
            strError = ex.Message
            GoTo ErrorHandler
        End Try
        Exit Sub
ErrorHandler:
        If Not strError = "" Then
            Call MsgBox("Error in procedure : MixInfoUpdateForm" & vbCrLf & strError, MsgBoxStyle.OkOnly Or MsgBoxStyle.Exclamation, "MixInfoUpdateForm")
        ElseIf Not Err.Description = "" Then
            Call MsgBox("Error in procedure : MixInfoUpdateForm" & vbCrLf & Err.Description, MsgBoxStyle.OkOnly Or MsgBoxStyle.Exclamation, "MixInfoUpdateForm")
        ElseIf Not ex.Message = "" Then
            Call MsgBox("Error in procedure : MixInfoUpdateForm" & vbCrLf & "This routine got an error. The message returned is:" & vbCrLf & ex.Message, MsgBoxStyle.OkOnly Or MsgBoxStyle.Exclamation, "MixInfoUpdateForm")
        Else
            Call MsgBox("Error in procedure : MixInfoUpdateForm" & vbCrLf, MsgBoxStyle.OkOnly Or MsgBoxStyle.Exclamation, "MixInfoUpdateForm")
        End If
    End Sub


    Private Sub frmMixInfo_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        On Error GoTo ErrorHandler
        Dim strError As String
        ' Index 0 requires each combo to have at least one item by the time the form loads.
        cmbWCstring.SelectedIndex = 0
        cmbOperator.SelectedIndex = 0
        rdoIncludeMatches.Checked = True
        FilterAction = FilterActions.FilterIn

        ' Stacks the numeric group on top of the text group, so ListViewFilter_Change only has to
        ' toggle Visible.
        grpFilterNumericCols.Location = New Point(grpFilterTextCols.Location.X, grpFilterTextCols.Location.Y)
        grpFilterNumericCols.BringToFront()


        ' Setting Checked here raises chkIncludeSuppressedEntries_CheckedChanged, which writes the
        ' same value back and mirrors it to frmProcUtil.
        chkIncludeSuppressedEntries.Checked = myAppAndUserInfo.IncludeSuppressedEntries
        optCPUrate.Checked = myAppAndUserInfo.CollectMixCPUrate

        FilterAction = FilterActions.FilterIn
        BackColor = myAppAndUserInfo.DefaultBackGndColor
        cmbWCstring.SelectedIndex = 0
        With Me.lvwMixInfo
            ' Anchoring all four sides makes the list view grow and shrink with the form.
            .Anchor = CType( _
            AnchorStyles.Top Or AnchorStyles.Bottom Or _
            AnchorStyles.Left Or AnchorStyles.Right, _
            AnchorStyles)
            lvwMixInfo.ListViewItemSorter = clsMixInfoLvwItemComparer
            lvwMixInfo.FullRowSelect = True
        End With

        ' GetMixInfo already calls MixInfoUpdateForm, so the label is refreshed twice on load.
        Call GetMixInfo()
        Call MixInfoUpdateForm()


        Exit Sub
ErrorHandler:
        If Not strError = "" Then
            Call MsgBox("Error in procedure : frmMixInfo_Load" & vbCrLf & strError, MsgBoxStyle.OkOnly Or MsgBoxStyle.Exclamation, "frmMixInfo_Load")
        ElseIf Not Err.Description = "" Then
            Call MsgBox("Error in procedure : frmMixInfo_Load" & vbCrLf & Err.Description, MsgBoxStyle.OkOnly Or MsgBoxStyle.Exclamation, "frmMixInfo_Load")
        Else
            Call MsgBox("Error in procedure : frmMixInfo_Load" & vbCrLf, MsgBoxStyle.OkOnly Or MsgBoxStyle.Exclamation, "frmMixInfo_Load")
        End If
    End Sub

    ''' <summary>
    ''' A header click on a column different from the last filter column only selects it for
    ''' filtering and returns without sorting. The next click on the same column sorts it. For
    ''' example: click column 3 to select it, click it again to sort ascending, click a third time
    ''' to sort descending.
    ''' </summary>
    Private Sub lvwMixInfo_ColumnClick(ByVal sender As Object, ByVal e As ColumnClickEventArgs) Handles lvwMixInfo.ColumnClick
        On Error GoTo ErrorHandler
        Dim strError As String
        ' Static locals persist per form instance: LastIndexSelection is the column currently
        ' sorted and marked, LastSelectedIndexCol is the filter column. They start at 0 and -1, so
        ' the first click of any column always takes the selection branch.
        Static LastIndexSelection As Integer = 0
        Static LastSelectedIndexCol As Integer = -1

        ' Once Numeric is set here, btnFilter_Click and chkFilterNumericAsText_CheckedChanged rely
        ' on it and on Column.
        If LastSelectedIndexCol <> e.Column Then

            ' User clicked new column
            LastSelectedIndexCol = e.Column
            clsMixInfoLvwItemComparer.Column = e.Column
            ' Values as 12m34.56 must go as string since wildcard filters treat as numeric,
            '   and so would return nonmatch.
            clsMixInfoLvwItemComparer.Numeric = "DIC".Contains(strMixInfoColFmts(e.Column))

            ' A numeric column still gets the text filter while "filter numeric as text" is
            ' checked.
            If clsMixInfoLvwItemComparer.Numeric And Not chkFilterNumericAsText.Checked Then
                Call ListViewFilter_Change(FilterType.NumericFilter, e.Column)
            Else
                Call ListViewFilter_Change(FilterType.TextFilter, e.Column)  ' Means this is a text column
            End If

            Exit Sub
        End If
        ' 
        ' Column didn't change. 
        '
        If e.Column <> LastIndexSelection Then

            ' User clicked new column, so it starts w/ ascending order.
            lvwMixInfo.Columns.Item(LastIndexSelection).ImageIndex = -1
            LastIndexSelection = e.Column
            clsMixInfoLvwItemComparer.SortingOrder = SortOrder.Ascending

        Else
            ' User clicked same column, so reverse sort order.
            If clsMixInfoLvwItemComparer.SortingOrder = SortOrder.Ascending Then
                clsMixInfoLvwItemComparer.SortingOrder = SortOrder.Descending
            Else
                clsMixInfoLvwItemComparer.SortingOrder = SortOrder.Ascending
            End If
        End If

        ' Sort!
        lvwMixInfo.Sort()

        ' Set the column with the new sort order.
        If clsMixInfoLvwItemComparer.SortingOrder = SortOrder.Ascending Then
            ' Image 0 marks ascending and image 1 marks descending. These index the images
            ' available to the header.
            lvwMixInfo.Columns(e.Column).ImageIndex = 0
        Else
            lvwMixInfo.Columns(e.Column).ImageIndex = 1
        End If

        Exit Sub
ErrorHandler:
        If Not strError = "" Then
            Call MsgBox("Error in procedure : lvwMixInfo_ColumnClick" & vbCrLf & strError, MsgBoxStyle.OkOnly Or MsgBoxStyle.Exclamation, "lvwMixInfo_ColumnClick")
        ElseIf Not Err.Description = "" Then
            Call MsgBox("Error in procedure : lvwMixInfo_ColumnClick" & vbCrLf & Err.Description, MsgBoxStyle.OkOnly Or MsgBoxStyle.Exclamation, "lvwMixInfo_ColumnClick")
        Else
            Call MsgBox("Error in procedure : lvwMixInfo_ColumnClick" & vbCrLf, MsgBoxStyle.OkOnly Or MsgBoxStyle.Exclamation, "lvwMixInfo_ColumnClick")
        End If
    End Sub

    Private Sub btnGetMixInfo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGetMixInfo.Click
        Dim ex As Exception
        Dim strError As String = ""
        Try
            Call GetMixInfo()
        Catch ex
            GoTo ErrorHandler
        End Try
        Exit Sub
ErrorHandler:
        If Not strError = "" Then
            Call MsgBox("Error in procedure : btnGetMixInfo_Click" & vbCrLf & strError, MsgBoxStyle.OkOnly Or MsgBoxStyle.Exclamation, "btnGetMixInfo_Click")
        ElseIf Not Err.Description = "" Then
            Call MsgBox("Error in procedure : btnGetMixInfo_Click" & vbCrLf & Err.Description, MsgBoxStyle.OkOnly Or MsgBoxStyle.Exclamation, "btnGetMixInfo_Click")
        ElseIf Not ex.Message = "" Then
            Call MsgBox("Error in procedure : btnGetMixInfo_Click" & vbCrLf & "This routine got an error. The message returned is:" & vbCrLf & ex.Message, MsgBoxStyle.OkOnly Or MsgBoxStyle.Exclamation, "btnGetMixInfo_Click")
        Else
            Call MsgBox("Error in procedure : btnGetMixInfo_Click" & vbCrLf, MsgBoxStyle.OkOnly Or MsgBoxStyle.Exclamation, "btnGetMixInfo_Click")
        End If
    End Sub

    Private Sub btnFilter_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnFilter.Click
        On Error GoTo ErrorHandler
        Dim strError As String = ""

        ' A negative Column means no header has been clicked yet, so there is nothing to filter
        ' on.
        If clsMixInfoLvwItemComparer.Column < 0 Then
            MsgBox("Please select a column to filter on first")
            Exit Sub
        End If

        ' Layout is suspended while rows are refetched and filtered, and it is resumed only on the
        ' success path.
        Me.lvwMixInfo.SuspendLayout()
        Dim bolSingleRequest As Boolean
        bolSingleRequest = False
        ' Passes False for bolSingleRequest, unlike GetMixInfo, so data is fetched again before
        ' the filter is applied to the list view.
        MixAndDiskInfoRequestHandler(bolSingleRequest, MixPythonDict, lvwMixInfo, strMixInfoColFmts, bolMixCtrlInitDone, True)
        ' Uses the same numeric test as the header-click handler. The operator is upper-cased, and
        ' txtValue2 only matters for BETWEEN and NOT BETWEEN, where it is visible.
        If clsMixInfoLvwItemComparer.Numeric And Not chkFilterNumericAsText.Checked Then
            Call ListViewFilterNumericCol(Me.lvwMixInfo, clsMixInfoLvwItemComparer.Column, Me.cmbOperator.Text.ToUpper, txtValue1.Text, txtValue2.Text, Me.FilterAction = FilterActions.FilterIn)
        Else
            Call ListViewFilterTextCol(Me.lvwMixInfo, clsMixInfoLvwItemComparer.Column, cmbWCstring.Text, Me.FilterAction = FilterActions.FilterIn)
        End If
        ' Refreshes the count label to the number of rows left after filtering.
        MixInfoUpdateForm()
        ' Passes the wildcard combo and its configured maximum count to ComboBoxManageList after
        ' each filter run.
        ComboBoxManageList(cmbWCstring, myAppAndUserInfo.WCstringsMaxCount)
        Me.lvwMixInfo.ResumeLayout()

        Exit Sub
ErrorHandler:
        If Not strError = "" Then
            Call MsgBox("Error in procedure : btnFilter_Click" & vbCrLf & strError, MsgBoxStyle.OkOnly Or MsgBoxStyle.Exclamation, "btnFilter_Click")
        ElseIf Not Err.Description = "" Then
            Call MsgBox("Error in procedure : btnFilter_Click" & vbCrLf & Err.Description, MsgBoxStyle.OkOnly Or MsgBoxStyle.Exclamation, "btnFilter_Click")
        Else
            Call MsgBox("Error in procedure : btnFilter_Click" & vbCrLf, MsgBoxStyle.OkOnly Or MsgBoxStyle.Exclamation, "btnFilter_Click")
        End If
    End Sub

    Private Sub lvwMixInfo_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles lvwMixInfo.KeyDown

        Dim sb As New System.Text.StringBuilder
        Dim ex As Exception
        Dim strError As String = ""
        Try
            ' Only Ctrl+C and Ctrl+A do anything and mark the key handled. Ctrl+V and Ctrl+X fall
            ' through untouched.
            If e.Control Then  ' Control key was also down.
                Select Case e.KeyCode
                    Case Keys.C
                        e.Handled = True
                        ' The clipboard text is tab-separated: one header line, then one line per
                        ' selected row, with a tab after every cell and CRLF ending each line. For
                        ' example, 3 columns and 2 selected rows give 3 lines of 3 cells each.
                        For i As Integer = 0 To Me.lvwMixInfo.Columns.Count - 1
                            sb.Append(Me.lvwMixInfo.Columns(i).Text)
                            sb.Append(ControlChars.Tab)
                        Next i
                        sb.Append(ControlChars.CrLf)
                        For j As Integer = 0 To lvwMixInfo.Items.Count - 1
                            If lvwMixInfo.Items(j).Selected Then
                                For i As Integer = 0 To Me.lvwMixInfo.Columns.Count - 1
                                    ' Reads one subitem per header, so each row must have at least
                                    ' as many subitems as the list view has columns.
                                    sb.Append(lvwMixInfo.Items(j).SubItems(i).Text)
                                    sb.Append(ControlChars.Tab)
                                Next i
                                sb.Append(ControlChars.CrLf)
                            End If
                        Next j
                        ' The header line is copied even when no row is selected.
                        My.Computer.Clipboard.SetText(sb.ToString)

                    Case Keys.V

                    Case Keys.X

                    Case Keys.A
                        e.Handled = True
                        ' Selects every row currently in the list view, including only what
                        ' survived the last filter.
                        For i As Integer = 0 To lvwMixInfo.Items.Count - 1
                            lvwMixInfo.Items(i).Selected = True
                        Next

                End Select
            End If

            Dim bolForceError As Boolean = False
            If bolForceError Then
                Throw New System.ApplicationException(" ""lvwMixInfo_KeyDown"" error.")
            End If

        Catch ex
            GoTo ErrorHandler
        End Try
        Exit Sub
ErrorHandler:
        If Not strError = "" Then
            Call MsgBox("Error in procedure : lvwMixInfo_KeyDown" & vbCrLf & strError, MsgBoxStyle.OkOnly Or MsgBoxStyle.Exclamation, "lvwMixInfo_KeyDown")
        ElseIf Not Err.Description = "" Then
            Call MsgBox("Error in procedure : lvwMixInfo_KeyDown" & vbCrLf & Err.Description, MsgBoxStyle.OkOnly Or MsgBoxStyle.Exclamation, "lvwMixInfo_KeyDown")
        ElseIf Not ex.Message = "" Then
            Call MsgBox("Error in procedure : lvwMixInfo_KeyDown" & vbCrLf & "This routine got an error. The message returned is:" & vbCrLf & ex.Message, MsgBoxStyle.OkOnly Or MsgBoxStyle.Exclamation, "lvwMixInfo_KeyDown")
        Else
            Call MsgBox("Error in procedure : lvwMixInfo_KeyDown" & vbCrLf, MsgBoxStyle.OkOnly Or MsgBoxStyle.Exclamation, "lvwMixInfo_KeyDown")
        End If
    End Sub


    Private Sub cmbOperator_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbOperator.SelectedIndexChanged
        ' Per-instance flag recording whether the second value box is showing, so the hide step
        ' runs once when the operator leaves a BETWEEN form.
        Static bolShowSecondTextBox As Boolean
        ' The comparison is on upper-cased text, so the operator matches in any case.
        If cmbOperator.Text.ToUpper = "BETWEEN" Or cmbOperator.Text.ToUpper = "NOT BETWEEN" Then
            bolShowSecondTextBox = True
            lblValue2.Visible = True
            txtValue2.Visible = True

        ElseIf bolShowSecondTextBox Then
            lblValue2.Visible = False
            txtValue2.Visible = False
            bolShowSecondTextBox = False
        End If

    End Sub

    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

    Private Sub chkIncludeSuppressedEntries_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkIncludeSuppressedEntries.CheckedChanged
        ' Keeps the shared setting and frmProcUtil's matching checkbox in step with this one.
        myAppAndUserInfo.IncludeSuppressedEntries = chkIncludeSuppressedEntries.Checked
        frmProcUtil.chkIncludeSuppressedEntries.Checked = myAppAndUserInfo.IncludeSuppressedEntries
    End Sub

    Private Sub rdoIncludeMatches_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdoIncludeMatches.CheckedChanged
        ' Only this radio is handled. Checking the other radio unchecks this one, which lands in
        ' the Else branch and selects FilterOut.
        If rdoIncludeMatches.Checked Then
            Me.FilterAction = FilterActions.FilterIn
        Else
            Me.FilterAction = FilterActions.FilterOut
        End If
    End Sub

    Private Sub chkFilterNumericAsText_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkFilterNumericAsText.CheckedChanged
        Dim ex As Exception
        Dim strError As String = ""

        Try
            ' Does nothing until a filter column has been chosen by a header click.
            If clsMixInfoLvwItemComparer.Column = -1 Then Exit Sub
            ' Text-format columns always use the text filter, so only columns whose code is in
            ' "DIC" swap panels when this box changes.
            If "DIC".Contains(strMixInfoColFmts(clsMixInfoLvwItemComparer.Column)) Then
                If chkFilterNumericAsText.Checked Then
                    Call ListViewFilter_Change(FilterType.TextFilter, clsMixInfoLvwItemComparer.Column)
                Else
                    Call ListViewFilter_Change(FilterType.NumericFilter, clsMixInfoLvwItemComparer.Column)
                End If
            End If
        Catch ex
            strError = ex.Message
            GoTo ErrorHandler
        End Try
        Exit Sub
ErrorHandler:
        If Not strError = "" Then
            Call MsgBox("Error in procedure : chkFilterNumericAsText_CheckedChanged" & vbCrLf & strError, MsgBoxStyle.OkOnly Or MsgBoxStyle.Exclamation, "chkFilterNumericAsText_CheckedChanged")
        ElseIf Not Err.Description = "" Then
            Call MsgBox("Error in procedure : chkFilterNumericAsText_CheckedChanged" & vbCrLf & Err.Description, MsgBoxStyle.OkOnly Or MsgBoxStyle.Exclamation, "chkFilterNumericAsText_CheckedChanged")
        ElseIf Not ex.Message = "" Then
            Call MsgBox("Error in procedure : chkFilterNumericAsText_CheckedChanged" & vbCrLf & "This routine got an error. The message returned is:" & vbCrLf & ex.Message, MsgBoxStyle.OkOnly Or MsgBoxStyle.Exclamation, "chkFilterNumericAsText_CheckedChanged")
        Else
            Call MsgBox("Error in procedure : chkFilterNumericAsText_CheckedChanged" & vbCrLf, MsgBoxStyle.OkOnly Or MsgBoxStyle.Exclamation, "chkFilterNumericAsText_CheckedChanged")
        End If
    End Sub

End Class
