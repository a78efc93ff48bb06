' Event handlers for the snapshot form, which shows gauges, graphs and disk pie charts. On load
' the form sets its colours, font and gauge layout, refreshes disk information, and fills the disk
' pie charts. Double-clicking a graph picture switches the main tab control to a fixed tab.
' Double-clicking a gauge group cycles through gauge faces stacked in that group. The context menu
' shows and saves the startup default gauge face and reports the glass setting. The handlers share
' the form's SNAP_* index fields, mnuSelectAsDefault's Checked state and My.Settings, and each one
' reports failures through its own ErrorHandler label as a message box naming the procedure.
Imports Dundas.Gauges.WinControl

Partial Public Class frmSnapshots
    Inherits System.Windows.Forms.Form

#Region " Global Vars "


#End Region

#Region " frmSnapshots Form Specific Functions/Subroutines "

    ''' <summary>
    ''' Runs the setup steps in order: colours, font and combo first, then the gauge layout, then
    ''' disk data, and finally the pie charts that depend on that data. Any failure jumps to
    ''' ErrorHandler, and the remaining steps are skipped.
    ''' </summary>
    Private Sub frmSnapShot_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        On Error GoTo ErrorHandler

        ' Holds a custom error text; when it is non-empty, ErrorHandler shows it in place of
        ' Err.Description.
        Dim SkipErrorHandler As String

        Dim bytMinTmrs() As String = New String() {"X"}

        Me.BackColor = myAppAndUserInfo.DefaultBackGndColor


        ' The tooltip list blends into the form's background and is set off only by a single-line
        ' border.
        Me.lstMixToolTip.BackColor = myAppAndUserInfo.DefaultBackGndColor
        Me.lstMixToolTip.BorderStyle = BorderStyle.FixedSingle

        Me.Font = New Font("Tahoma", 8.25, FontStyle.Regular)

        ' SelectedIndex 0 needs the combo to hold at least one item; with an empty list, setting
        ' it raises an error that On Error sends to ErrorHandler.
        Me.cmbWhatToDisplay.SelectedIndex = 0


        Call PositionGaugesOnSnapshotForm()

        ' A True return is treated as a failure here, so the pie charts are not filled and the
        ' user sees the custom text instead.
        If frmDiskUnit.UpdateDiskInfo(False) Then
            SkipErrorHandler = """UpdateDiskInfo"" returned an error"
            GoTo ErrorHandler
        End If


        ' ErrorMsg starts empty, and a non-empty value after the call is taken as a sign that the
        ' charts could not be filled.
        Dim ErrorMsg As String = ""

        Call FillDiskPieChartControls(ErrorMsg)

        ' With no message the retry button stays hidden; otherwise it becomes visible with the
        ' message as its caption, and clicking it runs btnScrollThruCharts_Click to try the fill
        ' again.
        If ErrorMsg = "" Then
            Me.btnScrollThruCharts.Visible = False
        Else

            Me.btnScrollThruCharts.Visible = True
            Me.btnScrollThruCharts.Text = ErrorMsg
        End If

        ' Each of these three pictures has a double-click handler below that selects a tab on the
        ' main tab control.
        g_toolTip.SetToolTip(Me.pctUtilizationGraph, "Double Click to see Details")
        g_toolTip.SetToolTip(Me.pctIOGraph, "Double Click to see Details")
        g_toolTip.SetToolTip(Me.pctCoreUse, "Double Click to see Details")

        ' If this changes the state, it fires chkScroll_CheckedChanged, which colours the box
        ' green.
        Me.chkScroll.Checked = True

        ' Leaving here keeps the normal path from falling through into ErrorHandler.
        Exit Sub

ErrorHandler:
        ' Message priority is the custom text first, then Err.Description, then a bare heading.
        If SkipErrorHandler <> "" Then
            MsgBox("Error in procedure : frmSnapShot_Load" & vbCrLf & SkipErrorHandler _
                    , MsgBoxStyle.Exclamation, "frmSnapShot_Load")
        ElseIf Err.Description <> "" Then
            MsgBox("Error in procedure : frmSnapShot_Load" & vbCrLf & Err.Description _
                    , MsgBoxStyle.Exclamation, "frmSnapShot_Load")
        Else
            MsgBox("Error in procedure : frmSnapShot_Load" & vbCrLf _
                      , MsgBoxStyle.Exclamation, "frmSnapShot_Load")
        End If

    End Sub


    Private Sub cmbSizeMode_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)


    End Sub

    ''' <summary>
    ''' Selects tab index 2 of the main tab control; the I/O and core-use pictures below select tabs
    ''' 3 and 4 in the same way.
    ''' </summary>
    Private Sub pctUtilizationGraph_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles pctUtilizationGraph.DoubleClick

        On Error GoTo ErrorHandler

        ctlMainTabCtl.SelectedIndex = 2

        Exit Sub

ErrorHandler:
        Dim weGotAnError As String

        ' In VB a string that was never assigned compares equal to "", so in practice the text
        ' here comes from Err.Description.
        If weGotAnError <> "" Then
            MsgBox("Error in procedure : pctUtilizationGraph_DoubleClick" & vbCrLf & weGotAnError _
                    , MsgBoxStyle.Exclamation, "pctUtilizationGraph_DoubleClick")
        ElseIf Err.Description <> "" Then
            MsgBox("Error in procedure : pctUtilizationGraph_DoubleClick" & vbCrLf & Err.Description _
                    , MsgBoxStyle.Exclamation, "pctUtilizationGraph_DoubleClick")
        Else
            MsgBox("Error in procedure : pctUtilizationGraph_DoubleClick" & vbCrLf _
                      , MsgBoxStyle.Exclamation, "pctUtilizationGraph_DoubleClick")
        End If

    End Sub

    ''' <summary>
    ''' The body shows only a critical notice and exits; the two handlers for the numbered combos
    ''' below follow the same pattern.
    ''' </summary>
    Private Sub cmbDiskToMonitor_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

        On Error GoTo ErrorHandler


        MsgBox(" ""cmbDiskToMonitor"" HAS BEEN REMOVED", MsgBoxStyle.Critical)
        Exit Sub


ErrorHandler:
        Dim weGotAnError As String

        If weGotAnError <> "" Then
            MsgBox("Error in procedure : cmbDiskToMonitor_SelectedIndexChanged" & vbCrLf & weGotAnError _
                    , MsgBoxStyle.Exclamation, "cmbDiskToMonitor_SelectedIndexChanged")
        ElseIf Err.Description <> "" Then
            MsgBox("Error in procedure : cmbDiskToMonitor_SelectedIndexChanged" & vbCrLf & Err.Description _
                    , MsgBoxStyle.Exclamation, "cmbDiskToMonitor_SelectedIndexChanged")
        Else
            MsgBox("Error in procedure : cmbDiskToMonitor_SelectedIndexChanged" & vbCrLf _
                      , MsgBoxStyle.Exclamation, "cmbDiskToMonitor_SelectedIndexChanged")
        End If

    End Sub

    ''' <summary>
    ''' Double-clicking the I/O graph selects tab index 3 of the main tab control.
    ''' </summary>
    Private Sub pctIOGraph_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles pctIOGraph.DoubleClick

        On Error GoTo ErrorHandler

        ctlMainTabCtl.SelectedIndex = 3

        Exit Sub

ErrorHandler:
        Dim weGotAnError As String

        If weGotAnError <> "" Then
            MsgBox("Error in procedure : pctIOGraph_DoubleClick" & vbCrLf & weGotAnError _
                    , MsgBoxStyle.Exclamation, "pctIOGraph_DoubleClick")
        ElseIf Err.Description <> "" Then
            MsgBox("Error in procedure : pctIOGraph_DoubleClick" & vbCrLf & Err.Description _
                    , MsgBoxStyle.Exclamation, "pctIOGraph_DoubleClick")
        Else
            MsgBox("Error in procedure : pctIOGraph_DoubleClick" & vbCrLf _
                      , MsgBoxStyle.Exclamation, "pctIOGraph_DoubleClick")
        End If

    End Sub

    ''' <summary>
    ''' Double-clicking the core-use graph selects tab index 4 of the main tab control.
    ''' </summary>
    Private Sub pctCoreUse_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles pctCoreUse.DoubleClick

        On Error GoTo ErrorHandler

        ctlMainTabCtl.SelectedIndex = 4

        Exit Sub

ErrorHandler:
        Dim weGotAnError As String

        If weGotAnError <> "" Then
            MsgBox("Error in procedure : pctCoreUse_DoubleClick" & vbCrLf & weGotAnError _
                    , MsgBoxStyle.Exclamation, "pctCoreUse_DoubleClick")
        ElseIf Err.Description <> "" Then
            MsgBox("Error in procedure : pctCoreUse_DoubleClick" & vbCrLf & Err.Description _
                    , MsgBoxStyle.Exclamation, "pctCoreUse_DoubleClick")
        Else
            MsgBox("Error in procedure : pctCoreUse_DoubleClick" & vbCrLf _
                      , MsgBoxStyle.Exclamation, "pctCoreUse_DoubleClick")
        End If

    End Sub

    ''' <summary>
    ''' Shows the same critical notice for the second combo and exits.
    ''' </summary>
    Private Sub cmbDiskToMonitor2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

        On Error GoTo ErrorHandler

        MsgBox(" ""cmbDiskToMonitor2"" HAS BEEN REMOVED", MsgBoxStyle.Critical)
        Exit Sub

ErrorHandler:
        Dim weGotAnError As String

        If weGotAnError <> "" Then
            MsgBox("Error in procedure : cmbDiskToMonitor2_SelectedIndexChanged" & vbCrLf & weGotAnError _
                    , MsgBoxStyle.Exclamation, "cmbDiskToMonitor2_SelectedIndexChanged")
        ElseIf Err.Description <> "" Then
            MsgBox("Error in procedure : cmbDiskToMonitor2_SelectedIndexChanged" & vbCrLf & Err.Description _
                    , MsgBoxStyle.Exclamation, "cmbDiskToMonitor2_SelectedIndexChanged")
        Else
            MsgBox("Error in procedure : cmbDiskToMonitor2_SelectedIndexChanged" & vbCrLf _
                      , MsgBoxStyle.Exclamation, "cmbDiskToMonitor2_SelectedIndexChanged")
        End If
    End Sub

    ''' <summary>
    ''' Shows the same critical notice for the third combo and exits.
    ''' </summary>
    Private Sub cmbDiskToMonitor3_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

        On Error GoTo ErrorHandler

        MsgBox(" ""cmbDiskToMonitor3_"" HAS BEEN REMOVED", MsgBoxStyle.Critical)
        Exit Sub

ErrorHandler:
        Dim weGotAnError As String

        If weGotAnError <> "" Then
            MsgBox("Error in procedure : cmbDiskToMonitor3_SelectedIndexChanged" & vbCrLf & weGotAnError _
                    , MsgBoxStyle.Exclamation, "cmbDiskToMonitor3_SelectedIndexChanged")
        ElseIf Err.Description <> "" Then
            MsgBox("Error in procedure : cmbDiskToMonitor3_SelectedIndexChanged" & vbCrLf & Err.Description _
                    , MsgBoxStyle.Exclamation, "cmbDiskToMonitor3_SelectedIndexChanged")
        Else
            MsgBox("Error in procedure : cmbDiskToMonitor3_SelectedIndexChanged" & vbCrLf _
                      , MsgBoxStyle.Exclamation, "cmbDiskToMonitor3_SelectedIndexChanged")
        End If
    End Sub

    ''' <summary>
    ''' Advances the processor-utilization group to its next stacked gauge face. It does this
    ''' whether the group box itself or any of GaugeContainer1 to 13 is double-clicked. It then
    ''' redraws the gauge and syncs the default-face indicators.
    ''' </summary>
    Private Sub grpProcUtil_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles grpProcUtil.DoubleClick, GaugeContainer13.DoubleClick, GaugeContainer12.DoubleClick, GaugeContainer11.DoubleClick, GaugeContainer10.DoubleClick, GaugeContainer9.DoubleClick, GaugeContainer8.DoubleClick, GaugeContainer7.DoubleClick, GaugeContainer6.DoubleClick, GaugeContainer5.DoubleClick, GaugeContainer4.DoubleClick, GaugeContainer3.DoubleClick, GaugeContainer2.DoubleClick, GaugeContainer1.DoubleClick

        Dim ctlCtrlIsInGrpProcUtil As Boolean
        Dim ex As Exception
        Dim weGotAnError As String = ""


        Try
            ' The indexer looks up a direct child of the form by name and returns Nothing if it is
            ' absent; in that case the next lookup fails and the Catch reports the error.
            Dim ctlTblLayPanDiskUse As TableLayoutPanel : ctlTblLayPanDiskUse = Me.Controls("tlpDiskUse")
            Dim ctlKidsOfGrpBx As Control





            ctlKidsOfGrpBx = ctlTblLayPanDiskUse.Controls("grpProcUtil")
            '==========================================================================================
            Dim strCtrlName As String
            ' For example, a current index of 4 makes the wanted index 5, and the group's children
            ' are then searched for a matching gauge container.
            Dim intWantedIndex As Integer

            '================================================================

            intWantedIndex = Me.SNAP_Proc_CurrIndex + 1

            ' Check to see if that Control IS inside of this GroupBox. 
            For Each ctlHmmCanBeAnything As Control In ctlKidsOfGrpBx.Controls

                'Get the Name of this control
                strCtrlName = ctlHmmCanBeAnything.Name


                ' The match is by substring, so a wanted index of 1 also matches names such as
                ' GaugeContainer10 to GaugeContainer13.
                If strCtrlName.Contains("GaugeContainer" & intWantedIndex) = True Then
                    ctlCtrlIsInGrpProcUtil = True
                    Exit For
                End If
            Next

            ' Wraps around at the end of the set. For example, if the last face is 13 and no child
            ' name contains GaugeContainer14, the index returns to SNAP_Proc_FirstIndex.
            If ctlCtrlIsInGrpProcUtil Then
                SNAP_Proc_CurrIndex = intWantedIndex
            Else
                SNAP_Proc_CurrIndex = Me.SNAP_Proc_FirstIndex
            End If

            Dim thisGaugeC As GaugeContainer

            ' Fetches the container by its exact name and raises it above its siblings, which
            ' makes it the visible face in the stack.
            thisGaugeC = ctlKidsOfGrpBx.Controls("GaugeContainer" & Me.SNAP_Proc_CurrIndex)
            thisGaugeC.BringToFront()

            ' Each face is switched as it is shown, so the new face follows the current
            ' SNAP_GlassEffect setting.
            If SNAP_GlassEffect Then
                thisGaugeC.CircularGauges("Default").BackFrame.GlassEffect = GlassEffect.Simple
            Else
                thisGaugeC.CircularGauges("Default").BackFrame.GlassEffect = GlassEffect.None
            End If

            ' Redraws the gauges with the latest host figures: total utilization, and I/O per
            ' second taken as the user plus MCP rates.
            Call UpdateGaugesOnSnapshotForm(HostDataStats.TotalUtil, _
                                            HostDataStats.UserIOperSec + HostDataStats.MCPIOperSec)


            ' The main form's status text and the Select As Default check both show whether the
            ' face now on top is the saved default.
            If SNAP_Proc_CurrIndex = SNAP_Proc_MySettingsIndex Then
                frmMainR1.tsslProcUtil.Text = "This Proc Util Gauge Face is the default: " _
                                               & SNAP_Proc_MySettingsIndex.ToString
                mnuSelectAsDefault.Checked = True
            Else
                frmMainR1.tsslProcUtil.Text = ""
                mnuSelectAsDefault.Checked = False

            End If

        Catch ex
            ' In VB a Catch also fills Err, so ErrorHandler normally shows Err.Description for
            ' errors caught here.
            GoTo ErrorHandler
        End Try

        Exit Sub

ErrorHandler:

        If weGotAnError <> "" Then
            MsgBox("Error in procedure : grpProcUtil_DoubleClick" & vbCrLf & weGotAnError, _
                   MsgBoxStyle.Exclamation, "grpProcUtil_DoubleClick")

        ElseIf Err.Description <> "" Then

            MsgBox("Error in procedure : grpProcUtil_DoubleClick" & vbCrLf & Err.Description, _
                     MsgBoxStyle.Exclamation, "grpProcUtil_DoubleClick")

        ElseIf ex.Message <> "" Then

            MsgBox("Error in procedure : grpProcUtil_DoubleClick" & vbCrLf & _
                   "This routine got an error. The message returned is:" & vbCrLf & _
                   ex.Message, MsgBoxStyle.Exclamation, "grpProcUtil_DoubleClick")
        Else
            MsgBox("Error in procedure : grpProcUtil_DoubleClick" & vbCrLf, _
                      MsgBoxStyle.Exclamation, "grpProcUtil_DoubleClick")
        End If

    End Sub


    ''' <summary>
    ''' Handles double-clicks on the I/O rate group and its gauge containers, and leaves the face
    ''' change to IOGaugeFaceChange.
    ''' </summary>
    Private Sub grpIORate_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) _
        Handles grpIORate.DoubleClick, GaugeContainer14.DoubleClick, GaugeContainer24.DoubleClick _
        , GaugeContainer15.DoubleClick, GaugeContainer16.DoubleClick _
        , GaugeContainer17.DoubleClick, GaugeContainer18.DoubleClick _
        , GaugeContainer19.DoubleClick, GaugeContainer20.DoubleClick _
        , GaugeContainer21.DoubleClick, GaugeContainer23.DoubleClick, _
        GaugeContainer34.DoubleClick

        Dim ex As Exception
        Dim weGotAnError As String = ""


        Try

            IOGaugeFaceChange()

        Catch ex
            ' Copies the exception message so that ErrorHandler shows it through the first branch.
            weGotAnError = ex.Message
            GoTo ErrorHandler
        End Try

        Exit Sub

ErrorHandler:

        If weGotAnError <> "" Then
            MsgBox("Error in procedure : grpIORate_DoubleClick" & vbCrLf & weGotAnError, _
                   MsgBoxStyle.Exclamation, "grpIORate_DoubleClick")

        ElseIf Err.Description <> "" Then

            MsgBox("Error in procedure : grpIORate_DoubleClick" & vbCrLf & Err.Description, _
                     MsgBoxStyle.Exclamation, "grpIORate_DoubleClick")

        ElseIf ex.Message <> "" Then

            MsgBox("Error in procedure : grpIORate_DoubleClick" & vbCrLf & _
                   "This routine got an error. The message returned is:" & vbCrLf & _
                   ex.Message, MsgBoxStyle.Exclamation, "grpIORate_DoubleClick")
        Else
            MsgBox("Error in procedure : grpIORate_DoubleClick" & vbCrLf, _
                      MsgBoxStyle.Exclamation, "grpIORate_DoubleClick")
        End If

    End Sub

    Private Sub Label5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label5.Click

    End Sub

    Private Sub txtAlert_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtDiskSpaceAlert.TextChanged

    End Sub

    Private Sub Label25_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label99.Click

    End Sub

    Private Sub grpDisks_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles grpDisks.Enter

    End Sub


    Private Sub grpProcUtil_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    ''' <summary>
    ''' The box's text colour tracks its state: green when scrolling is on and red when it is off.
    ''' </summary>
    Private Sub chkScroll_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkScroll.CheckedChanged
        If Me.chkScroll.Checked Then
            Me.chkScroll.ForeColor = Color.Green
        Else
            Me.chkScroll.ForeColor = Color.Red
        End If
    End Sub

    Private Sub frmSnapshots_Resize(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Resize


    End Sub

    ''' <summary>
    ''' Retry path for the pie charts. It sets the shared bolSkipOneObservation flag first, then
    ''' refills the charts and applies the same button logic as the load handler.
    ''' </summary>
    Private Sub btnScrollThruCharts_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnScrollThruCharts.Click

        Dim ex As Exception
        Dim weGotAnError As String = ""

        Try
            ' The flag is set before the refill, so it is already True while
            ' FillDiskPieChartControls runs.
            bolSkipOneObservation = True
            Dim ErrorMsg As String = ""

            Call FillDiskPieChartControls(ErrorMsg)

            If ErrorMsg = "" Then
                Me.btnScrollThruCharts.Visible = False
            Else

                Me.btnScrollThruCharts.Visible = True
                Me.btnScrollThruCharts.Text = ErrorMsg
            End If

        Catch ex
            weGotAnError = ex.Message
            GoTo ErrorHandler
        End Try

        Exit Sub

ErrorHandler:


        If weGotAnError <> "" Then
            MsgBox("Error in procedure : btnScrollThruCharts_Click" & vbCrLf & weGotAnError, _
                   MsgBoxStyle.Exclamation, "btnScrollThruCharts_Click")

        ElseIf Err.Description <> "" Then

            MsgBox("Error in procedure : btnScrollThruCharts_Click" & vbCrLf & Err.Description, _
                     MsgBoxStyle.Exclamation, "btnScrollThruCharts_Click")

        ElseIf ex.Message <> "" Then

            MsgBox("Error in procedure : btnScrollThruCharts_Click" & vbCrLf & _
                   "This routine got an error. The message returned is:" & vbCrLf & _
                   ex.Message, MsgBoxStyle.Exclamation, "btnScrollThruCharts_Click")
        Else
            MsgBox("Error in procedure : btnScrollThruCharts_Click" & vbCrLf, _
                      MsgBoxStyle.Exclamation, "btnScrollThruCharts_Click")
        End If

    End Sub

    ''' <summary>
    ''' Before the context menu shows, sets the check and text of its first two items from the state
    ''' of whichever gauge group opened it.
    ''' </summary>
    Private Sub ContextMenuStrip1_Opening(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles ContextMenuStrip1.Opening

        Dim IsIORateGaugeInUse As Boolean
        Dim IsProcUtilGaugeInUse As Boolean
        Dim IsGlassOn As Boolean
        Dim ex As Exception
        Dim weGotAnError As String = ""
        ' SourceControl is the control the menu was opened on, and its name decides whether the
        ' processor or the I/O indexes are read.
        Dim myCtx As ContextMenuStrip = sender
        Dim CtrlSourceOfcontextMenu As Control = myCtx.SourceControl
        Dim bytGaugeIndex As Integer
        Dim strTmpMsg As String = ""


        Try


            Dim stripItem As ToolStripMenuItem

            If CtrlSourceOfcontextMenu IsNot Nothing Then
                weGotAnError = CtrlSourceOfcontextMenu.Name
            End If


            ' ================================ Check the Gauge Face Index Default values =========================================
            If CtrlSourceOfcontextMenu.Name.Contains("Proc") Then
                ' Checked means the face shown matches the saved settings index. The second flag
                ' compares against the index held in myAppAndUserInfo.
                IsProcUtilGaugeInUse = (Me.SNAP_Proc_CurrIndex = Me.SNAP_Proc_MySettingsIndex)
                IsIORateGaugeInUse = (Me.SNAP_Proc_CurrIndex = myAppAndUserInfo.snapProcGaugeIndex)
                bytGaugeIndex = SNAP_Proc_CurrIndex

            ElseIf CtrlSourceOfcontextMenu.Name.Contains("IO") Then
                IsProcUtilGaugeInUse = (Me.SNAP_IO_CurrIndex = Me.SNAP_IO_MySettingsIndex)
                IsIORateGaugeInUse = (Me.SNAP_IO_CurrIndex = myAppAndUserInfo.snapIOGaugeIndex)
                bytGaugeIndex = SNAP_IO_CurrIndex
            Else
                ' A name with neither word is treated as a setup error; strTmpMsg keeps the text
                ' so that ErrorHandler shows it first.
                strTmpMsg = "Programming error. Group box does not contain either ""IO"" or ""Proc"" " & vbCrLf & _
                    "ContextMenuControl SourceControl = " & _
                    CtrlSourceOfcontextMenu.Name
                Throw New ApplicationException(strTmpMsg)

            End If

            stripItem = myCtx.Items(0)

            '-------------------------------------------------------------
            With stripItem

                ' Worked example: current index 3, settings index 5 and app-info index 3 give an
                ' unchecked item labelled as coming from the INI file, with (Index=3).
                .Checked = IsProcUtilGaugeInUse

                ' The startup-default wording takes priority over the INI wording when both
                ' comparisons are true.
                If IsProcUtilGaugeInUse Then

                    .Text = "This Gauge Face is the startup default" _
                            & "(Index=" & bytGaugeIndex.ToString & ")"

                ElseIf IsIORateGaugeInUse Then

                    .Text = "This Gauge Face Index is from your INI file " _
                            & "(Index=" & bytGaugeIndex.ToString & ")"
                Else

                    .Text = "Click to set this Gauge Face as the startup default" _
                            & "(Index=" & bytGaugeIndex.ToString & ")"

                End If

            End With
            ' ================================ Check for the Glass Value =========================================

            IsGlassOn = Me.SNAP_GlassEffect


            '-------------------------------------------------------------
            stripItem = myCtx.Items(1)
            ' The second item mirrors SNAP_GlassEffect, and its caption offers the opposite
            ' action.
            With stripItem
                .Checked = IsGlassOn


                If .Checked Then
                    .Text = "Click to turn Glass Effect OFF"
                Else
                    .Text = "Click to turn Glass Effect ON"
                End If

            End With

            ' Leaving Cancel False lets the menu open with the updated items.
            e.Cancel = False

        Catch ex
            GoTo ErrorHandler
        End Try

        Exit Sub

ErrorHandler:

        If strTmpMsg <> "" Then
            MsgBox("Error in procedure : ContextMenuStrip1_Opening" & vbCrLf & strTmpMsg, _
                   MsgBoxStyle.Exclamation, "ContextMenuStrip1_Opening")

        ElseIf Err.Description <> "" Then

            MsgBox("Error in procedure : ContextMenuStrip1_Opening" & vbCrLf & Err.Description, _
                     MsgBoxStyle.Exclamation, "ContextMenuStrip1_Opening")

        ElseIf ex.Message <> "" Then

            MsgBox("Error in procedure : ContextMenuStrip1_Opening" & vbCrLf & _
                   "This routine got an error. The message returned is:" & vbCrLf & _
                   ex.Message, MsgBoxStyle.Exclamation, "ContextMenuStrip1_Opening")
        Else
            MsgBox("Error in procedure : ContextMenuStrip1_Opening" & vbCrLf, _
                      MsgBoxStyle.Exclamation, "ContextMenuStrip1_Opening")
        End If

    End Sub

    ''' <summary>
    ''' Saves the face now showing as the startup default for its gauge group, or, if the item is
    ''' already checked, only reports that it is the default.
    ''' </summary>
    Private Sub mnuSelectAsDefault_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuSelectAsDefault.Click

        Dim IsIORateGaugeInUse As Boolean
        Dim IsProcUtilGaugeInUse As Boolean
        Dim ex As Exception
        Dim weGotAnError As String = ""
        ' The menu item's Owner is cast back to its context menu, so the same SourceControl that
        ' the Opening handler read decides the gauge group.
        Dim myCtx As ContextMenuStrip = CType(Me.mnuSelectAsDefault.Owner, ContextMenuStrip)

        Dim ctlUserControl As Control = myCtx.SourceControl
        Dim ctlUserControlName As String = ctlUserControl.Name

        Try


            '=====================================================================================
            'SELECT AS DEFAULT
            'Gauge double click Menu Item "Select as Default"

            If myCtx.SourceControl.Name.Contains("Proc") Then
                IsProcUtilGaugeInUse = True
            ElseIf myCtx.SourceControl.Name.Contains("IO") Then
                IsIORateGaugeInUse = True
            Else
                weGotAnError = "Programming error. Group box does not contain either ""IO"" or ""Proc"" " & vbCrLf & _
                    "The ContextMenu.SourcControl.Name = " & _
                    myCtx.SourceControl.Name
                Throw New ApplicationException(weGotAnError)

            End If

            ' A checked item means this face is already the default, so only the status text
            ' changes and nothing is written to settings.
            If mnuSelectAsDefault.Checked Then



                If IsProcUtilGaugeInUse = True Then

                    frmMainR1.tsslProcUtil.Text = " This Processor Utilization Gauge is currently the default"


                ElseIf IsIORateGaugeInUse = True Then

                    frmMainR1.tsslIOUtil.Text = " This IO Utilization Gauge is currently the default"

                Else
                    weGotAnError = "Programming error #1"
                    Throw New ApplicationException(weGotAnError)
                End If

            Else
                ' Worked example: processor face 7 showing and the item unchecked gives
                ' SNAP_Proc_MySettingsIndex 7 and Snapshot_ProcTimeGaugeNdx 7, with the status
                ' text ending in 7.
                mnuSelectAsDefault.Checked = True

                If IsProcUtilGaugeInUse = True Then

                    SNAP_Proc_MySettingsIndex = SNAP_Proc_CurrIndex
                    My.Settings.Snapshot_ProcTimeGaugeNdx = SNAP_Proc_MySettingsIndex

                    frmMainR1.tsslProcUtil.Text = "Processor Util Gauge Face Ndx Default set to " _
                                                   & SNAP_Proc_MySettingsIndex.ToString


                ElseIf IsIORateGaugeInUse = True Then

                    SNAP_IO_MySettingsIndex = SNAP_IO_CurrIndex
                    My.Settings.Snapshot_IOTimeGaugeNdx = SNAP_IO_MySettingsIndex

                    frmMainR1.tsslIOUtil.Text = "IO Util Gauge Face Ndx Default set to " _
                                                & SNAP_IO_MySettingsIndex.ToString

                Else
                    weGotAnError = "Programming error #1"
                    Throw New ApplicationException(weGotAnError)
                End If

                ' Only this branch writes to settings, and Save persists the new index so it can
                ' be read at the next start.
                My.Settings.Save()
            End If


            ' ============================================================================================
        Catch ex
            GoTo ErrorHandler
        End Try

        Exit Sub

ErrorHandler:
        ' weGotAnError carries the group-name error text when set; otherwise the text comes from
        ' Err.Description, which a Catch fills in VB.
        If weGotAnError <> "" Then
            MsgBox("Error in procedure : mnuSelectAsDefault_Click" & vbCrLf & weGotAnError, _
                   MsgBoxStyle.Exclamation, "mnuSelectAsDefault_Click")

        ElseIf Err.Description <> "" Then

            MsgBox("Error in procedure : mnuSelectAsDefault_Click" & vbCrLf & Err.Description, _
                     MsgBoxStyle.Exclamation, "mnuSelectAsDefault_Click")

        ElseIf ex.Message <> "" Then

            MsgBox("Error in procedure : mnuSelectAsDefault_Click" & vbCrLf & _
                   "This routine got an error. The message returned is:" & vbCrLf & _
                   ex.Message, MsgBoxStyle.Exclamation, "mnuSelectAsDefault_Click")
        Else
            MsgBox("Error in procedure : mnuSelectAsDefault_Click" & vbCrLf, _
                      MsgBoxStyle.Exclamation, "mnuSelectAsDefault_Click")
        End If

    End Sub
#End Region


End Class
