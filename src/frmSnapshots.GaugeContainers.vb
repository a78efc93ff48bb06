Partial Public Class frmSnapshots
    Inherits System.Windows.Forms.Form

#Region "Snapshot Gauge Container Stuff"

    ''' <summary>
    ''' This lays out the processor and I/O groups. Every gauge container in a group takes the
    ''' bounds of its lowest-numbered container and gets its scale maximum, warning and pegged
    ''' states, pointer dampening, label and tooltip; then the chosen face is brought to front.
    ''' Errors are shown in a message box, not rethrown.
    ''' </summary>
    Public Sub PositionGaugesOnSnapshotForm()
        Dim sLabelName As String = ""
        Dim LabelValues As New structLabelProperties
        Dim tlpCtl As TableLayoutPanel
        Dim exError As Exception
        Try
            '==================== For the Snapshot form grpProcUtil Group box
            Dim lclGaugeContainerObject As Dundas.Gauges.WinControl.GaugeContainer
            Dim grpCtl As Control
            Dim nLeft, nTop As Integer
            Dim nHeight, nWidth As Integer
            Dim enumAnchor As AnchorStyles
            Dim myPaddingStructure As Padding
            Dim myMarginStructure As Padding
            Dim labelCtl As Dundas.Gauges.WinControl.GaugeLabel

            ' Assign first gauge container index for the Snapshot Process Utilization Group Box
            SNAP_Proc_FirstIndex = 1
            ' Assign first gauge container index for the Snapshot IO Rate (disk and network) Group Box
            SNAP_IO_FirstIndex = 14
            tlpCtl = CType(Controls("tlpDiskUse"), TableLayoutPanel)

            ' Format and resize required gauges in Snapshot, Process Usage Group Box
            grpCtl = tlpCtl.Controls("grpProcUtil")
            grpCtl.Margin = New Padding(0)
            grpCtl.Padding = New Padding(0)
            '#### #### #### #### Process Utilization Group Box
            lclGaugeContainerObject = CType(grpCtl.Controls("GaugeContainer" & SNAP_Proc_FirstIndex), Dundas.Gauges.WinControl.GaugeContainer)
            With lclGaugeContainerObject
                ' Set Top, Left, Height, and Width
                nLeft = .Left
                nTop = .Top
                nHeight = .Height
                nWidth = .Width

                enumAnchor = AnchorStyles.Left Or AnchorStyles.Top Or AnchorStyles.Right Or AnchorStyles.Bottom
                myPaddingStructure = New Padding(0)
                myMarginStructure = New Padding(0)

                '================================================================
                '==== Overall Process time Guage Label
                If .Labels.Count = 0 Then
                    labelCtl = New Dundas.Gauges.WinControl.GaugeLabel
                    labelCtl.Name = "lblCPU_Rate"
                Else
                    labelCtl = .Labels(0)
                End If
                ' The SetStructProperties call comes after the Add, and the loop below passes this
                ' same LabelValues to every container, so this block must run before the loop.
                GetSetLabelAttributes(labelCtl, LabelValues, "CPU Rate ", GetSetValues.InitLabelProperties)
                If .Labels.Count = 0 Then
                    .Labels.Add(labelCtl)
                End If
                GetSetLabelAttributes(labelCtl, LabelValues, "", GetSetValues.SetStructProperties)
            End With

            '#### #### #### #### #### #### #### #### #### #### #### 
            '#### Position all the gauge containers in the Proc Util Group Box
            For Each grpCtl2 As Control In grpCtl.Controls
                ' Every gauge container gets the first container's bounds and anchors, so they all
                ' sit stacked in one spot and only the one brought to front is seen.
                If TypeOf (grpCtl2) Is Dundas.Gauges.WinControl.GaugeContainer Then
                    lclGaugeContainerObject = CType(grpCtl2, Dundas.Gauges.WinControl.GaugeContainer)
                    With lclGaugeContainerObject
                        ' Set Top, Left, Height, and Width
                        .Left = nLeft
                        .Top = nTop
                        .Height = nHeight
                        .Width = nWidth
                        .Anchor = enumAnchor
                        .Padding = myPaddingStructure
                        .Margin = myMarginStructure
                        '================================================================
                        '==== Gauge Face Gauge Scale, Pointer 
                        .CircularGauges("Default").Scales("Default").Maximum = GaugeScaleMax.TotalUtil 'Diskperf.Q&D.2.0 AddedFields.6of6
                        ' Set state maximums on gauge ranges
                        .StateIndicators("StateIndicator1").States("State1").StartValue = StateStartValue.TotalUtil
                        .StateIndicators("StateIndicator1").States("State1").EndValue = StateEndValue.TotalUtil
                        .StateIndicators(0).States(0).FillColor = StateWarningColor
                        ' The state is added only when missing, so running this method again does
                        ' not pile up states. States(1) is relied on just below.
                        If (.StateIndicators(0).States.Count() <= 1) Then
                            .StateIndicators(0).States.Add("State_Pegged")
                        End If
                        With .StateIndicators(0)
                            .States(1).FillGradientType = Dundas.Gauges.WinControl.GradientType.Center
                            .States(1).FillColor = StatePeggedColor
                            ' The pegged band starts one above the warning band's end and runs
                            ' StateEndValueFudgeFactor further. For example, an end of 100 with a
                            ' factor of 10 gives 101 to 111.
                            .States(1).StartValue = .States(0).EndValue + 1 '# Add one more to pointer spec
                            .States(1).EndValue = .States(1).StartValue + StateEndValueFudgeFactor
                        End With

                        .CircularGauges(0).Pointers(0).DampeningEnabled = True
                        .CircularGauges(0).Pointers(0).DampeningSweepTime = myAppAndUserInfo.GaugeDampingFactor 'Diskperf.Q&D.2.0 AddedFields.6of6

                        If (.Labels.Count = 0) Then
                            labelCtl = New Dundas.Gauges.WinControl.GaugeLabel
                            labelCtl.Name = "lblCPU_Rate"
                        Else
                            labelCtl = .Labels(0)
                        End If

                        GetSetLabelAttributes(labelCtl, LabelValues, "", GetSetValues.SetLabelProperties)
                        ' Because the dark blue that was applied to the label text (set to black) is difficult 
                        ' to read set the text color to white if the container backcolor is black
                        If (.BackFrame.BackColor = Color.Black Or _
                                    lclGaugeContainerObject.Name = "GaugeContainer10") Then
                            labelCtl.TextColor = System.Drawing.Color.White
                        End If
                        If (.Labels.Count = 0) Then
                            .Labels.Add(labelCtl)
                        End If
                        '================================================================
                        '==== End of loading Created Gauge Face section

                        .Visible = True
                    End With

                    '=== End of "If TypeOf grpCtl2 is Dundas.Gauges.WinControl.GaugeContainer Then"
                    '================================================================

                    ToolTip1.SetToolTip(grpCtl2, "Double Click to change the Gauge Face" & vbCr & vbLf & _
                    "Right-click to change the default Gauge Face and ""Glass Effect"" setting at program startup" & vbCr & vbLf & _
                    "Scale Max : " & GaugeScaleMax.TotalUtil.ToString)
                End If
            Next

            ' This fills SNAP_Proc_CurrIndex and SNAP_IO_CurrIndex from the first indexes set
            ' above and from My.Settings. It must run before both BringToFront calls, including
            ' the IO one below.
            GaugeContainer_FindGaugesToBringToFront()
            ' CurrIndex is passed ByRef and is reset to the first index when the saved gauge is
            ' not found. The default checkmark is set only when the shown gauge equals the saved
            ' setting.
            GaugeContainer_BringToFront(grpProcUtil, SNAP_Proc_CurrIndex, SNAP_Proc_FirstIndex, (SNAP_Proc_CurrIndex = SNAP_Proc_MySettingsIndex), mnuSelectAsDefault)
            ' SNAP_GlassEffect is loaded only here; the IO group below applies glass effects
            ' without reloading it.
            SNAP_GlassEffect = My.Settings.Snapshot_GlassEffectGauge
            GaugeContainerChangeGlassEffects(grpCtl, SNAP_Proc_CurrIndex)

        Catch ex As Exception
            '======================================================================
            '==== Grab all Error conditions and handle them all in one place
            exError = ex
            ' Jumping to ShowError skips the IO group entirely, so one failure gives one message
            ' and the rest of the layout is not done.
            GoTo ShowError
        End Try
        ' tlpCtl comes from the first Try, and this block is reached only when that one succeeded.
        Try
            '==================== For the Snapshot form grpIORate Group box
            Dim lclGaugeContainerObject As Dundas.Gauges.WinControl.GaugeContainer
            Dim grpCtl As Control
            Dim nLeft, nTop As Integer
            Dim nHeight, nWidth As Integer
            Dim enumAnchor As AnchorStyles
            Dim myPaddingStructure As Padding
            Dim myMarginStructure As Padding
            Dim labelCtl As Dundas.Gauges.WinControl.GaugeLabel

            grpCtl = tlpCtl.Controls("grpIORate")
            grpCtl.Margin = New Padding(0)
            grpCtl.Padding = New Padding(0)
            '#### #### #### #### Disk Rate Group Box
            lclGaugeContainerObject = CType(grpCtl.Controls("GaugeContainer" & SNAP_IO_FirstIndex), Dundas.Gauges.WinControl.GaugeContainer)
            With lclGaugeContainerObject
                ' Set Top, Left, Height, and Width
                nLeft = .Left
                nTop = .Top
                nHeight = .Height
                nWidth = .Width

                enumAnchor = AnchorStyles.Left Or AnchorStyles.Top Or AnchorStyles.Right Or AnchorStyles.Bottom
                myPaddingStructure = New Padding(0)
                myMarginStructure = New Padding(0)

                '================================================================
                '==== Overall IO Rate Gauge Label
                If .Labels.Count = 0 Then
                    labelCtl = New Dundas.Gauges.WinControl.GaugeLabel
                    labelCtl.Name = "lblIO_Rate"
                Else
                    labelCtl = .Labels(0)
                End If
                GetSetLabelAttributes(labelCtl, LabelValues, "Total IOs =", GetSetValues.InitLabelProperties)
                If .Labels.Count = 0 Then
                    .Labels.Add(labelCtl)
                End If
                GetSetLabelAttributes(labelCtl, LabelValues, "", GetSetValues.SetStructProperties)
            End With

            '#### #### #### #### #### #### #### #### #### #### #### 
            '#### Position all the gauge containers in the IO Rate Group Box
            For Each grpCtl2 As Control In grpCtl.Controls
                If TypeOf (grpCtl2) Is Dundas.Gauges.WinControl.GaugeContainer Then
                    lclGaugeContainerObject = CType(grpCtl2, Dundas.Gauges.WinControl.GaugeContainer)
                    With lclGaugeContainerObject
                        ' Set Top, Left, Height, and Width
                        .Left = nLeft
                        .Top = nTop
                        .Height = nHeight
                        .Width = nWidth
                        .Anchor = enumAnchor
                        .Padding = myPaddingStructure
                        .Margin = myMarginStructure
                        '================================================================
                        '==== Gauge Face Gauge Scale, Pointer 
                        .CircularGauges("Default").Scales("Default").Maximum = GaugeScaleMax.UserIOperSec + GaugeScaleMax.MCPIOperSec 'Diskperf.Q&D.2.0 AddedFields.6of6
                        ' Set state maximums on gauge ranges s
                        .StateIndicators("StateIndicator1").States("State1").StartValue = StateStartValue.MCPIOperSec + StateStartValue.UserIOperSec
                        .StateIndicators("StateIndicator1").States("State1").EndValue = StateEndValue.MCPIOperSec + StateEndValue.UserIOperSec
                        .StateIndicators(0).States(0).FillColor = StateWarningColor
                        If (.StateIndicators(0).States.Count() <= 1) Then
                            .StateIndicators(0).States.Add("State_Pegged")
                        End If
                        With .StateIndicators(0)
                            .States(1).FillGradientType = Dundas.Gauges.WinControl.GradientType.Center
                            .States(1).FillColor = StatePeggedColor
                            .States(1).StartValue = .States(0).EndValue + 1 '# Add one more to pointer spec
                            .States(1).EndValue = .States(1).StartValue + StateEndValueFudgeFactor
                        End With

                        .CircularGauges(0).Pointers(0).DampeningEnabled = True
                        .CircularGauges(0).Pointers(0).DampeningSweepTime = myAppAndUserInfo.GaugeDampingFactor 'Diskperf.Q&D.2.0 AddedFields.6of6

                        If (.Labels.Count = 0) Then
                            labelCtl = New Dundas.Gauges.WinControl.GaugeLabel
                            labelCtl.Name = "lblCPU_Rate"
                        Else
                            labelCtl = .Labels(0)
                        End If

                        GetSetLabelAttributes(labelCtl, LabelValues, "", GetSetValues.SetLabelProperties)
                        ' Because the dark blue that was applied to the label text (set to black) is difficult 
                        ' to read set the text color to white if the container backcolor is black
                        If (.BackFrame.BackColor = Color.Black Or _
                                    lclGaugeContainerObject.Name = "GaugeContainer10") Then
                            labelCtl.TextColor = System.Drawing.Color.White
                        End If
                        If (.Labels.Count = 0) Then
                            .Labels.Add(labelCtl)
                        End If

                        ' The label was added above if it was missing, so this takes Labels(0)
                        ' again and re-applies the same properties to it. The name check below is
                        ' for GaugeContainer17.
                        If (.Labels.Count = 0) Then
                            labelCtl = New Dundas.Gauges.WinControl.GaugeLabel
                            labelCtl.Name = "lblCPU_Rate"
                        Else
                            labelCtl = .Labels(0)
                        End If

                        GetSetLabelAttributes(labelCtl, LabelValues, "", GetSetValues.SetLabelProperties)
                        ' Because the dark blue that was applied to the label text (set to black) is difficult 
                        ' to read set the text color to white if the container backcolor is black
                        If (.BackFrame.BackColor = Color.Black Or _
                                    lclGaugeContainerObject.Name = "GaugeContainer17") Then
                            labelCtl.TextColor = System.Drawing.Color.White
                        End If
                        If (.Labels.Count = 0) Then
                            .Labels.Add(labelCtl)
                        End If

                        '================================================================
                        '==== End of loading Created Gauge Face section
                        .Visible = True
                    End With

                    ToolTip1.SetToolTip(grpCtl2, "Double Click to change the Gauge Face" & vbCr & vbLf & _
                    "Right-click to change the default Gauge Face and ""Glass Effect"" setting at program startup" & vbCr & vbLf & _
                    "Scale Max : " & (GaugeScaleMax.UserIOperSec + GaugeScaleMax.MCPIOperSec).ToString)
                End If
            Next
            ' grpIORate must be a GroupBox, otherwise CType throws and the handler reports it.
            GaugeContainer_BringToFront(CType(grpCtl, GroupBox), SNAP_IO_CurrIndex, SNAP_IO_FirstIndex, (SNAP_IO_CurrIndex = SNAP_IO_MySettingsIndex), mnuSelectAsDefault)
            GaugeContainerChangeGlassEffects(grpCtl, SNAP_IO_CurrIndex)


            '================================================================
            '==== Finally position the rest of the Control Items on frmSnapshots

            If (PositionChartControlsOnSnapshotForm()) Then
                sLabelName = Chr(34) & Chr(34) & " returned detected an error"
                Throw New ApplicationException(sLabelName)
            End If

        Catch ex As Exception
            '======================================================================
            '==== Grab all Error conditions and handle them all in one place
            exError = ex
            GoTo ShowError
        End Try
        ' This keeps the normal path from running into ShowError.
        Exit Sub

ShowError:
        ' Only the first non-empty one of the custom message, Err.Description and the exception's
        ' message is shown.
        If Not (sLabelName = "") Then
            MsgBox("Error in procedure : PositionGaugesOnSnapshotForm" & vbCrLf + _
                   sLabelName, MsgBoxStyle.Exclamation, "PositionGaugesOnSnapshotForm")
        ElseIf Not (Err.Description = "") Then
            MsgBox("Error in procedure : PositionGaugesOnSnapshotForm" & vbCrLf + _
                   Err.Description, MsgBoxStyle.Exclamation, "PositionGaugesOnSnapshotForm")
        ElseIf Not (exError.Message = "") Then
            MsgBox("Error in procedure : PositionGaugesOnSnapshotForm" & vbCrLf & _
                                "This routine got an error. " & _
                                "The message returned is:" & vbCrLf & _
                                    exError.Message, _
                                MsgBoxStyle.Exclamation, "PositionGaugesOnSnapshotForm")
        Else
            MsgBox("Error in procedure : PositionGaugesOnSnapshotForm" & vbCrLf, _
                                MsgBoxStyle.Exclamation, _
                                    "PositionGaugesOnSnapshotForm")
        End If
    End Sub

    ''' <summary>
    ''' This brings the container named GaugeContainer plus GaugeToFind_Index to the front of
    ''' grpCtl. It ticks mnuSelectAsDefault when that gauge is the saved default, and when the index
    ''' is not found it tells the user and resets the ByRef index to Gauge_FirstIndex. grpCtl's name
    ''' must contain "Proc" or "IO".
    ''' </summary>
    Public Sub GaugeContainer_BringToFront(ByVal grpCtl As GroupBox, ByRef GaugeToFind_Index As Integer, ByVal Gauge_FirstIndex As Integer, ByVal bolDefaultGaugeRequested As Boolean, ByVal mnuSelectAsDefault As System.Windows.Forms.ToolStripMenuItem)
        'Do not make this Private, frmOSgauges2.vb uses this code
        Dim bolFound As Boolean
        Dim bolIsProc As Boolean
        Dim bolIsIO As Boolean
        Dim sLabelName As String = ""
        Dim CurrentIndex As Integer = 0
        Dim exError As Exception
        Try

            ' The menu item's Owner is taken as a ContextMenuStrip. If some other kind of
            ' ToolStrip owns it, the conversion throws.
            Dim ContextMenuGaugeSelect As ContextMenuStrip = mnuSelectAsDefault.Owner()
            ' "Proc" is tested first, so a name holding both counts as Proc. Contains is
            ' case-sensitive.
            If grpCtl.Name.Contains("Proc") Then
                bolIsProc = True
            ElseIf grpCtl.Name.Contains("IO") Then
                bolIsIO = True
            Else
                sLabelName = "Programming error. Group box Name does not contain either ""IO"" or ""Proc"" " & vbCrLf & _
                            "The Group Box checked is " & grpCtl.Name & vbCrLf
                Throw New ApplicationException(sLabelName)
            End If

            For Each grpCtl2 As Object In grpCtl.Controls
                ' This counts every child control, not only gauges. The message below reports
                ' first index plus this count less one as the highest tried; for example, first
                ' index 14 with six children gives 19.
                CurrentIndex += 1
                ' This is an exact name match, the same name that is looked up at the end.
                If grpCtl2.Name = "GaugeContainer" & GaugeToFind_Index Then
                    bolFound = True
                End If
                ' This is set inside the loop, so a group box with no child controls gets no
                ' context menu.
                grpCtl.ContextMenuStrip = ContextMenuGaugeSelect
            Next
            '== If searched for item was found then Snapshot_ProcTimeGaugeNdx was set to a valid number above
            If bolFound Then
                ' Status text is set only for the default; a non-default gauge leaves the previous
                ' text as it was.
                If bolDefaultGaugeRequested = True Then
                    If bolIsProc Then
                        frmMainR1.tsslProcUtil.Text = "This Processor Gauge Face is the default"
                    Else
                        frmMainR1.tsslIOUtil.Text = "This IO Gauge Face is the default"
                    End If
                    mnuSelectAsDefault.Checked = True
                Else
                    mnuSelectAsDefault.Checked = False
                End If

                '==== Now if we did not find the requested gauge and the Snapshot_ProcTimeGaugeNdx setting 
                '-----are either left as 0 then they reflect unused ProcTime gauge indices.
                '-----so the default proc gauge was returned.
            Else
                If bolDefaultGaugeRequested = True Then
                    Dim tmp() As String = _
                        {"The index you previously saved as Default Gauge Face is not valid in Group Box, " & grpCtl.Name & ".", _
                        "It could be that you have a new version of Performance Doctor which has a different number of gauges than before. ", _
                        "Close this message and later right click on the gauge face you want to make as the default and then click on the pop-up shorcut menu to confirm you want to make it the new default.", _
                        vbTab & "The index that was saved was " & GaugeToFind_Index.ToString, _
                        vbTab & "The lowest index avail was " & Gauge_FirstIndex.ToString, _
                        vbTab & "The highest index tried was " & (Gauge_FirstIndex + CurrentIndex - 1).ToString}
                    MsgBox(String.Join(vbCrLf, tmp), _
                            MsgBoxStyle.OkOnly, _
                                "GaugeContainer_BringToFront")
                    GaugeToFind_Index = Gauge_FirstIndex
                Else
                    ' Here the index is left as it is, so the final lookup uses the same first
                    ' index.
                    If GaugeToFind_Index = Gauge_FirstIndex Then
                        MsgBox("The index used to set Default Gauge Face is not valid in Group Box, " & grpCtl.Name & "It should be the index of the lowest number gauge container in " & vbCrLf & _
                            "The index tried was " & Gauge_FirstIndex.ToString)
                    Else
                        Dim tmp() As String = _
                                {"The Gauge Index you specified in your INI file for the ", _
                                ("IO").Substring(0, 2 * CType(bolIsIO, Integer) * -1), ("UTILIZATION").Substring(0, 11 * CType(bolIsProc, Integer) * -1), _
                                " gauge on the Snapshot form is not valid." & vbCrLf & _
                                "     The index you entered was :", _
                                GaugeToFind_Index.ToString & vbCrLf, _
                                "The index will be set to ", _
                                Gauge_FirstIndex.ToString}
                        MsgBox(String.Join("", tmp))
                        GaugeToFind_Index = Gauge_FirstIndex
                    End If
                End If
            End If

            ' The lookup here is by exact name. When no control has that name the indexer gives
            ' Nothing and this call throws into the handler below.
            grpCtl.Controls("GaugeContainer" & GaugeToFind_Index).BringToFront()
        Catch ex As Exception
            '======================================================================
            '==== Grab all Error conditions and handle them all in one place
            exError = ex
            GoTo ShowError
        End Try
        Exit Sub

ShowError:
        If Not (sLabelName = "") Then
            MsgBox("Error in procedure : GaugeContainer_BringToFront" & vbCrLf + _
                   sLabelName, MsgBoxStyle.Exclamation, "GaugeContainer_BringToFront")
        ElseIf Not (Err.Description = "") Then
            MsgBox("Error in procedure : GaugeContainer_BringToFront" & vbCrLf + _
                   Err.Description, MsgBoxStyle.Exclamation, "GaugeContainer_BringToFront")
        ElseIf Not (exError.Message = "") Then
            MsgBox("Error in procedure : GaugeContainer_BringToFront" & vbCrLf & _
                                "This routine got an error. " & _
                                "The message returned is:" & vbCrLf & _
                                    exError.Message, _
                                MsgBoxStyle.Exclamation, "GaugeContainer_BringToFront")
        Else
            MsgBox("Error in procedure : GaugeContainer_BringToFront" & vbCrLf, _
                                MsgBoxStyle.Exclamation, _
                                    "GaugeContainer_BringToFront")
        End If
    End Sub

    ''' <summary>
    ''' This sets SNAP_Proc_CurrIndex and SNAP_IO_CurrIndex, and the matching MySettingsIndex
    ''' fields, from My.Settings, and lets myAppAndUserInfo override the current indexes.
    ''' SNAP_Proc_FirstIndex and SNAP_IO_FirstIndex must already be set.
    ''' </summary>
    Public Sub GaugeContainer_FindGaugesToBringToFront()
        '==== Assign the Snapshot Gauge Index Number to SNAP_Proc_CurrIndex, SNAP_IO_CurrIndex
        ' These are global variables

        '==== How to select the user desired default gauge. All gauges do not have to be created. For instance
        ' you do not have to create all 19 CPU gauges, just 1. If you wish to see the results of their 
        ' collection set Snapshot_ProcTimeGaugeNdx = "1". Changing the value "1" to "0" deletes all screen lables and tooltips
        ' from the deleted gauges as well as avoids the work to create the gauges themselves.
        ' That is is you want. Create what you want to evaluate. If you want a gauge to generate no error conditions then
        ' set it's value in My.Settings to "0" This will stop its processing and alerting as well.
        Dim sLabelName As String = ""
        Dim exError As Exception
        Try
            ' Snapshot was designed assuming the user would specify the default gauge face by setting 
            ' Snapshot_ProcTimeGaugeNdx and Snapshot_IOTimeGaugeNdx via their initialization file. Therefore,
            ' SNAP_Proc_CurrIndex and SNAP_IO_CurrIndex were never saved to their INI files. 
            ' BringGaugeToFront assumes that these are set to the default values when changes are made to 
            ' different gauge faces. In reviewing things, once a decision is made to change the default gauge,
            ' you change Snapshot_ProcTimeGaugeNdx and Snapshot_IOTimeGaugeNdx in the program .mySettings file 
            ' and SNAP_Proc_CurrIndex and SNAP_IO_CurrIndex get the corresponding values from them.
            ' The table below shows the valid combinations (similar to a Truth Table). Note that if 
            ' SNAP_Proc_MySettingsIndex equals 0 then there is a matching crossing location with the
            ' SNAP_Proc_CurrIndex that equals 0, so they are obviously equal to each other. This is always
            ' the case if SNAP_Proc_MySettingsIndex -- SNAP_Proc_CurrIndex are equal since this is the 
            ' how the default gauge is set. So they are equal we do not have to test for their equality
            ' in the table.                                              SNAP_Proc_MySettingsIndex         
            '                                                                    2    0    2    2    1 
            '                                                      Ini Setting   0    0    1    2    1
            ' SNAP_Proc_CurrIndex (the current gauge face being displayed) -------------------------------
            '                                           --0              X    X    1    2    -1
            '                                           --1 (default)    Y    0    Y    Y*    X
            '                                           --2              Y    Y    Y    Y     X
            'Where:
            '    0 = The gauge was created on the Snapshot form
            '    1 = Default gauge selected and found on the Snapshot form
            '    2 = Not set as default gauge and was found on the Snapshot form
            '    X = Invalid Entry
            '    Y = Did not check this condition, it is not valid
            '    Y* = No value here since the value was set to 0 (which is not an index value)
            '         If the value of any tested item was 0 then it was aleady deleted by default
            '        
            '    -1 = Condition cannot exist since the currently index can never be negative
            '            because it is checked for all previous conditions so the only value 
            '            can be the first gauge index or higher. SNAP_Proc_CurrIndex now starts 
            '            at 1 SNAP_Proc_FirstIndex = 1 
            '            for a valid condition to exist SNAP_Proc_MySettingsIndex must be >= 1.
            SNAP_Proc_CurrIndex = SNAP_Proc_FirstIndex
            ' Both start at the first index so they keep a usable value if a settings read below
            ' fails and this method returns early.
            SNAP_IO_CurrIndex = SNAP_IO_FirstIndex
            Try
                SNAP_Proc_MySettingsIndex = My.Settings.Snapshot_ProcTimeGaugeNdx
                SNAP_Proc_CurrIndex = SNAP_Proc_MySettingsIndex
                ' -1 means no override. An override changes only the current index, so it no
                ' longer matches the settings index and the gauge is not treated as the default.
                If Not (myAppAndUserInfo.snapProcGaugeIndex = -1) Then SNAP_Proc_CurrIndex = myAppAndUserInfo.snapProcGaugeIndex
            Catch ex As Exception
                exError = ex
                sLabelName = "My.Settings.Snapshot_ProcTimeGaugeNdx could not be retrieved"
                ' The outer handler copies this exception's message into sLabelName, so this text
                ' is what the user sees.
                Throw New ApplicationException(sLabelName)
            End Try
            Try
                SNAP_IO_MySettingsIndex = My.Settings.Snapshot_IOTimeGaugeNdx
                SNAP_IO_CurrIndex = SNAP_IO_MySettingsIndex
                If Not (myAppAndUserInfo.snapIOGaugeIndex = -1) Then SNAP_IO_CurrIndex = myAppAndUserInfo.snapIOGaugeIndex
            Catch ex As Exception
                exError = ex
                sLabelName = "My.Settings.Snapshot_IOTimeGaugeNdx could not be retrieved"
                Throw New ApplicationException(sLabelName)
            End Try
            ' By the time this is caught, the reads above have already stored -1 into the current
            ' index. Only -1 is rejected; 0 and other values pass on to
            ' GaugeContainer_BringToFront. IO is checked before Proc.
            If SNAP_IO_MySettingsIndex = -1 Then
                sLabelName = "Unexpected Condition, ""SnapshotIOTimeGaugeNdx"" = -1 "
                Throw New ApplicationException(sLabelName)
            End If
            If SNAP_Proc_MySettingsIndex = -1 Then
                sLabelName = "Unexpected Condition, ""SnapshotProcTimeGaugeNdx"" = -1 "
                Throw New ApplicationException(sLabelName)
            End If
        Catch ex As Exception
            exError = ex
            ' With sLabelName filled here, ShowError takes its first branch unless the message is
            ' empty.
            sLabelName = exError.Message
            GoTo ShowError
        End Try
        Exit Sub

ShowError:
        If Not (sLabelName = "") Then
            MsgBox("Error in procedure : GaugeContainer_FindGaugeToBringToFront" & vbCrLf + _
                   sLabelName, MsgBoxStyle.Exclamation, "GaugeContainer_FindGaugeToBringToFront")
        ElseIf Not (Err.Description = "") Then
            MsgBox("Error in procedure : GaugeContainer_FindGaugeToBringToFront" & vbCrLf + _
                   Err.Description, MsgBoxStyle.Exclamation, "GaugeContainer_FindGaugeToBringToFront")
        ElseIf Not (exError.Message = "") Then
            MsgBox("Error in procedure : GaugeContainer_FindGaugeToBringToFront" & vbCrLf & _
                                "This routine got an error. " & _
                                "The message returned is:" & vbCrLf & _
                                    exError.Message, _
                                MsgBoxStyle.Exclamation, "GaugeContainer_FindGaugeToBringToFront")
        Else
            MsgBox("Error in procedure : GaugeContainer_FindGaugeToBringToFront" & vbCrLf, _
                                MsgBoxStyle.Exclamation, _
                                    "GaugeContainer_FindGaugeToBringToFront")
        End If
    End Sub

#End Region
End Class
