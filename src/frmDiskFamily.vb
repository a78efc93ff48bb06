' Fetches disk family data, turns it into attribute formats and list view rows, and switches the
' filter panels for the chosen column. UpdateDiskInfo asks MixAndDiskInfoRequestHandler to fill
' DiskPythonDict, then BuildUnitInfoFromPythonDict converts that dictionary into
' HostDataDiskAttrFormats. It can then rebuild lvDiskFamilies from those formats and
' DiskFamilyInfoDict. The comparer field is shared with the event handlers, which set and read its
' column and numeric flags. UpdateDiskInfo must have run before any filtering, because the filter
' handlers look up column formats in HostDataDiskAttrFormats.
Option Explicit On
#Region " Imports "
#End Region

Partial Public Class frmDiskFamily

    Public DiskPythonDict As New IronPython.Runtime.PythonDictionary
    ''' <summary>
    ''' The load handler makes this the list view's sorter. The column-click handler sets Column and
    ''' Numeric on it, and the filter handlers read them back. A Column below zero means no column
    ''' has been chosen yet.
    ''' </summary>
    Private clsDiskFamilyLVitemComparer As New mdlListViewControlHelper.clsListViewItemComparer

    ''' <summary>
    ''' Shows exactly one of the two filter group boxes and titles it with the header text of column
    ''' ColNum. An out-of-range ColNum throws, which ends in the message box below.
    ''' </summary>
    Public Sub ListViewFilter_Change(ByVal GrpBoxType As FilterType, _
                                     ByVal ColNum As Integer)
        ' Switches the selected column type between Text and Numeric filters
        Dim exceptError As Exception
        Dim strExceptionMessage As String = ""
        '
        Try
            If GrpBoxType = FilterType.NumericFilter Then
                grpFilterTextCols.Visible = False
                grpFilterNumericCols.Visible = True
                ' Only the numeric panel has a separate box for the column name; the text panel
                ' shows the name only in its title.
                txtNumericColName.Text = lvDiskFamilies.Columns(ColNum).Text
                grpFilterNumericCols.Text = "Numeric Filter on Col: " & lvDiskFamilies.Columns(ColNum).Text
            Else
                grpFilterTextCols.Visible = True
                grpFilterNumericCols.Visible = False
                grpFilterTextCols.Text = "Text Filter on Col: " & lvDiskFamilies.Columns(ColNum).Text

            End If
        Catch exceptError
            strExceptionMessage = exceptError.Message
            GoTo errorHandler
        End Try
        Exit Sub
errorHandler:
        If strExceptionMessage <> "" Then
            MsgBox("Error in procedure : ListViewFilter_Change" & vbCrLf & strExceptionMessage, MsgBoxStyle.Exclamation, "ListViewFilter_Change")
        ElseIf Err.Description <> "" Then
            MsgBox("Error in procedure : ListViewFilter_Change" & vbCrLf & Err.Description, MsgBoxStyle.Exclamation, "ListViewFilter_Change")
        ElseIf exceptError.Message <> "" Then
            MsgBox("Error in procedure : ListViewFilter_Change" & vbCrLf & _
                   "This routine got an error. The message returned is:" & vbCrLf & _
                   exceptError.Message, MsgBoxStyle.Exclamation, "ListViewFilter_Change")
        Else
            MsgBox("Error in procedure : ListViewFilter_Change" & vbCrLf, MsgBoxStyle.Exclamation, "ListViewFilter_Change")
        End If
    End Sub

    ''' <summary>
    ''' Its only shown effect is to count calls in a static that keeps its value across calls.
    ''' Errors are rethrown as ApplicationException rather than shown to the user.
    ''' </summary>
    Public Sub LoadNewGraphForDiskUtilForm()
        On Error GoTo errorHandler
        Static intNumberOfGraphs As Integer = 0
        intNumberOfGraphs = intNumberOfGraphs + 1

        Exit Sub
errorHandler:
        Throw New ApplicationException("Exception Occured in ""LoadNewGraphForDiskUtilForm"": " & Err.Description)
    End Sub

    Private Sub btnGetDiskInfo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGetDiskInfo.Click
        UpdateDiskInfo(True)
    End Sub

    Public strDummyDiskInfoColFmts(1) As String

    ''' <summary>
    ''' A return of True means failure; the success path exits before any assignment, so it returns
    ''' the default False. The load handler passes False so it can fill and size the list itself.
    ''' </summary>
    Public Function UpdateDiskInfo(ByVal UpdateLVcontrol As Boolean) As Boolean
        ' gets Disk Family Information; returns True when an error occurred
        Dim DummyDiskstatLV As New ListView
        Dim RetVal As Integer
        Dim blnMixAndDiskInfoRequestFailure As Boolean
        Dim blnHostDataRequestFailure As Boolean
        Dim strExceptionMessage As String = ""
        Try
            blnMixAndDiskInfoRequestFailure = False
            'Send Request by calling "MixAndDiskInfoRequestHandler"
            MixAndDiskInfoRequestHandler(True, DiskPythonDict, DummyDiskstatLV, strDummyDiskInfoColFmts, True, False)

            '"BuildUnitInfoFromPythonDict" will take the data from "DiskPythonDict" and extract it into an array of structures
            blnHostDataRequestFailure = BuildUnitInfoFromPythonDict(DiskPythonDict, HostDataDiskAttrFormats)
            ' BuildUnitInfoFromPythonDict uses the same convention, where True signals an error.
            If blnHostDataRequestFailure Then
                strExceptionMessage = " ""BuildUnitInfoFromPythonDict"" returned an error code"
                GoTo errorHandler
            End If

            If UpdateLVcontrol Then
                lvDiskFamilies.SuspendLayout()

                ' Items are cleared first so rows are not doubled. The rebuild does not reapply
                ' any active filter.
                lvDiskFamilies.Items.Clear()
                AddFamilyDictToListView(lvDiskFamilies, _
                                        HostDataDiskAttrFormats, _
                                        HostDataDiskAttrFomatsCount, _
                                        DiskFamilyInfoDict, _
                                        chkIncludeOnlyThresholdViolations.Checked)

                lvDiskFamilies.ResumeLayout()
            End If

            blnMixAndDiskInfoRequestFailure = False
            If blnMixAndDiskInfoRequestFailure Then
                Throw New ApplicationException(" ""UpdateDiskInfo"" error.")
            End If

        Catch exceptError As Exception
            strExceptionMessage = exceptError.Message
            GoTo errorHandler
        End Try
        Exit Function
errorHandler:
        ' The return value is set before the message box, so the caller still sees the failure
        ' after the user dismisses it.
        UpdateDiskInfo = True
        ' the cleanup (if any) code still needs to run to clean up after the error.
        If strExceptionMessage <> "" Then
            MsgBox("Error in procedure : UpdateDiskInfo" & vbCrLf & strExceptionMessage, MsgBoxStyle.Exclamation, "UpdateDiskInfo")
        ElseIf Err.Description <> "" Then
            MsgBox("Error in procedure : UpdateDiskInfo" & vbCrLf & Err.Description, MsgBoxStyle.Exclamation, "UpdateDiskInfo")
        Else
            MsgBox("Error in procedure : UpdateDiskInfo" & vbCrLf, MsgBoxStyle.Exclamation, "UpdateDiskInfo")
        End If
    End Function

End Class
