' Draws the disk usage pie charts on the snapshot form, one chart for each monitored disk family
' or unit taken from the INI lists. FillDiskPieChartControls walks the numbered Chart and Label
' pairs in the form's disk-use table and maps each one to a position in the family or unit list.
' It looks that name up in the matching info dictionary and passes the entry to
' FillOneChartWithDiskInfo. That routine sets the two slices, their colours, the caption label and
' the tooltip from the capacity and the threshold checks. Static locals in both routines keep
' state between calls: the chart count, a paging offset for each mode and once-only warning flags.
' Repeated calls page through lists that are longer than the number of charts, and the paging
' caption goes back to the caller through strInfo.
Imports PerformanceDoctor.mdlGlobalVarsAndlMonitoredVariables
Imports System.Windows.Forms.DataVisualization.Charting

Module mdlPieChartHandler

    ''' <summary>
    ''' Fills one pie chart with a used slice and an available slice for a single disk family or
    ''' unit, then sets its caption label and tooltip. The normal path leaves through Exit Function
    ''' and so returns the default False; only the error path returns True.
    ''' </summary>
    Public Function FillOneChartWithDiskInfo(ByVal ChartControl As System.Windows.Forms.DataVisualization.Charting.Chart, _
                                             ByVal LabelControl As Label, _
                                             ByVal diskInfoCurrEntry As DiskInfoItem, _
                                             ByVal DisplayFamilyStats As Boolean) As Boolean
        ' Purpose: The routine will fill a chart control with one disk family
        ' or disk statistics

        Dim ErrMsg As String = ""

        ' Static, so the zero-capacity warning below is raised once for the whole run, not once
        ' per chart or per refresh.
        Static mCapacitySizeConfussionOnce As Boolean
        Static mcolPieChartsAlreadyWithAlerNotPresentMAPTothersWarningGiven As New ArrayList

        Dim ThresholdAlerteddiskInfoCurrEntry As Boolean = False
        Dim pieLabelPostText As String = ""

        Try

            ' The series, chart area and legend are looked up by the names Series1, ChartArea1 and
            ' Legend1, so every chart on the form must carry those names.
            With ChartControl
                .Series("Series1").ChartType = SeriesChartType.Pie
                .ChartAreas("ChartArea1").BackColor = frmSnapshots.BackColor

                .Series("Series1")("PieLabelStyle") = "Inside"
                .Legends("Legend1").Enabled = False

                .Series("Series1")("PieDrawingStyle") = "SoftEdge"

                Dim clrUsedColor As Color = myAppAndUserInfo.DiskUsedColor
                Dim clrAvailColor As Color = myAppAndUserInfo.DiskAvailColor
                Dim pctAvailable As Integer
                Dim pctUsed As Integer

                ' A zero or negative capacity cannot give percentages, so the entry is forced into
                ' a fixed display of -100 used and 0 available, drawn in the used-alert colour,
                ' and the threshold checks are skipped.
                If diskInfoCurrEntry.Capacity <= 0 Then
                    If mCapacitySizeConfussionOnce = False Then
                        mCapacitySizeConfussionOnce = True
                        ' The title and body are joined with the pseudo message box's separator
                        ' and handed over through its Tag; Show opens that form modelessly, so
                        ' chart filling carries on behind it.
                        ErrMsg = "FillOneChartWithDiskInfo" & frmPseudoMsgBox.pmbSeparator & _
                                 "Error in procedure : FillOneChartWithDiskInfo" & vbNewLine
                        ErrMsg = ErrMsg & "Disk Family or Unit:" & _
                                          diskInfoCurrEntry.Name & _
                                          " returned a Capacity of " & _
                                          diskInfoCurrEntry.Capacity.ToString & vbNewLine & vbNewLine & _
                                          "Disks that return 0 capacity will have their stats displayed as NEGATIVE 100 % full in the pie chart."
                        frmPseudoMsgBox.Tag = ErrMsg
                        frmPseudoMsgBox.Show()
                    End If
                    diskInfoCurrEntry.SegsAvail = -1
                    diskInfoCurrEntry.Capacity = 1

                    pctAvailable = 0
                    pctUsed = -100

                    clrUsedColor = myAppAndUserInfo.DiskUsedAlertColor
                    clrAvailColor = myAppAndUserInfo.DiskAvailColor
                Else
                    ' CInt rounds to the nearest integer, with ties going to the even number, so
                    ' 72.5 percent shows as 72 and 73.5 shows as 74.
                    pctAvailable = CInt(diskInfoCurrEntry.AvailDiskPerCent)
                    pctUsed = CInt(diskInfoCurrEntry.UsedDiskPerCent)

                    Dim detailsColl As New List(Of Integer)
                    Dim detailsColl_values As New List(Of Integer)
                    Dim detailsColl_indexes As New List(Of Integer)
                    Dim ThresholdExceeded As Boolean = False
                    Dim AlertReturned As Boolean
                    ' Each of the three parallel lists starts with a -1 entry before
                    ' CheckAllThresholds fills them; position n in detailsColl pairs with position
                    ' n in the values and indexes lists.
                    detailsColl.Add(-1)
                    detailsColl_values.Add(-1)
                    detailsColl_indexes.Add(-1)

                    ' A True result from CheckAllThresholds means the check itself failed; it is
                    ' turned into an exception so the catch path reports it and the caller hides
                    ' this chart.
                    If CheckAllThresholds(diskInfoCurrEntry, DisplayFamilyStats, ThresholdExceeded, detailsColl, detailsColl_values, detailsColl_indexes, AlertReturned) Then
                        ErrMsg = """"" returned an error"
                        Throw New ApplicationException(ErrMsg)
                    End If

                    Dim alertMsg As String = ""
                    Dim otherThanSpaceSpaceUsed As Boolean = False
                    If ThresholdExceeded Then
                        ' Data item 21 decides the slice colours. When it is among the exceeded
                        ' items, the used slice takes the used-alert colour and the available
                        ' slice later takes the other-alert colour, provided some other item
                        ' produced alert text. Otherwise only the used slice changes, to the
                        ' other-alert colour.
                        If detailsColl.Contains(21) Then
                            clrUsedColor = myAppAndUserInfo.DiskUsedAlertColor
                            otherThanSpaceSpaceUsed = True
                        Else
                            clrUsedColor = myAppAndUserInfo.DiskOtherAlertColor
                        End If
                        Dim muChartNum As Integer
                        ' Walks detailsColl by position, with muChartNum as the shared index into
                        ' the parallel lists. Item 21 is kept out of the tooltip; its index is
                        ' appended to the used slice's label instead, so used 85 with index 80 is
                        ' labelled 85/80. Every other item adds name=value/index followed by a
                        ' comma and a space.
                        For Each Cnt As Integer In detailsColl
                            If Cnt = 21 Then
                                pieLabelPostText = "/" & detailsColl_indexes(muChartNum).ToString
                            Else
                                alertMsg &= GetDataItemName(Cnt) & "=" & detailsColl_values(muChartNum).ToString & "/" & detailsColl_indexes(muChartNum) & ", "
                            End If
                            muChartNum += 1
                        Next
                        ' The trailing comma and space are cut off. When only item 21 was exceeded
                        ' the text stays empty, so no alert tooltip is set and the plain label
                        ' text is used further down.
                        If alertMsg.Length > 0 Then
                            alertMsg = alertMsg.Remove(alertMsg.Length - 2)
                            If AlertReturned Then
                                alertMsg = "Global Alerts:" & alertMsg
                            End If
                            frmSnapshots.ToolTip1.SetToolTip(ChartControl, alertMsg)
                            ThresholdAlerteddiskInfoCurrEntry = True
                            If otherThanSpaceSpaceUsed Then
                                clrAvailColor = myAppAndUserInfo.DiskOtherAlertColor
                            End If
                        End If
                    End If

                End If
                ' Slice order is fixed: point 0 is used and point 1 is available, and the colour
                ' assignments below depend on that order.
                Dim PointValues() As Double = New Double() {pctUsed, pctAvailable}

                ' UBound of the two-element array is 1, so this allocates two label strings, one
                ' per slice; they are bound as the X values and become the slice captions.
                Dim PointLabels() As String = New String((UBound(PointValues))) {}
                PointLabels(0) = CInt(PointValues(0)) & pieLabelPostText
                PointLabels(1) = CInt(PointValues(1))

                .Series(0).Points.DataBindXY(PointLabels, PointValues)
                .Series("Series1").Points(0).Color = clrUsedColor
                .Series("Series1").Points(1).Color = clrAvailColor

            End With

            ' Record type F is shown by name alone; any other type is shown as unit number, colon,
            ' name.
            If diskInfoCurrEntry.RecordType = "F" Then
                LabelControl.Text = diskInfoCurrEntry.Name
            Else
                LabelControl.Text = diskInfoCurrEntry.UnitNum.ToString & ":" & diskInfoCurrEntry.Name
            End If
            ' Without an alert tooltip, the tooltip repeats the label text so the chart is still
            ' identified on hover.
            If ThresholdAlerteddiskInfoCurrEntry = False Then
                frmSnapshots.ToolTip1.SetToolTip(ChartControl, LabelControl.Text)
            End If

        Catch objException As Exception   ' handle the exception
            ' The exception text is carried to ErrLabel so the message box shows it; reaching
            ' ErrLabel makes the function return True.
            ErrMsg = objException.Message
            GoTo ErrLabel
        End Try
        Exit Function
ErrLabel:
        If ErrMsg <> "" Then
            MsgBox("Error in procedure : FillOneChartWithDiskInfo" & vbNewLine & ErrMsg, MsgBoxStyle.Exclamation, "FillOneChartWithDiskInfo")
        Else
            'Rollup the errors to be trapped in a plain vanilla manner.
            If Err.Description <> "" Then
                MsgBox("Error in procedure : FillOneChartWithDiskInfo" & vbNewLine & Err.Description, MsgBoxStyle.Exclamation, "FillOneChartWithDiskInfo")
            Else
                MsgBox("Error in procedure : FillOneChartWithDiskInfo" & vbNewLine, MsgBoxStyle.Exclamation, "FillOneChartWithDiskInfo")
            End If
        End If

        ' Reached only after an error, so True tells FillDiskPieChartControls to hide this chart
        ' and its label.
        Return True
    End Function

    ''' <summary>
    ''' Refreshes every numbered chart from either the family list or the unit list, depending on
    ''' the combo box choice. Each call shows the next page, at most one list entry per chart, and
    ''' moves that mode's start offset on for the following call. strInfo comes back empty when the
    ''' list fits on the charts; otherwise it holds caption text such as &amp;More Families followed
    ''' by a line like (3 to 7 of 7).
    ''' </summary>
    Public Sub FillDiskPieChartControls(ByRef strInfo As String)
        ' Purpose:
        '		This routine will fill the CONTROL ARRAY with Chart objects that represent
        '		Disk usage stats.

        Dim ErrMsg As String = ""

        ' These Static locals keep their values across calls: the chart count, a separate start
        ' offset for families and for units, and flags that make each warning appear only once.
        Static mSkipPCUpdatesMsgShownOnce As Boolean
        Static Chartarry_count As Integer
        Static diskFamilies_ii_in_INI As Integer
        Static diskUnits_ii_in_INI As Integer
        Static wasMoreDisksOrFamilies As Boolean
        Static mskipping_Fam_miss_complaints As Boolean
        Static mskipping_disklist_miss_complaints As Boolean

        ' While disk statistics are not being collected nothing is redrawn, and the warning
        ' appears on the first such call only.
        If myAppAndUserInfo.UpdateDiskStatistics = False Then
            If mSkipPCUpdatesMsgShownOnce = False Then
                mSkipPCUpdatesMsgShownOnce = True
                MsgBox("Disk Usage pie chart udpates will be skipped while Disk Usage data is not being collected", MsgBoxStyle.Critical)
            End If
            Exit Sub
        End If

        Try

            Dim DskChrt As Chart
            Dim never_to_come_first_usable_chart_index As Boolean
            Dim anyDiskNotFound As Boolean
            Dim FamiliesAndUnits_in_INI_lastDisplayIndex_ii As Integer

            Dim belongings_To_Miss As New ArrayList
            Dim Chartarry_index As Integer = 0
            Dim objDiskPerfInfo As New DiskInfoItem
            Dim Current_UnFound_FamilyOrUnitFromINI As New ArrayList

            ' Families are shown whenever the selected combo text contains FAMILIES in any letter
            ' case; any other selection means units.
            Dim DisplayFamilyStats As Boolean = InStr(UCase(frmSnapshots.cmbWhatToDisplay.SelectedItem), "FAMILIES") > 0
            Dim DisplayUnitStats As Boolean = (DisplayFamilyStats = False)

            Dim iOuterLoopCounter As Integer = 0
            strInfo = ""

            ' Count the chart controls once.
            If Chartarry_count = 0 Then
                ' Charts are counted only while the stored count is zero, so the table is taken to
                ' keep the same charts after the first call. The loop below also expects them to
                ' be named Chart1 to ChartN, with matching Label1 to LabelN.
                For Each ctrl As Object In frmSnapshots.tlpDiskUse.Controls
                    If TypeOf ctrl Is Chart Then
                        Chartarry_count += 1
                    End If
                Next
            End If

            Dim FamiliesAndUnits_in_INI_count_str As String

            If DisplayFamilyStats Then
                ' Each mode resumes from its own stored offset, so switching between families and
                ' units does not lose the other mode's place.
                Chartarry_index = diskFamilies_ii_in_INI
                ' More entries than charts means paging is in effect and strInfo will be filled at
                ' the end; this is judged before any missing names are removed below.
                wasMoreDisksOrFamilies = DiskFamiliesToMonitor_INI.Count > Chartarry_count
                FamiliesAndUnits_in_INI_count_str = DiskFamiliesToMonitor_INI.Count.ToString
            Else
                Chartarry_index = diskUnits_ii_in_INI
                wasMoreDisksOrFamilies = DiskUnitsToMonitor_INI.Count > Chartarry_count
                FamiliesAndUnits_in_INI_count_str = DiskUnitsToMonitor_INI.Count.ToString
            End If

            ' One-based position of the first entry shown, used only in the paging text.
            Dim FamiliesAndUnits_in_INI_displayIndex_ii As Integer = Chartarry_index + 1

            ' Layout stays suspended while charts are filled, shown and hidden, and through any
            ' missing-disk message, until the resume after the loop.
            frmSnapshots.SuspendLayout()
            For iOuterLoopCounter = 1 To Chartarry_count
                DskChrt = CType(frmSnapshots.tlpDiskUse.Controls("Chart" & iOuterLoopCounter.ToString), Chart)
                Dim LblChrt As Label = CType(frmSnapshots.tlpDiskUse.Controls("Label" & iOuterLoopCounter.ToString), Label)

                With DskChrt
                    Dim unFound_Disk_MissRegistered As Boolean = False

                    ' Chart number k shows list position start offset plus k minus 1. A name
                    ' missing from the info dictionary is recorded for the warning, unless that
                    ' mode has already warned, and the chart is left untouched, keeping its
                    ' earlier content and visibility.
                    If DisplayFamilyStats And Chartarry_index < DiskFamiliesToMonitor_INI.Count Then
                        Dim SearchingDiskFamilyInfo_KeyValue As String = DiskFamiliesToMonitor_INI.Item(Chartarry_index)

                        If DiskFamilyInfoDict.ContainsKey(DiskFamiliesToMonitor_INI.Item(Chartarry_index)) = False Then
                            unFound_Disk_MissRegistered = True
                            anyDiskNotFound = True
                            If mskipping_Fam_miss_complaints = False Then
                                Current_UnFound_FamilyOrUnitFromINI.Add(SearchingDiskFamilyInfo_KeyValue)
                            End If
                        Else
                            objDiskPerfInfo = DiskFamilyInfoDict.Item(DiskFamiliesToMonitor_INI.Item(Chartarry_index))
                        End If

                    ElseIf DisplayUnitStats And Chartarry_index < DiskUnitsToMonitor_INI.Count Then
                        Dim SearchingDiskUnitInfoKey As String = DiskUnitsToMonitor_INI.Item(Chartarry_index)
                        If DiskUnitInfoDict.ContainsKey(DiskUnitsToMonitor_INI.Item(Chartarry_index)) = False Then
                            unFound_Disk_MissRegistered = True
                            anyDiskNotFound = True
                            If mskipping_disklist_miss_complaints = False Then
                                Current_UnFound_FamilyOrUnitFromINI.Add(SearchingDiskUnitInfoKey)
                            End If
                        Else
                            objDiskPerfInfo = DiskUnitInfoDict.Item(DiskUnitsToMonitor_INI.Item(Chartarry_index))
                        End If

                    Else
                        ' No more families or units for the remaining charts: hide them.
                        DskChrt.Visible = False
                        LblChrt.Visible = False
                        If unFound_Disk_MissRegistered = False Then
                            FamiliesAndUnits_in_INI_lastDisplayIndex_ii = Chartarry_index + 1
                        End If
                        ' Marking the chart this way keeps the fill step below from running for a
                        ' chart that has nothing to show.
                        unFound_Disk_MissRegistered = True
                        never_to_come_first_usable_chart_index = True
                    End If

                    If unFound_Disk_MissRegistered = False Then
                        ' Records the one-based position of the last entry drawn, used in the
                        ' paging text and for the next start offset.
                        FamiliesAndUnits_in_INI_lastDisplayIndex_ii = Chartarry_index + 1
                        ' A chart whose fill failed is hidden together with its label; a filled
                        ' chart is made visible.
                        If FillOneChartWithDiskInfo(DskChrt, LblChrt, objDiskPerfInfo, DisplayFamilyStats) Then
                            DskChrt.Visible = False
                            LblChrt.Visible = False
                        Else
                            DskChrt.Visible = True
                            LblChrt.Visible = True
                        End If
                    End If
                End With

                Chartarry_index += 1

            Next
            ' Missing names produce one message per mode for the whole run; the skip flag is set
            ' while the message is built, so later calls neither collect names nor warn again.
            If anyDiskNotFound Then
                If (DisplayFamilyStats And (mskipping_Fam_miss_complaints = False)) Or _
                    (DisplayUnitStats And (mskipping_disklist_miss_complaints = False)) Then

                    Dim diskSegsCnt As Integer
                    Dim msg As String = ""
                    msg = "One or more of the Disk "
                    Dim tot_disks_not_found As Integer
                    If DisplayFamilyStats Then
                        msg &= "Families"
                        diskSegsCnt = DiskFamiliesToMonitor_INI.Count
                        tot_disks_not_found = DiskFamiliesToMonitor_INI.Count - DiskFamilyInfoDict.Count
                        mskipping_Fam_miss_complaints = True
                    Else
                        msg &= "Units"
                        diskSegsCnt = DiskUnitsToMonitor_INI.Count
                        tot_disks_not_found = DiskUnitsToMonitor_INI.Count - DiskUnitInfoDict.Count
                        mskipping_disklist_miss_complaints = True
                    End If

                    msg &= " you mentioned in the DISKSTOMONITOR parameter of your INI file were not found."

                    ' The missing total is estimated as list count minus dictionary count, while
                    ' the collected names cover only this page's entries, so a larger estimate
                    ' makes the message say Some of them are instead of They are.
                    If tot_disks_not_found > Current_UnFound_FamilyOrUnitFromINI.Count Then
                        msg &= " Some of them are:" & vbNewLine
                    Else
                        msg &= " They are:" & vbNewLine
                    End If

                    Current_UnFound_FamilyOrUnitFromINI.Sort()
                    Dim UnfoundDiskFamilyOrUnitName As Object
                    For Each UnfoundDiskFamilyOrUnitName In Current_UnFound_FamilyOrUnitFromINI
                        msg &= vbTab & UnfoundDiskFamilyOrUnitName & vbNewLine
                    Next
                    msg &= vbNewLine & vbTab & _
                    "Number of Disks in your parameters = " & diskSegsCnt.ToString & vbNewLine & vbTab & _
                    "Number missing = " & tot_disks_not_found.ToString
                    MsgBox(msg, MsgBoxStyle.OkOnly, "FillDiskPieChartControls")

                    ' Missing names are removed from the in-memory INI list so later pages skip
                    ' them; ArrayList.Remove takes out the first equal entry and any exception is
                    ' ignored. The list shrinks before the offset is recomputed below.
                    If DisplayFamilyStats Then
                        For Each M_object_disk_name As Object In Current_UnFound_FamilyOrUnitFromINI
                            Try
                                DiskFamiliesToMonitor_INI.Remove(M_object_disk_name)
                            Catch objException As Exception
                            End Try
                        Next
                    Else
                        For Each M_object_disk_idx As Object In Current_UnFound_FamilyOrUnitFromINI
                            Try
                                DiskUnitsToMonitor_INI.Remove(M_object_disk_idx)
                            Catch objException As Exception
                            End Try
                        Next
                    End If

                End If

            End If
            frmSnapshots.ResumeLayout()

            ' The next start offset wraps at the end of the list and keeps the last page full.
            ' With 7 families and 5 charts, the first call shows 1 to 5 and ends at position 5.
            ' Since 7 minus 5 leaves 2, which is not more than 5 charts, the next start is 7 minus
            ' 5 = 2. The second call then shows 3 to 7, the index reaches 7 and the offset resets
            ' to 0. With 12 entries the pages are 1 to 5, 6 to 10, then 8 to 12.
            If DisplayFamilyStats Then
                If Chartarry_index >= (DiskFamiliesToMonitor_INI.Count) Then
                    diskFamilies_ii_in_INI = 0
                Else
                    If (DiskFamiliesToMonitor_INI.Count - FamiliesAndUnits_in_INI_lastDisplayIndex_ii) > Chartarry_count Then
                        diskFamilies_ii_in_INI = Chartarry_index
                    Else
                        diskFamilies_ii_in_INI = DiskFamiliesToMonitor_INI.Count - Chartarry_count
                    End If
                End If
            Else
                ' The same offset rule applies to the unit list, kept in its own static so each
                ' mode pages on its own.
                If Chartarry_index >= (DiskUnitsToMonitor_INI.Count) Then
                    diskUnits_ii_in_INI = 0
                Else
                    If (DiskUnitsToMonitor_INI.Count - FamiliesAndUnits_in_INI_lastDisplayIndex_ii) > Chartarry_count Then
                        diskUnits_ii_in_INI = Chartarry_index
                    Else
                        diskUnits_ii_in_INI = DiskUnitsToMonitor_INI.Count - Chartarry_count
                    End If
                End If
            End If

            ' The second line gives the one-based range shown and the list size, which was counted
            ' before any missing names were removed.
            If wasMoreDisksOrFamilies Then
                If DisplayFamilyStats Then
                    strInfo = "&More Families"
                Else
                    strInfo = "&More Units"
                End If
                strInfo = strInfo & vbNewLine & "(" & FamiliesAndUnits_in_INI_displayIndex_ii.ToString & _
                          " to " & FamiliesAndUnits_in_INI_lastDisplayIndex_ii.ToString & _
                          " of " & FamiliesAndUnits_in_INI_count_str & ")"
            End If


            ' Setting simulate_error to True forces the error path so the message box below can be
            ' exercised.
            Dim simulate_error As Boolean = False
            If simulate_error Then
                Throw New ApplicationException(" ""FillDiskPieChartControls"" error.")
            End If

        Catch objException As Exception   ' handle the exception
            ' The exception message is carried to ErrLabel; if it is empty, the report falls back
            ' to Err.Description and then to a bare heading.
            ErrMsg = objException.Message
            GoTo ErrLabel
        End Try
        Exit Sub
ErrLabel:
        If ErrMsg <> "" Then
            MsgBox("Error in procedure : FillDiskPieChartControls" & vbNewLine & ErrMsg, MsgBoxStyle.Exclamation, "FillDiskPieChartControls")
        Else
            'Rollup the errors to be trapped in a plain vanilla manner.
            If Err.Description <> "" Then
                MsgBox("Error in procedure : FillDiskPieChartControls" & vbNewLine & Err.Description, MsgBoxStyle.Exclamation, "FillDiskPieChartControls")
            Else
                MsgBox("Error in procedure : FillDiskPieChartControls" & vbNewLine, MsgBoxStyle.Exclamation, "FillDiskPieChartControls")
            End If
        End If

    End Sub

End Module
