' Routines for the IO rate form's gauges. They choose which host statistics feed the gauges,
' decide which of the stacked gauge containers in a group box is on top, cycle through those
' faces, and switch the statistic shown by resetting scale maximums, state bands, labels and
' tooltips on every container. Containers are found by the name "GaugeContainer" followed by an
' index. IOStatToDisplay and the IO_IOgauge_* indexes are shared state between the routines.
' GaugeContainer_FindGaugesToBringToFront should run first, because the face and statistic
' routines compare the current index with the saved settings index to mark the default face. Every
' routine reports failures in a message box rather than passing them to its caller.
Imports Dundas.Gauges.WinControl
Partial Public Class frmIORate
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Copies the KB/sec and IO/sec figures for the selected statistic from HostDataStats into the
    ''' globals the gauges read. Both interrupt types read the same interrupt rate into the KB slot,
    ''' and the IO slot gets the fixed value 9999999 instead of a host figure.
    ''' </summary>
    Public Sub UpdateGlobalsFromHostData()
        ' A runtime error jumps to Error_Handler with Err filled and Comment still empty, so the
        ' Err.Description branch reports it.
        On Error GoTo Error_Handler
        Dim Comment As String = ""

        Select Case IOStatToDisplay
            Case IOStatType.User
                KBsDisplayedInCurrentGauge = HostDataStats.UserKBperSec
                IOsDisplayedInCurrentGauge = HostDataStats.UserIOperSec
            Case IOStatType.MCP
                KBsDisplayedInCurrentGauge = HostDataStats.MCPKBperSec
                IOsDisplayedInCurrentGauge = HostDataStats.MCPIOperSec
            Case IOStatType.DataComm
                KBsDisplayedInCurrentGauge = HostDataStats.DataCommKBperSec
                IOsDisplayedInCurrentGauge = HostDataStats.DataCommIOperSec
            Case IOStatType.Interrupts, IOStatType.InterruptsPlusAllOtherIOs
                KBsDisplayedInCurrentGauge = HostDataStats.IOInterruptsPerSec
                IOsDisplayedInCurrentGauge = 9999999
            ' Any value not listed, such as Undefined, is treated as an error: Comment is set so
            ' the handler's first branch shows the enum name.
            Case Else 'Comment can't be an zero only if there was an error!
                Comment = " unexpected enum : " & IOStatToDisplay.ToString
                GoTo Error_Handler
        End Select

        ' Without this exit the normal path would fall through into Error_Handler and show an
        ' empty error box.
        Exit Sub 'Normal exit

Error_Handler:
        ' Precedence is our own Comment first, then the runtime error text, then a bare message.
        If Not Comment = "" Then
            MsgBox("Error in procedure : UpdateGlobalsFromHostData" & vbCrLf & Comment, MsgBoxStyle.Exclamation, "UpdateGlobalsFromHostData")
        ElseIf Not Err.Description = "" Then
            MsgBox("Error in procedure : UpdateGlobalsFromHostData" & vbCrLf & Err.Description, MsgBoxStyle.Exclamation, "UpdateGlobalsFromHostData")
        Else
            MsgBox("Error in procedure : UpdateGlobalsFromHostData" & vbCrLf, MsgBoxStyle.Exclamation, "UpdateGlobalsFromHostData")
        End If
    End Sub

    ''' <summary>
    ''' Looks in grpCtl for a control whose name contains "GaugeContainer" plus GaugeToFind_Index,
    ''' sets the menu item's check mark, and then brings that container to front. GaugeToFind_Index
    ''' is ByRef, so when the index is replaced by Gauge_FirstIndex the caller gets the corrected
    ''' value back.
    ''' </summary>
    Public Sub GaugeContainer_BringToFront(ByVal grpCtl As GroupBox, ByRef GaugeToFind_Index As Integer, ByVal Gauge_FirstIndex As Integer, bolDefaultGaugeRequested As Boolean, mnuSelectAsDefault As ToolStripMenuItem)
        'bolDefaultGaugeRequested = True is the index to use as the default gauge on this group box or form else False means no checking is needed since the sender is calling this.
        Dim Comment As String = ""

        Dim GaugeFound As Boolean
        Dim GaugeIndex As Integer 'Used to see if the current "GaugeContainer" index within the group box exists.
        Dim ex As Exception

        ' GaugeIndex counts every child control, not only matches, and feeds the "highest index
        ' tried" figure below.
        GaugeIndex = 0
        Try
            ' The menu item's owner is taken as the context menu strip so it can be put back on
            ' the group box inside the loop.
            Dim mnuStrip As System.Windows.Forms.ContextMenuStrip = mnuSelectAsDefault.Owner 'To be used a little later to re-assign

            ' All children are scanned even after a match, because the context menu is reassigned
            ' on each pass.
            For Each ctlGauge In grpCtl.Controls
                GaugeIndex = GaugeIndex + 1
                Dim ctn As String = ctlGauge.Name()
                If ctlGauge.Name.Contains("GaugeContainer" & GaugeToFind_Index) Then
                    GaugeFound = True
                End If
                'Reassign the context menu since when a bring to front is done, it sets to the last one brought to front.
                grpCtl.ContextMenuStrip = mnuStrip
            Next

            ' Found: the check mark follows bolDefaultGaugeRequested. Saved default missing: warn
            ' and reset. Otherwise: warn, and reset only when the index differs from the first
            ' one.
            If GaugeFound Then
                If bolDefaultGaugeRequested Then
                    frmMainR1.tsslIOUtil.Text = "This IO Gauge Face is the default"
                    mnuSelectAsDefault.Checked = True
                Else
                    mnuSelectAsDefault.Checked = False
                End If
            ElseIf bolDefaultGaugeRequested Then
                ' The highest index is derived from the control count. Example: first index 1 and
                ' five child controls give 1 + 5 - 1 = 5.
                MsgBox("The index you previously saved as Default Gauge Face is not valid in Group Box, " & grpCtl.Name & "." & vbCrLf & _
                        "It could be that you have a new version of Performance Doctor which has a different number of gauges than before. " & vbCrLf & _
                        "Close this message and later right click on the gauge face you want to make as the default and then click on the " & _
                        "pop-up shorcut menu to confirm you want to make it the new default." & vbCrLf & vbTab & _
                        "The index that was saved was " & GaugeToFind_Index.ToString & vbCrLf & vbTab & _
                        "The lowest index avail was " & Gauge_FirstIndex.ToString & vbCrLf & vbTab & _
                        "The highest index tried was " & (Gauge_FirstIndex + GaugeIndex - 1).ToString, MsgBoxStyle.OkOnly, "GaugeContainer_BringToFront")
                ' Falls back to the lowest container so the bring-to-front below has a name to
                ' look up.
                GaugeToFind_Index = Gauge_FirstIndex
            Else
                ' When even the first index isn't found, no reset is possible. The lookup below
                ' then returns nothing, and the resulting exception is reported through
                ' Error_Handler.
                If GaugeToFind_Index = Gauge_FirstIndex Then
                    MsgBox("The index used to set Default Gauge Face is not valid in Group Box, " & grpCtl.Name & "It should be the index of the lowest number gauge container in " &
                      vbCrLf & "The index tried was " & Gauge_FirstIndex.ToString)
                Else
                    MsgBox("The Gauge Index you specified in your INI file for the IO gauge on the IO form is not valid." & vbCrLf &
                           "     The index you entered was :" & GaugeToFind_Index.ToString & vbCrLf &
                           "The index will be set to " & Gauge_FirstIndex.ToString)
                    GaugeToFind_Index = Gauge_FirstIndex
                End If
            End If

            ' The string indexer of a control collection returns Nothing for an unknown name, so a
            ' missing container fails here and lands in the Catch.
            grpCtl.Controls("GaugeContainer" & GaugeToFind_Index).BringToFront()
        Catch ex
            ' Catch ex stores the exception in the variable declared above. VB also fills Err from
            ' a caught exception, so the Err.Description branch normally reports it before the
            ' ex.Message branch.
            GoTo Error_Handler
        End Try

        Exit Sub 'Normal exit

Error_Handler:
        If Not Comment = "" Then
            MsgBox("Error in procedure : GaugeContainer_BringToFront" & vbCrLf & Comment, MsgBoxStyle.Exclamation, "GaugeContainer_BringToFront")
        ElseIf Not Err.Description = "" Then
            MsgBox("Error in procedure : GaugeContainer_BringToFront" & vbCrLf & Err.Description, MsgBoxStyle.Exclamation, "GaugeContainer_BringToFront")
        ElseIf Not ex.Message = "" Then
            MsgBox("Error in procedure : GaugeContainer_BringToFront" & vbCrLf &
                   "This routine got an error. The message returned is:" & vbCrLf &
                    ex.Message, MsgBoxStyle.Exclamation, "GaugeContainer_BringToFront")
        Else
            MsgBox("Error in procedure : GaugeContainer_BringToFront" & vbCrLf, MsgBoxStyle.Exclamation, "GaugeContainer_BringToFront")
        End If
    End Sub

    ''' <summary>
    ''' Sets the starting face index in priority order: IO_IOgauge_FirstIndex, then the saved
    ''' setting, then myAppAndUserInfo.IOGaugeIndex when it isn't -1. Example: setting 3 and user
    ''' index -1 give face 3. User index 5 gives face 5, while IO_IOgauge_MySettingsIndex stays 3,
    ''' so face 5 is not marked as the default.
    ''' </summary>
    Public Sub GaugeContainer_FindGaugesToBringToFront()
        Dim Comment As String = ""
        Dim ex As Exception
        Try
            ' Set before reading the setting so a failed read still leaves a usable index.
            IO_IOgauge_CurrIndex = IO_IOgauge_FirstIndex
            Try
                ' The settings value is kept separately so later routines can tell whether the
                ' shown face is the saved default.
                IO_IOgauge_MySettingsIndex = My.Settings.IO_IOTimeGaugeNdx
                IO_IOgauge_CurrIndex = IO_IOgauge_MySettingsIndex
                If myAppAndUserInfo.IOGaugeIndex <> -1 Then
                    IO_IOgauge_CurrIndex = myAppAndUserInfo.IOGaugeIndex
                End If
            Catch ex
                ' The user override is still applied when the setting can't be read, before the
                ' error is raised to the outer Catch.
                If myAppAndUserInfo.IOGaugeIndex <> -1 Then IO_IOgauge_CurrIndex = myAppAndUserInfo.IOGaugeIndex
                Comment = "My.Settings.Snapshot_ProcTimeGaugeNdx could not be retrieved"
                Throw New ApplicationException(Comment)
            End Try

            ' A saved value of -1 is reported as an error, but IO_IOgauge_CurrIndex has already
            ' been set by then and is left as it is.
            If IO_IOgauge_MySettingsIndex = -1 Then
                Comment = "Unexpected Condition, ""SnapshotIOTimeGaugeNdx"" = -1 "
                Throw New ApplicationException(Comment)
            End If
        Catch ex
            ' The message goes into Comment so the handler's first branch shows it.
            Comment = ex.Message
            GoTo Error_Handler
        End Try

        Exit Sub 'normal exit

Error_Handler:
        If Not Comment = "" Then
            MsgBox("Error in procedure : GaugeContainer_FindGaugeToBringToFront" & vbCrLf & Comment, MsgBoxStyle.Exclamation, "GaugeContainer_FindGaugeToBringToFront")
        ElseIf Not Err.Description = "" Then
            MsgBox("Error in procedure : GaugeContainer_FindGaugeToBringToFront" & vbCrLf & Err.Description, MsgBoxStyle.Exclamation, "GaugeContainer_FindGaugeToBringToFront")
        ElseIf Not ex.Message = "" Then
            MsgBox("Error in procedure : GaugeContainer_FindGaugeToBringToFront" & vbCrLf &
                   "This routine got an error. The message returned is:" & vbCrLf &
                    ex.Message, MsgBoxStyle.Exclamation, "GaugeContainer_FindGaugeToBringToFront")
        Else
            MsgBox("Error in procedure : GaugeContainer_FindGaugeToBringToFront" & vbCrLf, MsgBoxStyle.Exclamation, "GaugeContainer_FindGaugeToBringToFront")
        End If
    End Sub

    ''' <summary>
    ''' Advances to the next face and wraps to IO_IOgauge_FirstIndex when no container with the next
    ''' index exists. Example: faces 1 to 4 with current 4 look for 5, find none, and return to 1.
    ''' The chosen container is brought to front, its glass effect is set, the gauge is refreshed,
    ''' and the default mark is updated.
    ''' </summary>
    Public Sub GaugeContainer_ChangeGaugeFace()
        'Will change the Gauge Face on the IO tile as well as the FormIO tile
        Dim Comment As String = ""
        Dim GaugeFound As Boolean
        Dim GaugeIndex As String

        Try
            ' Both the table layout and the group box are looked up by name. A missing one yields
            ' Nothing, and the exception goes to Error_Handler.
            Dim ctl As Control = Me.Controls("tlpIOGauge")
            Dim grpCtl As GroupBox = ctl.Controls("grpIO")

            Dim NewGaugeIndex As Integer = IO_IOgauge_CurrIndex + 1
            For Each ctlGauge In grpCtl.Controls
                GaugeIndex = ctlGauge.Name()
                If GaugeIndex.Contains("GaugeContainer" & NewGaugeIndex) Then
                    GaugeFound = True
                    ' The first name match is enough to accept the next index.
                    Exit For
                End If
            Next
            If GaugeFound Then
                IO_IOgauge_CurrIndex = NewGaugeIndex
            Else
                IO_IOgauge_CurrIndex = IO_IOgauge_FirstIndex
            End If

            Dim gcf As GaugeContainer

            gcf = (grpCtl.Controls("GaugeContainer" & IO_IOgauge_CurrIndex))
            gcf.BringToFront()
            ' The glass effect belongs to each container's own back frame, so it is reapplied to
            ' whichever face has just come to the front.
            If IO_IOgauge_GlassEffect Then
                gcf.CircularGauges("Default").BackFrame.GlassEffect = Dundas.Gauges.WinControl.GlassEffect.Effect1
            Else
                gcf.CircularGauges("Default").BackFrame.GlassEffect = Dundas.Gauges.WinControl.GlassEffect.None
            End If
            UpdateGaugeFromGlobaldata()

            ' Compares against the index read from settings by
            ' GaugeContainer_FindGaugesToBringToFront. Only the saved default gets the status text
            ' and the check mark.
            If IO_IOgauge_CurrIndex = IO_IOgauge_MySettingsIndex Then
                frmMainR1.tsslIOUtil.Text = "This IO Util Gauge Face is the default: " & IO_IOgauge_MySettingsIndex.ToString
                mnuSelectAsDefault.Checked = True
            Else
                frmMainR1.tsslIOUtil.Text = ""
                mnuSelectAsDefault.Checked = False
            End If
            frmMainR1.tsslProcUtil.Text = ""

        Catch ex As Exception
            ' This handler can't see the local ex. Err is filled from the caught exception, so the
            ' Err.Description branch reports it.
            GoTo Error_Handler
        End Try

        Exit Sub 'normal exit

Error_Handler:
        If Not Comment = "" Then
            MsgBox("Error in procedure : GaugeContainer_ChangeGaugeFace" & vbCrLf & Comment, MsgBoxStyle.Exclamation, "GaugeContainer_ChangeGaugeFace")
        ElseIf Not Err.Description = "" Then
            MsgBox("Error in procedure : GaugeContainer_ChangeGaugeFace" & vbCrLf & Err.Description, MsgBoxStyle.Exclamation, "GaugeContainer_ChangeGaugeFace")
        Else
            MsgBox("Error in procedure : GaugeContainer_ChangeGaugeFace" & vbCrLf, MsgBoxStyle.Exclamation, "GaugeContainer_ChangeGaugeFace")
        End If
    End Sub

    ''' <summary>
    ''' With no argument (or Undefined) it steps through User, MCP, DataComm, Interrupts and
    ''' InterruptsPlusAllOtherIOs, then back to User. With an argument it jumps straight to that
    ''' type. Afterwards it sets scale factors, reconfigures every gauge container in grpIO,
    ''' refreshes the gauges, retitles the group box and updates the default mark.
    ''' </summary>
    Public Sub GaugeContainer_ChangeStatisticDisplayed(Optional StatisticToDisplay As IOStatType = IOStatType.Undefined)
        ' Errors anywhere below, including inside the With blocks, go to Error_Handler with Err
        ' filled.
        On Error GoTo Error_Handler
        Dim Comment As String = ""

        ' Procedure-level locals start at zero on each call and keep their values across loop
        ' passes.
        Dim CurrDataCommState1StartValue As Integer
        Dim CurrDataCommState1EndValue As Integer
        Dim CurrDataCommState2StartValue As Integer
        Dim CurrDataCommState2EndValue As Integer
        Dim CtlName As String
        Dim GaugeKBsScaleMax As Integer
        Dim GaugeIOsScaleMax As Integer
        Dim LabelText As String

        ' If IOStatToDisplay is still Undefined when cycling, there is no next step, so it falls
        ' into the error branch.
        If StatisticToDisplay = IOStatType.Undefined Then
            Select Case IOStatToDisplay
                Case IOStatType.User
                    IOStatToDisplay = IOStatType.MCP
                Case IOStatType.MCP
                    IOStatToDisplay = IOStatType.DataComm
                Case IOStatType.DataComm
                    IOStatToDisplay = IOStatType.Interrupts
                Case IOStatType.Interrupts
                    IOStatToDisplay = IOStatType.InterruptsPlusAllOtherIOs
                Case IOStatType.InterruptsPlusAllOtherIOs
                    IOStatToDisplay = IOStatType.User
                Case Else 'Comment can't be an zero only if there was an error!
                    Comment = " unexpected enum #1: " & IOStatToDisplay.ToString
                    GoTo Error_Handler
            End Select
        Else
            ' An explicit value is taken as it is. The selects below reject anything they don't
            ' list.
            IOStatToDisplay = StatisticToDisplay
        End If

        ' For the interrupt types only the KB factor is set, and iosInCurrentGaugeScaleScaleFctr
        ' keeps whatever it held before.
        Select Case IOStatToDisplay
            Case IOStatType.User
                KBsInCurrentGaugeScaleScaleFctr = GaugeScaleFactor.UserKBperSec
                iosInCurrentGaugeScaleScaleFctr = GaugeScaleFactor.UserIOperSec
            Case IOStatType.MCP
                KBsInCurrentGaugeScaleScaleFctr = GaugeScaleFactor.MCPKBperSec
                iosInCurrentGaugeScaleScaleFctr = GaugeScaleFactor.MCPIOperSec
            Case IOStatType.DataComm
                KBsInCurrentGaugeScaleScaleFctr = GaugeScaleFactor.DataCommKBperSec
                iosInCurrentGaugeScaleScaleFctr = GaugeScaleFactor.DataCommIOperSec
            Case IOStatType.Interrupts, IOStatType.InterruptsPlusAllOtherIOs
                KBsInCurrentGaugeScaleScaleFctr = GaugeScaleFactor.IOInterruptsPerSec
            Case Else 'Comment can't be an zero only if there was an error!
                Comment = " unexpected enum #2: " & IOStatToDisplay.ToString
                GoTo Error_Handler
        End Select

        Dim ctl As Control = Me.Controls("tlpIOGauge")
        Dim grpCtl As GroupBox = ctl.Controls("grpIO")
        ' Only GaugeContainer children are changed, so other controls in the group box are
        ' skipped.
        For Each ctt In grpCtl.Controls
            If TypeOf ctt Is GaugeContainer Then
                Dim gc As GaugeContainer = ctt

                With gc.CircularGauges("Default")
                    ' The IOs parts are made visible first and hidden again only for the interrupt
                    ' types, so switching back from interrupts brings them back.
                    .Pointers("IOs").Visible = True
                    .Scales("IOs").Visible = True
                    gc.StateIndicators("IOs").Visible = True
                    Select Case IOStatToDisplay
                        Case IOStatType.User
                            GaugeKBsScaleMax = GaugeScaleMax.UserKBperSec
                            GaugeIOsScaleMax = GaugeScaleMax.UserIOperSec
                            LabelText = "User KBs"
                            CurrDataCommState1StartValue = StateStartValue.UserKBperSec
                            CurrDataCommState1EndValue = StateEndValue.UserKBperSec
                            CurrDataCommState2StartValue = StateStartValue.UserIOperSec
                            CurrDataCommState2EndValue = StateEndValue.UserIOperSec
                        Case IOStatType.MCP
                            GaugeKBsScaleMax = GaugeScaleMax.MCPKBperSec
                            GaugeIOsScaleMax = GaugeScaleMax.MCPIOperSec
                            LabelText = "MCP KBs"
                            CurrDataCommState1StartValue = StateStartValue.MCPKBperSec
                            CurrDataCommState1EndValue = StateEndValue.MCPKBperSec
                            CurrDataCommState2StartValue = StateStartValue.MCPIOperSec
                            CurrDataCommState2EndValue = StateEndValue.MCPIOperSec
                        Case IOStatType.DataComm
                            GaugeKBsScaleMax = GaugeScaleMax.DataCommKBperSec
                            GaugeIOsScaleMax = GaugeScaleMax.DataCommIOperSec
                            LabelText = "DataComm KBs"
                            CurrDataCommState1StartValue = StateStartValue.DataCommKBperSec
                            CurrDataCommState1EndValue = StateEndValue.DataCommKBperSec
                            CurrDataCommState2StartValue = StateStartValue.DataCommIOperSec
                            CurrDataCommState2EndValue = StateEndValue.DataCommIOperSec
                        ' The State2 values aren't set in this case, so they stay zero for the
                        ' whole call. The hidden IOs indicator gets a 0 to 0 first band.
                        Case IOStatType.Interrupts, IOStatType.InterruptsPlusAllOtherIOs
                            GaugeKBsScaleMax = GaugeScaleMax.IOInterruptsPerSec
                            GaugeIOsScaleMax = GaugeScaleMax.IOInterruptsPerSec
                            .Pointers("IOs").Visible = False
                            .Scales("IOs").Visible = False
                            gc.StateIndicators("IOs").Visible = False
                            LabelText = "Interrupts Per Sec"
                            CurrDataCommState1StartValue = StateStartValue.IOInterruptsPerSec
                            CurrDataCommState1EndValue = StateEndValue.IOInterruptsPerSec
                        Case Else 'Comment can't be an zero only if there was an error!
                            Comment = " unexpected enum #3: " & IOStatToDisplay.ToString
                            GoTo Error_Handler
                    End Select
                    ' Each gauge takes the same maximums and label, since every pass of this call
                    ' runs the same case.
                    .Scales("KBs").Maximum = GaugeKBsScaleMax
                    .Scales("IOs").Maximum = GaugeIOsScaleMax
                    .Scales("KBs").CustomLabels.Item(0).Text = LabelText
                    With gc.StateIndicators("KBs")
                        .States("State1").StartValue = CurrDataCommState1StartValue
                        .States("State1").EndValue = CurrDataCommState1EndValue
                        ' The second band is placed right after the first band by position.
                        ' Example: State1 ending at 800 gives a second band from 801 to 801 +
                        ' StateEndValueFudgeFactor. It follows the values just set only while
                        ' "State1" is the first state.
                        .States(1).StartValue = .States(0).EndValue + 1
                        .States(1).EndValue = .States(1).StartValue + StateEndValueFudgeFactor
                    End With
                    With gc.StateIndicators("IOs")
                        .States("State1").StartValue = CurrDataCommState2StartValue
                        .States("State1").EndValue = CurrDataCommState2EndValue
                        .States(1).StartValue = .States(0).EndValue + 1
                        .States(1).EndValue = .States(1).StartValue + StateEndValueFudgeFactor
                    End With

                    ' The tooltip's first scale line is labeled by the statistic family. The IO
                    ' line is added only when the IOs scale is visible.
                    If IOStatToDisplay = IOStatType.Interrupts Or IOStatToDisplay = IOStatType.InterruptsPlusAllOtherIOs Then
                        CtlName = "IO Interrupts"
                    Else
                        CtlName = "KB/sec"
                    End If
                    Dim NewtoolTipText As String
                    NewtoolTipText = "Double Click to change the Gauge Face" & vbCrLf &
                        "Right-click to change the default Gauge Face and ""Glass Effect"" setting at program startup" & vbCrLf &
                        CtlName & " Scale Max : " & .Scales("KBs").Maximum.ToString
                    ' Example for MCP: the tooltip ends with "KB/sec Scale Max : " plus the KB
                    ' maximum, then "IO/sec Scale Max : " plus GaugeIOsScaleMax. For the interrupt
                    ' types the second line is left out.
                    If .Scales("IOs").Visible Then
                        NewtoolTipText = NewtoolTipText & vbCrLf & "IO/sec Scale Max : " & GaugeIOsScaleMax.ToString
                    End If
                    ' The tooltip goes on the container itself, so it shows over whichever face is
                    ' on top.
                    ToolTip1.SetToolTip(ctt, NewtoolTipText)
                End With
            End If
        Next ctt

        ' Runs once, after every container has its new scales and bands.
        UpdateGaugesOnIORateForm()

        ' Each type gets its own title here, even though the two interrupt types share gauge
        ' settings above.
        Select Case IOStatToDisplay
            Case IOStatType.User
                grpIO.Text = "User IOs - KBs and IOs per sec"
            Case IOStatType.MCP
                grpIO.Text = "MCP IOs - KBs and IOs per sec"
            Case IOStatType.DataComm
                grpIO.Text = "DataComm IOs - KBs and IOs per sec"
            Case IOStatType.Interrupts
                grpIO.Text = "IO Interrupts per sec"
            Case IOStatType.InterruptsPlusAllOtherIOs
                grpIO.Text = "IO Interrupts Plus All Other IOs"
            Case Else 'Comment can't be an zero only if there was an error!
                Comment = " unexpected enum #4: " & IOStatToDisplay.ToString
                GoTo Error_Handler
        End Select

        ' Same default check as GaugeContainer_ChangeGaugeFace: only the face saved in settings is
        ' marked.
        If IO_IOgauge_CurrIndex = IO_IOgauge_MySettingsIndex Then
            frmMainR1.tsslIOUtil.Text = "This IO Gauge Face is the default: " & IO_IOgauge_MySettingsIndex.ToString
            mnuSelectAsDefault.Checked = True
        Else
            frmMainR1.tsslIOUtil.Text = ""
            mnuSelectAsDefault.Checked = False
        End If
        frmMainR1.tsslProcUtil.Text = ""

        Exit Sub 'normal exit

Error_Handler:
        If Not Comment = "" Then
            MsgBox("Error in procedure : GaugeContainer_ChangeStatisticDisplayed" & vbCrLf & Comment, MsgBoxStyle.Exclamation, "GaugeContainer_ChangeStatisticDisplayed")
        ElseIf Not Err.Description = "" Then
            MsgBox("Error in procedure : GaugeContainer_ChangeStatisticDisplayed" & vbCrLf & Err.Description, MsgBoxStyle.Exclamation, "GaugeContainer_ChangeStatisticDisplayed")
        Else
            MsgBox("Error in procedure : GaugeContainer_ChangeStatisticDisplayed" & vbCrLf, MsgBoxStyle.Exclamation, "GaugeContainer_ChangeStatisticDisplayed")
        End If
    End Sub

End Class
