' Drives the IO-rate form. It picks a line graph image and live gauge readings according to the
' selected IO statistic, and lays out and configures the Dundas gauge containers inside the IO
' group box. On load, the form anchors its controls and calls PositionGaugeContainerInGroupBox,
' which calls GaugeContainer_SetAttributes for any container whose first pointer is still named
' "Default". It then sets the statistic to User and loads its graph. The shared IOStatToDisplay
' value steers the graph file name, the data keys fetched and the state ranges, so it must be set
' before these methods run; double-clicks route to tab, statistic or gauge-face changes.
Imports Dundas.Gauges.WinControl

Partial Public Class frmIORate
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Maps IOStatToDisplay to a graph type and a PNG path made from IOGraphFile plus a fixed
    ''' suffix; for example, User gives IOGraphFile &amp; "_L_USER.png". Any other statistic value,
    ''' such as Undefined, throws. Every error, including that one, lands in err_handler and is
    ''' rethrown as an ApplicationException carrying Err.Description, so callers must handle it.
    ''' </summary>
    Public Sub LoadNewGraphForIORateForm()

        On Error GoTo err_handler
        Static intTimes As Integer

        intTimes += 1
        Dim strGraphPath As String
        Dim errscreenmessage As String

        ' glbGraphToGenerate is a shared global set here, so after this returns it still holds the
        ' graph type last requested.
        Select Case IOStatToDisplay
            Case IOStatType.User
                glbGraphToGenerate = GraphTypes.IO_User_L
                strGraphPath = myAppAndUserInfo.IOGraphFile & "_L_USER.png"
            Case IOStatType.MCP
                glbGraphToGenerate = GraphTypes.IO_MCP_L
                strGraphPath = myAppAndUserInfo.IOGraphFile & "_L_MCP.png"
            Case IOStatType.DataComm
                glbGraphToGenerate = GraphTypes.IO_DC_L
                strGraphPath = myAppAndUserInfo.IOGraphFile & "_L_DC.png"
            Case IOStatType.Interrupts
                glbGraphToGenerate = GraphTypes.IO_Interrupts_L
                strGraphPath = myAppAndUserInfo.IOGraphFile & "_L_Interrupts.png"
            Case IOStatType.InterruptsPlusAllOtherIOs
                glbGraphToGenerate = GraphTypes.IO_All_L
                strGraphPath = myAppAndUserInfo.IOGraphFile & "_L_All.png"
            Case Else
                errscreenmessage = "Unexpected Select case found in " & """UpdateGaugesOnProcUtilForm"" : IOStatToDisplay Value = " & IOStatToDisplay.ToString
                Throw New ApplicationException(errscreenmessage)
        End Select

        ' With a fixed window end enabled, the graph ends at GraphEndTimeForWindow, otherwise at
        ' the current time. The choice is stored in IOGraphEndTimeStamp so later code can read it.
        If myAppAndUserInfo.GraphEndTimeEnabled Then
            myAppAndUserInfo.IOGraphEndTimeStamp = myAppAndUserInfo.GraphEndTimeForWindow
        Else
            myAppAndUserInfo.IOGraphEndTimeStamp = Now
        End If

        ' The picture box is reloaded from strGraphPath only when GenerateGraph returns False; a
        ' True result leaves whatever image was shown before.
        If GenerateGraph(glbGraphToGenerate, myAppAndUserInfo.IOGraphEndTimeStamp, 0, 0) = True Then
        Else
            pctIORate.Load(strGraphPath)
        End If

        Exit Sub
err_handler:
        Throw New ApplicationException("Exception Occured in " & """UpdateGaugesOnProcUtilForm""" & ": " & Err.Description)

    End Sub


    ''' <summary>
    ''' Fetches only the HostDataStats fields that belong to the current statistic, using
    ''' retrieveData with fixed keys, then calls UpdateGlobalsFromHostData and
    ''' UpdateGaugeFromGlobaldata before writing the text summary. The summary reads
    ''' KBsDisplayedInCurrentGauge and IOsDisplayedInCurrentGauge after those two calls. An unknown
    ''' statistic throws, and all errors are rethrown as ApplicationException.
    ''' </summary>
    Public Sub UpdateGaugesOnIORateForm()


        On Error GoTo err_handler
        Static intTimes As Integer

        intTimes += 1
        Dim errscreenmessage As String

        Select Case IOStatToDisplay


            Case IOStatType.User

                HostDataStats.UserIOperSec = retrieveData("UserIOs")
                HostDataStats.UserKBperSec = retrieveData("UserIOKBs")

            Case IOStatType.MCP


                HostDataStats.MCPIOperSec = retrieveData("MCPIOs")
                HostDataStats.MCPKBperSec = retrieveData("MCPIOKBs")

            Case IOStatType.DataComm

                HostDataStats.DataCommIOperSec = retrieveData("DCIOs")
                HostDataStats.DataCommKBperSec = retrieveData("DCIOKBs")


            Case IOStatType.Interrupts

                ' Both interrupt modes read the same "IOR" key into IOInterruptsPerSec; neither
                ' fetches KB or IO counts.
                HostDataStats.IOInterruptsPerSec = retrieveData("IOR")


            Case IOStatType.InterruptsPlusAllOtherIOs

                HostDataStats.IOInterruptsPerSec = retrieveData("IOR")


            Case Else
                errscreenmessage = "Unexpected Select case found in " & """LoadNewGraphForIORatelForm"" : IOStatToDisplay Value = " & IOStatToDisplay.ToString
                Throw New ApplicationException(errscreenmessage)
        End Select

        UpdateGlobalsFromHostData()
        UpdateGaugeFromGlobaldata()


        ' In the interrupt modes only one figure is shown, and it comes from the KB-side value.
        ' PositionGaugeContainerInGroupBox likewise loads the interrupt limits into the KB state
        ' range for these modes.
        Select Case IOStatToDisplay
            Case IOStatType.Interrupts, IOStatType.InterruptsPlusAllOtherIOs


                Me.txtStatisticsDisplay.Text = "IO Interrupts/sec = " & KBsDisplayedInCurrentGauge

            Case Else

                Me.txtStatisticsDisplay.Text = "    Kilo Bytes/sec = " & KBsDisplayedInCurrentGauge & "    IOs/sec = " & IOsDisplayedInCurrentGauge

        End Select


        Exit Sub
err_handler:
        Throw New ApplicationException("Exception Occured in " & """LoadNewGraphForIORatelForm""" & ": " & Err.Description)

    End Sub

    ''' <summary>
    ''' Turns a container's first circular gauge into a two-pointer, two-scale gauge. Pointer 0 and
    ''' scale 0 become "KBs", and pointer 1 and scale 1 become "IOs", so later code can look them up
    ''' by name. The second pointer, the custom label and the two state indicators are added only
    ''' when missing, so a repeated call reuses them. It expects gauge 0 to already have at least
    ''' one pointer and two scales. Failures are caught and shown in a message box rather than
    ''' rethrown.
    ''' </summary>
    Public Sub GaugeContainer_SetAttributes(ByVal GaugeContainerTemp As GaugeContainer)
        Dim strErrorMessage As String = ""

        Dim myPointerForKbs As Dundas.Gauges.WinControl.CircularPointer
        Dim myPointerForIOs As Dundas.Gauges.WinControl.CircularPointer
        Dim myNewPointer As New Dundas.Gauges.WinControl.CircularPointer()
        Dim myScaleForKbs As Dundas.Gauges.WinControl.CircularScale
        Dim myScaleForIOs As Dundas.Gauges.WinControl.CircularScale
        Dim myCustomLabel As New Dundas.Gauges.WinControl.CustomLabel()
        Dim ex As Exception
        Dim myStateIndicatorKbs As New Dundas.Gauges.WinControl.StateIndicator()
        Dim myStateKbs As New Dundas.Gauges.WinControl.State()
        Dim myStateIndicatorIOs As New Dundas.Gauges.WinControl.StateIndicator()
        Dim myStateIOs As New Dundas.Gauges.WinControl.State()

        Try

            'Circular Pointer 
            myPointerForKbs = GaugeContainerTemp.CircularGauges(0).Pointers(0)
            With myPointerForKbs
                .Name = "KBs"
                .NeedleStyle = NeedleStyle.Style4
                .ScaleName = "KBs"
                .DampeningEnabled = True
                .DampeningSweepTime = myAppAndUserInfo.GaugeDampingFactor
            End With

            ' Adding only when fewer than two pointers exist keeps a second call from stacking
            ' extra pointers; index 1 is then always present for the next line.
            If GaugeContainerTemp.CircularGauges(0).Pointers.Count < 2 Then
                GaugeContainerTemp.CircularGauges(0).Pointers.Add(myNewPointer)
            End If
            myPointerForIOs = GaugeContainerTemp.CircularGauges(0).Pointers(1)
            With myPointerForIOs
                .Name = "IOs"
                .ScaleName = "IOs"
                .DampeningEnabled = True
                .DampeningSweepTime = myAppAndUserInfo.GaugeDampingFactor
            End With

            'Circular Scale
            myScaleForKbs = GaugeContainerTemp.CircularGauges(0).Scales(0)
            ' The label is styled further down through the same object reference, so those
            ' settings reach the scale only when the label was added here.
            If GaugeContainerTemp.CircularGauges(0).Scales(0).CustomLabels.Count = 0 Then
                myScaleForKbs.CustomLabels.Add(myCustomLabel)
            End If
            With myScaleForKbs
                ' The KB scale runs up to 1000, starting at angle 0.
                .Maximum = 1000

                .Name = "KBs"
                .StartAngle = 0
            End With

            ' The IO scale is a small inner dial with radius 24, starting at 60 degrees and
            ' sweeping 240, so its arc ends at 300 degrees.
            myScaleForIOs = GaugeContainerTemp.CircularGauges(0).Scales(1)
            With myScaleForIOs
                .BorderWidth = 1
                .Name = "IOs"
                .Radius = 24
                .ShadowOffset = 0
                .StartAngle = 60
                .SweepAngle = 240
                .Width = 0
            End With

            'Custom Label
            With myCustomLabel
                .Font = New Font("Microsoft Sans Serif", 14.0!, FontStyle.Bold)
                .Name = "CustomLabel1"
                .Text = "X 1K IO/sec"
                .TextColor = Color.White
                .TickMarkStyle.Length = 10.0!
                .TickMarkStyle.Shape = MarkerStyle.Trapezoid
                .TickMarkStyle.Width = 6.0!
                ' Indicators are created only when the container has none. Each gets a single
                ' "State1" state; the second, pegged state is added later by
                ' PositionGaugeContainerInGroupBox. Parent "CircularGauges.Default" ties both to
                ' the gauge named Default.
                If GaugeContainerTemp.StateIndicators.Count = 0 Then

                    With myStateIndicatorKbs

                        .Location.X = 5
                        .Location.Y = 47
                        .Name = "KBs"
                        .Parent = "CircularGauges.Default"
                        .Size.Height = 9
                        .Size.Width = 18

                        myStateKbs.Name = "State1"
                        .States.Add(myStateKbs)

                    End With

                    With myStateIndicatorIOs

                        .Location.X = 29
                        .Location.Y = 48
                        .Name = "IOs"
                        .Parent = "CircularGauges.Default"
                        .Size.Height = 6
                        .Size.Width = 12

                        myStateIOs.Name = "State1"
                        .States.Add(myStateIOs)

                    End With
                    GaugeContainerTemp.StateIndicators.Add(myStateIndicatorKbs)
                    GaugeContainerTemp.StateIndicators.Add(myStateIndicatorIOs)


                End If


            End With

            ' Success leaves here, so the message box code below runs only after an exception.
            Exit Sub

        Catch ex
            strErrorMessage = ex.Message
        End Try

        ' Prefers the caught exception's message, then the legacy Err description, before falling
        ' back to a bare error notice.
        If strErrorMessage <> "" Then
            MsgBox("Error in procedure : IOGaugeContainer_SetAttributes" & vbCrLf & strErrorMessage, MsgBoxStyle.Exclamation, "IOGaugeContainer_SetAttributes")
        ElseIf Err.Description <> "" Then
            MsgBox("Error in procedure : IOGaugeContainer_SetAttributes" & vbCrLf & Err.Description, MsgBoxStyle.Exclamation, "IOGaugeContainer_SetAttributes")
        ElseIf ex.Message <> "" Then
            MsgBox("Error in procedure : IOGaugeContainer_SetAttributes" & vbCrLf & "This routine got an error. The message returned is:" & vbCrLf & ex.Message, MsgBoxStyle.Exclamation, "IOGaugeContainer_SetAttributes")
        Else
            MsgBox("Error in procedure : IOGaugeContainer_SetAttributes" & vbCrLf, MsgBoxStyle.Exclamation, "IOGaugeContainer_SetAttributes")
        End If

        Exit Sub

    End Sub
    ''' <summary>
    ''' Uses the container named "GaugeContainer" &amp; IO_IOgauge_FirstIndex as the reference and
    ''' copies its bounds to every GaugeContainer in the group box, so all of them sit in the same
    ''' spot. Per-statistic limits from StateStartValue and StateEndValue set a normal "State1"
    ''' range on each container's KBs and IOs indicators, with a pegged range above it. Finally the
    ''' bring-to-front helpers choose which container shows. Exceptions end in a message box.
    ''' </summary>
    Public Sub PositionGaugeContainerInGroupBox(ByVal grpBoxCtl As GroupBox)

        Dim strErrorMessage As String = ""

        Dim ctlTemp As Control
        Dim GaugeContainerTemp As GaugeContainer
        Dim intKbMin As Integer
        Dim intKbMax As Integer
        Dim intIOMin As Integer
        Dim intIOMax As Integer
        ' Width of the pegged range placed above each normal range.
        Dim intStateOffset As Integer = 10000
        Dim GaugeLeft As Integer
        Dim GaugeTop As Integer
        Dim GaugeWidth As Integer
        Dim GaugeHeight As Integer
        Dim GaugeAnchor As System.Windows.Forms.AnchorStyles
        Dim GaugePadding As Padding
        Dim GaugeMargin As Padding

        Try

            grpBoxCtl.Margin = New Padding(0)
            grpBoxCtl.Padding = New Padding(0)

            ' If IO_IOgauge_FirstIndex is 1, this finds the control named "GaugeContainer1". Its
            ' position becomes the template for all containers.
            GaugeContainerTemp = grpBoxCtl.Controls("GaugeContainer" & IO_IOgauge_FirstIndex)
            GaugeContainerTemp.BringToFront()


            With GaugeContainerTemp
                GaugeLeft = .Left
                GaugeTop = .Top
                GaugeWidth = .Width
                GaugeHeight = .Height
                GaugeAnchor = AnchorStyles.Bottom Or AnchorStyles.Left Or AnchorStyles.Right Or AnchorStyles.Top
                GaugePadding = New Padding(0)
                GaugeMargin = New Padding(0)

            End With

            ' The interrupt modes fill only the KB limits and leave the IO limits at 0. A value
            ' matching no case, such as Undefined, leaves all four limits at 0.
            Select Case IOStatToDisplay
                Case IOStatType.User

                    intIOMin = StateStartValue.UserIOperSec
                    intIOMax = StateEndValue.UserIOperSec
                    intKbMin = StateStartValue.UserKBperSec
                    intKbMax = StateEndValue.UserKBperSec


                Case IOStatType.MCP

                    intIOMin = StateStartValue.MCPIOperSec
                    intIOMax = StateEndValue.MCPIOperSec
                    intKbMin = StateStartValue.MCPKBperSec
                    intKbMax = StateEndValue.MCPKBperSec

                Case IOStatType.DataComm

                    intIOMin = StateStartValue.DataCommIOperSec
                    intIOMax = StateEndValue.DataCommIOperSec
                    intKbMin = StateStartValue.DataCommKBperSec
                    intKbMax = StateEndValue.DataCommKBperSec

                Case IOStatType.Interrupts, IOStatType.InterruptsPlusAllOtherIOs

                    intKbMin = StateStartValue.IOInterruptsPerSec
                    intKbMax = StateEndValue.IOInterruptsPerSec

            End Select

            'Loop through all the controls in grpIO to set the attributes

            For Each ctlTemp In grpBoxCtl.Controls
                If TypeOf ctlTemp Is GaugeContainer Then
                    GaugeContainerTemp = DirectCast(ctlTemp, GaugeContainer)

                    ' These properties have to be modified in the right order so the control does not temporarily overlap another control.
                    With GaugeContainerTemp
                        .Left = GaugeLeft
                        .Top = GaugeTop
                        .Width = GaugeWidth
                        .Height = GaugeHeight
                        .Anchor = GaugeAnchor
                        .Padding = GaugePadding
                        .Margin = GaugeMargin
                        .Visible = True
                        .BackColor = myAppAndUserInfo.DefaultBackGndColor
                        .TabStop = False

                        ' A first pointer still named "Default" marks a container not yet
                        ' configured. GaugeContainer_SetAttributes renames it to "KBs", so this
                        ' runs once per container.
                        If .CircularGauges(0).Pointers(0).Name = "Default" Then
                            GaugeContainer_SetAttributes(GaugeContainerTemp)
                        End If

                        ' For both indicators, state 0 takes the warning color and a
                        ' "State_Pegged" state is added if missing. The pegged state starts one
                        ' past state 0's end. For example, if state 0 ends at 500, the pegged
                        ' state spans 501 to 10501.
                        For x As Integer = 0 To 1
                            .StateIndicators(x).States(0).FillColor = StateWarningColor

                            If .StateIndicators(x).States.Count <= 1 Then
                                .StateIndicators(x).States.Add("State_Pegged")
                            End If
                            With .StateIndicators(x)
                                .States(1).FillGradientType = Dundas.Gauges.WinControl.GradientType.Center
                                .States(1).FillColor = StatePeggedColor
                                .States(1).StartValue = .States(0).EndValue + 1
                                .States(1).EndValue = .States(1).StartValue + intStateOffset
                            End With

                        Next

                        'Circular Gauge
                        With GaugeContainerTemp.CircularGauges("Default")
                            ' Pointers are found by the names GaugeContainer_SetAttributes
                            ' assigned, so that call must already have run on this container.
                            .Pointers("KBs").Value = 0
                            .Pointers("IOs").Value = 0
                            .Pointers("IOs").FillColor = Color.Red
                            .Pointers("KBs").DampeningEnabled = True
                            .Pointers("KBs").DampeningSweepTime = myAppAndUserInfo.GaugeDampingFactor
                            .Pointers("IOs").DampeningEnabled = True
                            .Pointers("IOs").DampeningSweepTime = myAppAndUserInfo.GaugeDampingFactor
                        End With

                        With GaugeContainerTemp
                            ' Some containers may have fewer than two labels; the exception is
                            ' swallowed so layout continues.
                            Try
                                .Labels(0).Text = ""
                                .Labels(1).Text = ""
                            Catch ex1 As Exception
                                'Do nothing
                            End Try


                            'StateIndicator
                            With .StateIndicators("KBs")
                                ' Once the new limits are set, the pegged range is recomputed from
                                ' the new end. For example, a KB range of 0 to 800 gives a pegged
                                ' range of 801 to 10801, replacing the one computed in the loop
                                ' above from the old end.
                                .States("State1").StartValue = intKbMin
                                .States("State1").EndValue = intKbMax
                                .States(1).StartValue = .States(0).EndValue + 1
                                .States(1).EndValue = .States(1).StartValue + intStateOffset
                            End With
                            With .StateIndicators("IOs")
                                .States("State1").StartValue = intIOMin
                                .States("State1").EndValue = intIOMax
                                .States(1).StartValue = .States(0).EndValue + 1
                                .States(1).EndValue = .States(1).StartValue + intStateOffset
                            End With

                        End With

                        Dim myScale As String
                        ' The tooltip names the KB scale "IO Interrupts" in the interrupt modes,
                        ' matching the reuse of the KB side for interrupts.
                        If IOStatToDisplay = IOStatType.Interrupts Or IOStatToDisplay = IOStatType.InterruptsPlusAllOtherIOs Then
                            myScale = "IO Interrupts"
                        Else
                            myScale = "KB/sec"
                        End If

                        Dim strTooltip As String
                        strTooltip = "Double Click to change the Gauge Face" & vbCrLf & _
                            "Right-click to change the default Gauge Face at program startup" & vbCrLf & _
                            myScale & " Scale Max : " & .CircularGauges("Default").Scales("KBs").Maximum.ToString
                        ' The IO scale maximum is listed only when that scale is visible.
                        If .CircularGauges("Default").Scales("IOs").Visible = True Then
                            strTooltip = strTooltip & vbCrLf & "IO/sec Scale Max : " & .CircularGauges("Default").Scales("IOs").Maximum.ToString
                        End If

                        ToolTip1.SetToolTip(ctlTemp, strTooltip)


                    End With

                End If
            Next ctlTemp

            ' Runs after every container is laid out. blnBringToFront is True only when the
            ' current gauge index equals the saved settings index.
            GaugeContainer_FindGaugesToBringToFront()
            Dim blnBringToFront As Boolean = (IO_IOgauge_CurrIndex = IO_IOgauge_MySettingsIndex)
            GaugeContainer_BringToFront(grpBoxCtl, IO_IOgauge_CurrIndex, IO_IOgauge_FirstIndex, blnBringToFront, mnuSelectAsDefault)

            Exit Sub

        Catch ex As Exception
        End Try

        ' Reached only when the Try block throws, since success exits above.
        If strErrorMessage <> "" Then
            MsgBox("Error in procedure : PositionGaugeContainerInGroupBox" & vbCrLf & strErrorMessage, MsgBoxStyle.Exclamation, "PositionGaugeContainerInGroupBox")
        ElseIf Err.Description <> "" Then
            MsgBox("Error in procedure : PositionGaugeContainerInGroupBox" & vbCrLf & Err.Description, MsgBoxStyle.Exclamation, "PositionGaugeContainerInGroupBox")

        Else
            MsgBox("Error in procedure : PositionGaugeContainerInGroupBox" & vbCrLf, MsgBoxStyle.Exclamation, "PositionGaugeContainerInGroupBox")

        End If

        Exit Sub

    End Sub


    ''' <summary>
    ''' Order matters: gauges are positioned first, then the statistic is set to User and its graph
    ''' loaded, and the saved glass effect is applied last. Any error jumps to err_handler, which
    ''' shows a message box instead of rethrowing. The ApplicationException from
    ''' LoadNewGraphForIORateForm therefore ends up displayed here.
    ''' </summary>
    Private Sub frmIORate_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        On Error GoTo err_handler

        Dim strErrorMessage As String = ""
        Dim ctlTemp As Control


        g_toolTip.SetToolTip(pctIORate, "Double Click to return to Snapshots")

        Me.BackColor = myAppAndUserInfo.DefaultBackGndColor
        Me.txtStatisticsDisplay.BackColor = myAppAndUserInfo.DefaultBackGndColor
        ctlTemp = Me.Controls("tlpIOGauge")
        With ctlTemp
            .Anchor = (AnchorStyles.Top Or AnchorStyles.Bottom Or AnchorStyles.Left Or AnchorStyles.Right)
        End With

        pctIORate.Anchor = AnchorStyles.Right Or AnchorStyles.Top
        txtStatisticsDisplay.Anchor = AnchorStyles.Top Or AnchorStyles.Left

        txtSelectedMixInfo.Anchor = AnchorStyles.Bottom Or AnchorStyles.Left
        txtMixInfoLabel.Anchor = AnchorStyles.Bottom Or AnchorStyles.Left

        ' grpIO is looked up inside tlpIOGauge's own controls, not on the form directly.
        ctlTemp = ctlTemp.Controls("grpIO")
        g_toolTip.SetToolTip(ctlTemp, "Double Click to Change IO Statistics Displayed")
        PositionGaugeContainerInGroupBox(ctlTemp)

        'Gauges positioned, populate the form with data

        '*************************************
        IOStatToDisplay = IOStatType.User
        '*************************************
        glbGraphToGenerate = GraphTypes.IO_User_L
        LoadNewGraphForIORateForm()
        cmbStatToDisplay.SelectedIndex = 0


        IO_IOgauge_GlassEffect = My.Settings.IO_GlassEffectGauge
        GaugeContainer_ChangeGlassEffects()


        Exit Sub

err_handler:


        If strErrorMessage <> "" Then
            MsgBox("Error in procedure : frmIORate_Load" & vbCrLf & strErrorMessage, MsgBoxStyle.Exclamation, "frmIORate_Load")
        ElseIf Err.Description <> "" Then
            MsgBox("Error in procedure : frmIORate_Load" & vbCrLf & Err.Description, MsgBoxStyle.Exclamation, "frmIORate_Load")
        Else
            MsgBox("Error in procedure : frmIORate_Load" & vbCrLf, MsgBoxStyle.Exclamation, "frmIORate_Load")
        End If

    End Sub

    ''' <summary>
    ''' Double-clicking the graph switches the main tab control to tab index 1.
    ''' </summary>
    Private Sub pctIORate_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles pctIORate.DoubleClick

        ctlMainTabCtl.SelectedIndex = 1

    End Sub

    ''' <summary>
    ''' Double-clicking the group box asks the helper to change the statistic, passing
    ''' IOStatType.Undefined rather than a specific type.
    ''' </summary>
    Private Sub grpIO_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles grpIO.DoubleClick
        Dim strErrorMessage As String = ""

        GaugeContainer_ChangeStatisticDisplayed(IOStatType.Undefined)


        Exit Sub

    End Sub

    ''' <summary>
    ''' A single handler serves all thirteen gauge containers, so a double-click on any of them
    ''' changes the gauge face.
    ''' </summary>
    Private Sub GaugeContainer1_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles GaugeContainer1.DoubleClick, GaugeContainer13.DoubleClick, GaugeContainer12.DoubleClick, GaugeContainer11.DoubleClick, GaugeContainer10.DoubleClick, GaugeContainer9.DoubleClick, GaugeContainer8.DoubleClick, GaugeContainer7.DoubleClick, GaugeContainer6.DoubleClick, GaugeContainer4.DoubleClick, GaugeContainer5.DoubleClick, GaugeContainer3.DoubleClick, GaugeContainer2.DoubleClick


        GaugeContainer_ChangeGaugeFace()


    End Sub

End Class
