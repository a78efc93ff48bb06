''' <summary>
''' Helpers for WinForms ListView controls: a comparer that orders rows by one column as text or
''' decimal, two filters that remove rows in place by a wildcard or numeric test, a row builder that
''' formats values by per-column codes, a column auto-sizer, and a handler that builds a mix or disk
''' parameter record, fetches host data into a Python dictionary and passes mix data to the list
''' view filler. The filters test whatever rows are currently in the control, so each filter narrows
''' the result of the one before. Every routine except the comparer catches its own errors and shows
''' them in a dialog rather than raising them to the caller.
''' </summary>
Module mdlListViewControlHelper

    ''' <summary>
    ''' This class is used to sort a listview based on the click of a column header
    ''' </summary>
    ''' <remarks></remarks>
    Public Class clsListViewItemComparer
        Implements IComparer
        ''' <summary>
        ''' Column -1 means no sort column has been chosen, and Compare then reports every pair as
        ''' equal.
        ''' </summary>
        Public Property Column As Integer = -1
        Public Property SortingOrder As SortOrder = SortOrder.Ascending
        Public Property Numeric As Boolean = False

        ''' <summary>
        ''' Returns a negative, zero or positive value as x sorts before, with or after y, and
        ''' Descending simply negates the ascending result. Column must be a valid subitem index on
        ''' every row, because an out-of-range index is not caught here and the exception reaches
        ''' the sort.
        ''' </summary>
        Public Function Compare(ByVal x As Object, ByVal y As Object) As Integer Implements IComparer.Compare
            Dim Item1 As System.Windows.Forms.ListViewItem
            Dim Item2 As System.Windows.Forms.ListViewItem
            Dim dec1, dec2 As Decimal


            Item1 = CType(x, ListViewItem)
            Item2 = CType(y, ListViewItem)
            If Me.Column < 0 Then
                Return 0
            End If
            If Me.Numeric Then
                ' A cell that Decimal.Parse cannot read counts as 0, so the sort does not fail on
                ' text; for example "abc" against "-1" compares 0 with -1 and places "abc" after
                ' "-1" when ascending.
                Try
                    dec1 = Decimal.Parse(Item1.SubItems(Column).Text)
                Catch ex As Exception
                    dec1 = 0
                End Try

                Try
                    dec2 = Decimal.Parse(Item2.SubItems(Column).Text)
                Catch ex As Exception
                    dec2 = 0
                End Try
                If Me.SortingOrder = Windows.Forms.SortOrder.Descending Then
                    Return -Decimal.Compare(dec1, dec2)
                Else
                    Return Decimal.Compare(dec1, dec2)
                End If

            Else
                Dim s1, s2 As String
                s1 = Item1.SubItems(Column).Text
                s2 = Item2.SubItems(Column).Text
                ' String.Compare is culture-aware and case-sensitive here, so numbers held as text
                ' order by character, e.g. "10" before "9".
                If Me.SortingOrder = Windows.Forms.SortOrder.Descending Then
                    Return -String.Compare(s1, s2)
                Else
                    Return String.Compare(s1, s2)
                End If
            End If


        End Function

    End Class

    ''' <summary>
    ''' Removes rows in place by testing one column against a VB Like pattern. Both cell and pattern
    ''' are upper-cased first, so matching ignores case: pattern "ab*" becomes "AB*" and matches a
    ''' cell "Abc". With bolFilterIn True only matching rows stay; with False the matching rows are
    ''' removed.
    ''' </summary>
    Public Sub ListViewFilterTextCol(ByVal lvw As ListView, ByVal Col As Integer, ByVal WildcardString As String, ByVal bolFilterIn As Boolean)

        'This sub is probably fatally flawed because it ALWAYS gets the values on the existing listview.
        'If a user applies filters once after the listview is populated, then changes one of them but not all, things will work as expected.
        'However if the user changes all of them then the user will NOT see entries that were excluded from the list view previously

        On Error GoTo Err_out
        Dim errLoc As String

        WildcardString = WildcardString.ToUpper
        Dim curval As String

        Dim o As ListViewItem
        ' A copy of the rows is walked, since rows are removed on the way.
        For Each o In lvw.Items.Cast(Of ListViewItem).ToList()
            ' Column 0 is the item's own Text and higher indexes read a subitem, which must exist
            ' on every row.
            Select Case Col
                Case 0
                    curval = o.Text.ToUpper
                Case Else
                    curval = o.SubItems(Col).Text.ToUpper
            End Select
            If curval Like WildcardString Then
                If bolFilterIn Then

                Else
                    o.Remove()
                End If

            Else  'no match
                If bolFilterIn Then
                    o.Remove()
                End If
            End If
        Next

        Exit Sub
' Any failure lands here and is shown in a message box; nothing is raised to the caller, and rows
' removed before the failure stay removed.
Err_out:
        If errLoc <> "" Then
            MsgBox("Error in procedure : ListViewFilterCol" & vbCrLf & errLoc, MsgBoxStyle.Exclamation, "ListViewFilterCol")
        ElseIf Err.Description <> "" Then
            MsgBox("Error in procedure : ListViewFilterCol" & vbCrLf & Err.Description, MsgBoxStyle.Exclamation, "ListViewFilterCol")
        Else
            MsgBox("Error in procedure : ListViewFilterCol" & vbCrLf, MsgBoxStyle.Exclamation, "ListViewFilterCol")
        End If

    End Sub

    ''' <summary>
    ''' Keeps or removes rows by comparing one column, read as Decimal, with Value1, and also with
    ''' Value2 for the BETWEEN forms. Returns True when an error was reported and False when the
    ''' filter ran to the end.
    ''' </summary>
    Public Function ListViewFilterNumericCol(ByVal lvw As ListView, ByVal Col As Integer, ByVal CompareOp As String, ByVal Value1 As String, ByVal Value2 As String, ByVal bolFilterIn As Boolean) As Boolean
        'CompareOp must be one of these:  =,<>,<,<=,>,>=,"ALL","BETWEEN","NOT BETWEEN"
        Dim errString As String = "Unitilized"
        Dim bolErr As Boolean

        Dim compval As Decimal
        Dim compval2 As Decimal

        Try
            ' ALL skips parsing the bounds, but each row's cell is still converted below, so a
            ' non-numeric cell still produces an error.
            If CompareOp = "ALL" Then
            Else
                Try
                    compval = CDec(Value1)
                Catch ex As Exception
                    errString = "The compare value, """ & Value1 & """, could not be converted to a Decimal Number."
                    Throw New ApplicationException(errString)
                End Try
                If CompareOp.Contains("BETWEEN") Then

                    Try
                        compval2 = CDec(Value2)
                    Catch ex As Exception
                        errString = "The second compare value, """ & Value2 & """, could not be converted to a Decimal Number."
                        Throw New ApplicationException(errString)
                    End Try
                    ' The bounds may arrive in either order: Value1 "10" and Value2 "5" become the
                    ' range 5 to 10 after this swap.
                    If compval2 < compval Then
                        Dim x As Decimal
                        x = compval
                        compval = compval2
                        compval2 = x
                    End If
                End If
            End If
            Dim o As ListViewItem

            Dim itemval As Decimal
            ' idx counts rows from 1 in the order walked and is used only in the error text.
            Dim idx As Integer = 1
            ' A copy of the rows is walked, since rows are removed on the way.
            For Each o In lvw.Items.Cast(Of ListViewItem).ToList()
                Try
                    ' CDec follows the current culture's number format; a row that cannot be
                    ' converted stops the walk, and rows already removed stay out of the control.
                    itemval = CDec(o.SubItems(Col).Text)
                Catch ex As Exception
                    errString = "The Item : """ & o.SubItems(Col).Text & """ in row " & idx & "could not be converted to a Decimal Number."
                    Throw New ApplicationException(errString)
                End Try
                Dim bolIsMatch As Boolean = False
                Select Case CompareOp
                    Case "="
                        If itemval = compval Then bolIsMatch = True
                    Case "<>"
                        If itemval <> compval Then bolIsMatch = True
                    Case ">"
                        If itemval > compval Then bolIsMatch = True
                    Case ">="
                        If itemval >= compval Then bolIsMatch = True
                    Case "<"
                        If itemval < compval Then bolIsMatch = True
                    Case "<="
                        If itemval <= compval Then bolIsMatch = True
                    Case "ALL"
                        bolIsMatch = True
                    ' BETWEEN is inclusive at both ends, so with the range 5 to 10 the values 5
                    ' and 10 both match; NOT BETWEEN inverts that result.
                    Case "BETWEEN", "NOT BETWEEN"
                        If compval <= itemval And itemval <= compval2 Then bolIsMatch = True
                        If CompareOp = "NOT BETWEEN" Then bolIsMatch = Not bolIsMatch
                    ' An unknown operator is only detected when the first row is tested, so on an
                    ' empty list the function returns without an error.
                    Case Else
                        errString = "Unrecognized Operator :" & CompareOp
                        Throw New ApplicationException(errString)

                End Select
                If bolIsMatch Then
                    If bolFilterIn Then
                    Else
                        o.Remove()
                    End If
                Else
                    If bolFilterIn Then
                        o.Remove()
                    End If
                End If
                idx += 1
            Next
        Catch ex As Exception
            bolErr = True
            errString = ex.Message
        End Try


        If bolErr Then
            If errString <> "" Then
                MsgBox("Error in procedure : ListViewFilterNumericCol" & vbCrLf & errString, MsgBoxStyle.Exclamation, "ListViewFilterNumericCol")
            ElseIf Err.Description <> "" Then
                MsgBox("Error in procedure : ListViewFilterNumericCol" & vbCrLf & Err.Description, MsgBoxStyle.Exclamation, "ListViewFilterNumericCol")
            Else
                MsgBox("Error in procedure : ListViewFilterNumericCol" & vbCrLf, MsgBoxStyle.Exclamation, "ListViewFilterNumericCol")
            End If
        End If

        Return bolErr

    End Function

    ''' <summary>
    ''' Builds one row from Column_Value, formatting each value by the code at the same index in
    ''' ColumnFormats, which must therefore have at least as many entries. The first value becomes
    ''' the item text and the rest become its subitems in order.
    ''' </summary>
    Public Sub ListViewMakeRow(ByVal lvw As ListView, ByVal ColumnFormats() As String, ByVal ParamArray Column_Value() As String)

        'This version takes a paramArray Column_Value arg. After the first 2 column Values can be added, 
        'No change is necessary to this procedure if columns are added to the list View control.

        'Ensure that the ParamArray has the values in the same order as the list view items in design view

        On Error GoTo Err_out
        Dim errLoc As String
        ' The placeholder item is replaced when index 0 is reached; if Column_Value is empty the
        ' loop never runs and a row reading "Initializing" is added.
        Dim lstItem As ListViewItem = New ListViewItem("Initializing")
        Dim tmpVal As String

        Dim i As Integer
        For i = Column_Value.GetLowerBound(0) To Column_Value.GetUpperBound(0)
            tmpVal = Column_Value(i)
            Select Case ColumnFormats(i)
                Case "I"
                    tmpVal = tmpVal.Substring(0, Len(tmpVal) - 3)
                Case "C"
                    Dim dec As Decimal
                    ' Format C parses the value and redisplays it with group separators and no
                    ' decimals, so "1234567.8" shows as "1,234,568" in a culture that groups with
                    ' commas.
                    dec = Decimal.Parse(tmpVal)
                    tmpVal = dec.ToString("n0")
                ' D and T values pass through unchanged, and A turns the marker "_NULL_" into a
                ' single space.
                Case "D", "T"
                Case "A"
                    If tmpVal = "_NULL_" Then tmpVal = " "
                Case Else
                    ' The message is stored in errLoc so that the handler below shows it in place
                    ' of the generic exception text.
                    errLoc = """" & ColumnFormats(i) & """ is an unrecognized Format for Column " & i + 1 & ". The format in ColumnFormats is :" & vbCrLf & vbTab & ColumnFormats(i)
                    Throw New ArgumentException(errLoc)
            End Select
            Select Case i
                Case 0
                    lstItem = New ListViewItem(tmpVal)
                Case Else
                    'Populate the rest of the columns following the first
                    lstItem.SubItems.Add(tmpVal)
            End Select
        Next

        lvw.Items.AddRange(New ListViewItem() {lstItem})

        Exit Sub
Err_out:
        If errLoc <> "" Then
            MsgBox("Error in procedure : ListViewMakeRow" & vbCrLf & errLoc, MsgBoxStyle.Exclamation, "ListViewMakeRow")
        ElseIf Err.Description <> "" Then
            MsgBox("Error in procedure : ListViewMakeRow" & vbCrLf & Err.Description, MsgBoxStyle.Exclamation, "ListViewMakeRow")
        Else
            MsgBox("Error in procedure : ListViewMakeRow" & vbCrLf, MsgBoxStyle.Exclamation, "ListViewMakeRow")
        End If


    End Sub


    ''' <summary>
    ''' Auto-sizes each column except the last, where a width of -2 asks the control to fit the
    ''' column to its header and contents. With fewer than two columns the loop does not run.
    ''' </summary>
    Public Sub ListViewSizeColumns(ByVal lvw As ListView)

        On Error GoTo Err_out
        Dim errLoc As String = ""
        Dim i As Integer

        'The last column is not set, as it has been seen to disappear from the list view when it is set to size to content
        '  even if the Listview "ApperanceLastColumnFillsRemaining" is ON (True)
        For i = 0 To lvw.Columns.Count - 2
            lvw.Columns(i).Width = -2
        Next

        Exit Sub
Err_out:
        If errLoc <> "" Then
            MsgBox("Error in procedure : ListViewSizeColumns" & vbCrLf & errLoc, MsgBoxStyle.Exclamation, "ListViewSizeColumns")
        ElseIf Err.Description <> "" Then
            MsgBox("Error in procedure : ListViewSizeColumns" & vbCrLf & Err.Description, MsgBoxStyle.Exclamation, "ListViewSizeColumns")
        Else
            MsgBox("Error in procedure : ListViewSizeColumns" & vbCrLf, MsgBoxStyle.Exclamation, "ListViewSizeColumns")
        End If
    End Sub
    ''' <summary>
    ''' Builds a parameter record for a mix or disk request, optionally fetches fresh host data into
    ''' Dict, then fills the list view from it for mix requests. With GetNewData False the current
    ''' contents of Dict are used again. Any failure is shown in a dialog rather than raised.
    ''' </summary>
    Public Sub MixAndDiskInfoRequestHandler(ByVal GetNewData As Boolean, ByRef Dict As IronPython.Runtime.PythonDictionary, ByVal ListViewCtrl As ListView, ByVal ColumnFormats() As String, ByRef bolListViewInitDone As Boolean, ByVal bolMixRequest As Boolean)

        On Error GoTo Err_Out
        ' Static, so this flag is shared by every call for the life of the process: only the first
        ' mix request asks for a header record, and all later ones send NOHEADERREC.
        Static bolSendHeaderRec As Boolean = True
        Static bolUpdatedStatsInitial As Boolean = True

        Dim bolUpdatedStats As Boolean
        Dim ParmRec As String

        If bolMixRequest Then

            ' Example: on a later call with total processing time selected, sorting unchecked and
            ' suppressed entries included, the record reads "MIX NOHEADERREC PROCTIME AA
            ' OBSERVATIONCOUNT " followed by the entry count.
            ParmRec = "MIX "

            If bolSendHeaderRec Then
                ParmRec &= "HEADERREC "
                bolSendHeaderRec = False
            Else
                ParmRec &= "NOHEADERREC "
            End If

            If frmMixInfo.optTotalProcTime.Checked Then
                ParmRec &= "PROCTIME "
            Else
                ParmRec &= "CPURATE "
            End If

            If frmMixInfo.chkSortOnProcTime.Checked Then
                ParmRec &= "SORT "
            End If

            If myAppAndUserInfo.IncludeSuppressedEntries Then
                ParmRec &= "AA "
            End If

            ParmRec &= "OBSERVATIONCOUNT " & myAppAndUserInfo.MixInfoNumEntriesToGet

        Else
            ParmRec = "DISKS"
            ParmRec &= " NOHEADERREC "
            ParmRec &= "UPDATEUNITSTATS "

        End If

        Dim errstring As String
        If GetNewData Then
            Dim strErrOffset As String
            Dim bolAPIError As Boolean

            Dim APIErrParm As String = ""
            'this momentarily disables the timer in case "MixAndDiskInfo" takes longer than the timer interval to complete
            frmMainR1.tmrGetData.Enabled = False
            ' MixAndDiskInfo returns True when the host rejected the record, and it puts the error
            ' details into APIErrParm.
            bolAPIError = MixAndDiskInfo(ParmRec, APIErrParm)
            frmMainR1.tmrGetData.Enabled = True

            If bolAPIError Then
                Dim srchfor As String = "MixOptionsError"
                errstring = "Call to ""MixAndDiskInfo"" Failed because the Host Program found a" & vbCrLf & _
                            "token it did not expect in the Following Parameter Record:" & vbCrLf & vbCrLf & _
                            ParmRec & vbCrLf
                strErrOffset = APIErrParm
                ' The error parameter is expected to hold "MixOptionsError" followed by a number,
                ' and the text after that token is trimmed and parsed. For an offset of 12 the
                ' message gets 12 spaces and an asterisk, marking a position under the parameter
                ' record printed above.
                Dim idx As Integer = strErrOffset.IndexOf(srchfor)
                If idx >= 0 Then
                    Dim copylen As Integer = (strErrOffset.Length - (idx + srchfor.Length))
                    strErrOffset = strErrOffset.Substring(strErrOffset.Length - copylen, copylen)
                    strErrOffset = Trim(strErrOffset)
                    Dim errnum As Integer
                    If Integer.TryParse(strErrOffset, errnum) Then
                        errstring = errstring & New String(" "c, errnum) & "*"
                    Else
                        errstring = errstring & "But the error offset returned here : " & vbCrLf & vbTab & APIErrParm & vbCrLf & " was not an integer."
                    End If

                Else
                    errstring = errstring & "But the error parameter returned did not contain the string """ & srchfor & """"
                End If
                GoTo Err_Out
            End If
            ' A True return from the retrieval is treated as failure.
            If MixAndDiskInfoRetrieveDict(ParmRec, Dict) Then
                errstring = "Call to ""MixAndDiskInfoRetrieveDict"" Failed"
                GoTo Err_Out

            End If
        End If

        ' An empty dictionary sets the message and falls through to Err_Out, since only the
        ' non-empty branch returns.
        If Dict.Count <= 0 Then
            ' CInt(True) is -1 in VB, so for a mix request the first Substring length is 3 and the
            ' second 0, giving "MIX"; for a disk request the lengths are 0 and 5, giving "DISKS".
            errstring = "The ""Dictionary"" containing the " & _
                        "MIX".Substring(0, 3 * (CInt(bolMixRequest) * -1)) & "DISKS".Substring(0, 5 * CInt(Not bolMixRequest) * -1) & _
                        " info returned from the Host does not contain any entries."
        Else
            If bolMixRequest Then
                Call MixInfoFillListView(Dict, ListViewCtrl, ColumnFormats, bolListViewInitDone)
            Else
            End If
            Return
        End If
Err_Out:

        ' errstring starts as Nothing, which VB treats as equal to "", so a runtime error that set
        ' no message skips this branch and shows Err.Description instead. The pseudo message box
        ' receives its title and text through Tag, joined by its separator.
        If errstring <> "" Then
            errstring = "MixAndDiskInfoRequestHandler" & frmPseudoMsgBox.pmbSeparator & _
                        "Error in procedure : MixAndDiskInfoRequestHandler" & vbCrLf & errstring
            frmPseudoMsgBox.Tag = errstring
            frmPseudoMsgBox.ShowDialog()
        ElseIf Err.Description <> "" Then
            MsgBox("Error in procedure : MixAndDiskInfoRequestHandler" & vbCrLf & Err.Description, MsgBoxStyle.Exclamation, "MixAndDiskInfoRequestHandler")
        Else
            MsgBox("Error in procedure : MixAndDiskInfoRequestHandler" & vbCrLf, MsgBoxStyle.Exclamation, "MixAndDiskInfoRequestHandler")
        End If
    End Sub

End Module
