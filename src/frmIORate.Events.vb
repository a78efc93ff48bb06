' Event handlers for an IO-rate form that shows rates on Dundas circular gauges. The statistic
' combo box maps its text to an IOStatType and hands it to
' GaugeContainer_ChangeStatisticDisplayed. The context menu shows and changes two settings: the
' startup gauge-face index and the glass effect. Both are saved to My.Settings and echoed in
' status labels on frmMainR1. The handlers share form-level state, chiefly IO_IOgauge_CurrIndex,
' IO_IOgauge_MySettingsIndex and IO_IOgauge_GlassEffect, along with mouse-tracking fields and a
' read-only text box with its own copy keys.
Imports Dundas.Gauges.WinControl
Imports System.ComponentModel

Partial Public Class frmIORate
    Inherits System.Windows.Forms.Form

#Region "Public variable declarations"

#End Region

#Region "local routine variable declarations"

    ''' <summary>
    ''' Undefined is 0, the default value of an unassigned IOStatType variable; the combo handler
    ''' below assigns one of the other five or throws before using it.
    ''' </summary>
    Enum IOStatType
        Undefined = 0
        User = 1
        MCP = 2
        DataComm = 3
        Interrupts = 4
        InterruptsPlusAllOtherIOs = 5
    End Enum

#End Region

    ''' <summary>
    ''' Upper-cases the selected item's text and tests it for keywords in a fixed order, so matching
    ''' is case-insensitive and the first match wins. A SelectedItem of Nothing makes ToString
    ''' throw, and the error is reported through the message box below.
    ''' </summary>
    Private Sub cmbStatToDisplay_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbStatToDisplay.SelectedIndexChanged
        'this allows the selection of a different statistic to display, while running

        Const procName As String = "cmbStatToDisplay_SelectedIndexChanged" : Dim msg As String = ""
        Dim ex As Exception
        Try

            Dim mystring As String = UCase(cmbStatToDisplay.SelectedItem.ToString)
            Dim IOType As IOStatType

            ' The order matters when text holds several keywords: "Interrupts + All IOs" becomes
            ' "INTERRUPTS + ALL IOS", matches "INTERRUPT" first and gives Interrupts, not
            ' InterruptsPlusAllOtherIOs.
            If mystring.Contains("USER") Then
                IOType = IOStatType.User
            ElseIf mystring.Contains("MCP") Then
                ' The MCP choice in the combobox leaves room for future changes that would allow to identify potential issues with the MCP
                IOType = IOStatType.MCP
            ElseIf mystring.Contains("DATACOMM") Then
                ' The DataComm choice in the combobox leaves room for future changes that would allow to identify potential issues with DataComm-type IOs
                IOType = IOStatType.DataComm
            ElseIf mystring.Contains("INTERRUPT") Then
                ' The Interrupt choice in the combobox leaves room for future changes that would allow to identify anomalies related to Interrupt-handling
                IOType = IOStatType.Interrupts
            ElseIf mystring.Contains("ALL IOS") Then
                ' This IO type represents the sum of Interrupts and all "other" IOs
                IOType = IOStatType.InterruptsPlusAllOtherIOs
            Else
                ' Thrown inside the Try, so the Catch below receives it and the error report shows
                ' this message instead of the gauge being changed.
                Throw New ApplicationException(" ""cmbStatToDisplay_SelectedIndexChanged"" Unexpected ComboBox string choice : " & mystring & ".")
            End If

            ' Invoke the routine to display the selected statistic
            Call GaugeContainer_ChangeStatisticDisplayed(IOType)

            ' On success the routine leaves here, so the reporting code after End Try runs only
            ' after an exception was caught.
            Exit Sub

        Catch ex
        End Try

        ' The report uses the first non-empty source among msg, Err.Description and the caught ex.
        ' Here msg is never filled in, so in practice the text comes from Err.Description or
        ' ex.Message.
        If msg <> "" Then
            MsgBox("Error in procedure : " & procName & vbCrLf & msg, MsgBoxStyle.Exclamation, procName)
        Else
            If Err.Description <> "" Then
                MsgBox("Error in procedure : " & procName & vbCrLf & Err.Description, MsgBoxStyle.Exclamation, procName)
            Else
                If ex.Message <> "" Then
                    MsgBox("Error in procedure : " & procName & vbCrLf & "This routine got an error. The message returned is:" & vbCrLf & ex.Message, MsgBoxStyle.Exclamation, procName)
                Else
                    MsgBox("Error in procedure : " & procName & vbCrLf, MsgBoxStyle.Exclamation, procName)
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Runs just before the context menu appears and rebuilds the text and Checked state of its
    ''' first two items from current state, so the menu always reflects the latest index and glass
    ''' setting.
    ''' </summary>
    Private Sub ContextMenuStrip1_Opening(sender As Object, e As CancelEventArgs) Handles ContextMenuStrip1.Opening
        Const procName As String = "ContextMenuStrip1_Opening" : Dim contSourceCtl As String = ""
        Dim ctxM As ContextMenuStrip = CType(sender, ContextMenuStrip)
        Dim ctlMenu As Control = CType(ctxM.SourceControl, Control)
        Dim msg As String = ""
        Dim thisOne As Boolean
        Dim ex As Exception

        Try
            If ctlMenu IsNot Nothing Then
                contSourceCtl = ctlMenu.Name
            End If

            ' The first item is checked only when the face now shown is the one saved as the
            ' startup default.
            thisOne = (IO_IOgauge_CurrIndex = IO_IOgauge_MySettingsIndex)
            Dim popupmenu1 = DirectCast(ctxM.Items(0), ToolStripMenuItem)
            Dim mnuItem = popupmenu1
            mnuItem.Checked = thisOne
            ' Three texts are possible. With CurrIndex 3 and a saved index of 3, the item is
            ' checked and says it is the startup default. With CurrIndex 2, a saved index of 3 and
            ' an INI index of 2, it is unchecked and says the index came from the INI file.
            ' Otherwise it invites a click to save it.
            If thisOne Then
                mnuItem.Text = "This Gauge Face is the startup default(Index=" & IO_IOgauge_CurrIndex.ToString & ")"
            Else
                If IO_IOgauge_CurrIndex = myAppAndUserInfo.IOGaugeIndex Then    'this gauge face was not chosen but selected from the .INI file data in a previous run
                    mnuItem.Text = "This Gauge Face Index is from your INI file (Index=" & IO_IOgauge_CurrIndex.ToString & ")"
                Else
                    mnuItem.Text = "Click to set this Gauge Face as the startup default(Index=" & IO_IOgauge_CurrIndex.ToString & ")"
                End If
            End If

            mnuItem = Nothing
            ' DirectCast requires the second menu entry to be a ToolStripMenuItem; a separator or
            ' other item type there throws InvalidCastException.
            popupmenu1 = DirectCast(ctxM.Items(1), ToolStripMenuItem)
            Dim mnuItem2 = popupmenu1
            'set the menu item text to one of the 2 choices: set GlassEffect ON or OFF
            mnuItem2.Checked = IO_IOgauge_GlassEffect
            If mnuItem2.Checked Then
                mnuItem2.Text = "Click to turn Glass Effect OFF"
            Else
                mnuItem2.Text = "Click to turn Glass Effect ON"
            End If

            mnuItem2 = Nothing

            ' Leaves the menu free to open after its items are refreshed.
            e.Cancel = False

            Exit Sub

        Catch ex
        End Try

        If msg <> "" Then
            MsgBox("Error in procedure : " & procName & vbCrLf & msg, MsgBoxStyle.Exclamation, procName)
        Else
            If Err.Description <> "" Then
                MsgBox("Error in procedure : " & procName & vbCrLf & Err.Description, MsgBoxStyle.Exclamation, procName)
            Else
                If ex.Message <> "" Then
                    MsgBox("Error in procedure : " & procName & vbCrLf & "This routine got an error. The message returned is:" & vbCrLf & ex.Message, MsgBoxStyle.Exclamation, procName)
                Else
                    MsgBox("Error in procedure : " & procName & vbCrLf, MsgBoxStyle.Exclamation, procName)
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Saves the face now shown as the startup default. Once the item is checked, a click only
    ''' reports the status and stores nothing.
    ''' </summary>
    Private Sub mnuSelectAsDefault_Click(sender As Object, e As EventArgs) Handles mnuSelectAsDefault.Click
        Const procName As String = "mnuSelectAsDefault_Click" : Dim msg As String = ""
        Dim ex As Exception

        Try

            If mnuSelectAsDefault.Checked = True Then
                My.Forms.frmMainR1.tsslIOUtil.Text = " This IO Utilization Gauge is currently the default"
            Else
                mnuSelectAsDefault.Checked = True       'since this strip is a Checkbox
                ' The in-memory default index is updated first. It is then stored as a string in
                ' the settings, so the next Opening event finds CurrIndex equal to it and shows
                ' the item as the startup default.
                IO_IOgauge_MySettingsIndex = IO_IOgauge_CurrIndex
                My.Settings.IO_IOTimeGaugeNdx = CStr(IO_IOgauge_MySettingsIndex)
                My.Forms.frmMainR1.tsslIOUtil.Text = "IO Util Gauge Face Ndx Default set to " & IO_IOgauge_MySettingsIndex.ToString
                ' Persists the settings to disk right away, so the choice survives a restart.
                My.Settings.Save()
            End If

            Exit Sub

        Catch ex
        End Try

        If msg <> "" Then
            MsgBox("Error in procedure : " & procName & vbCrLf & msg, MsgBoxStyle.Exclamation, procName)
        Else
            If Err.Description <> "" Then
                MsgBox("Error in procedure : " & procName & vbCrLf & Err.Description, MsgBoxStyle.Exclamation, procName)
            Else
                If ex.Message <> "" Then
                    MsgBox("Error in procedure : " & procName & vbCrLf & "This routine got an error. The message returned is:" & vbCrLf & ex.Message, MsgBoxStyle.Exclamation, procName)
                Else
                    MsgBox("Error in procedure : " & procName & vbCrLf, MsgBoxStyle.Exclamation, procName)
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Applies IO_IOgauge_GlassEffect to the gauge now on screen. The flag must be set before this
    ''' is called, and only the container for the current index is changed.
    ''' </summary>
    Public Sub GaugeContainer_ChangeGlassEffects()
        ' This routine changes the GlassEffect of the displayed gauge
        Dim ex As Exception
        Dim msg As String = ""

        Try
            ' Get the GaugeContainer
            Dim gaugeContainer As New Dundas.Gauges.WinControl.GaugeContainer    'GaugeContainer (Dundas Class)
            ' The container is found by name through nested collections: for index 4 it is
            ' "GaugeContainer4" inside grpIO inside tlpIOGauge. A missing name yields Nothing, and
            ' the next member access throws into the Catch.
            gaugeContainer = DirectCast(Me.Controls("tlpIOGauge").Controls("grpIO").Controls("GaugeContainer" & IO_IOgauge_CurrIndex), GaugeContainer)

            ' The gauge inside the container must be named "Default"; Default glass adds the
            ' effect and None removes it.
            If IO_IOgauge_GlassEffect Then
                gaugeContainer.CircularGauges("Default").BackFrame.GlassEffect = Dundas.Gauges.WinControl.GlassEffect.Default
            Else
                gaugeContainer.CircularGauges("Default").BackFrame.GlassEffect = Dundas.Gauges.WinControl.GlassEffect.None
            End If

            Exit Sub

        Catch ex
            ' Unlike the event handlers above, this Catch fills msg, so the first branch of the
            ' report shows the exception text.
            msg = ex.Message
        End Try

        If msg <> "" Then
            MsgBox("Error in procedure : GaugeContainer_ChangeGlassEffects" & vbCrLf & msg, MsgBoxStyle.Exclamation, "GaugeContainer_ChangeGlassEffects")
        Else
            If Err.Description <> "" Then
                MsgBox("Error in procedure : GaugeContainer_ChangeGlassEffects" & vbCrLf & Err.Description, MsgBoxStyle.Exclamation, "GaugeContainer_ChangeGlassEffects")
            Else
                If ex.Message <> "" Then
                    MsgBox("Error in procedure : GaugeContainer_ChangeGlassEffects" & vbCrLf & "This routine got an error. The message returned is:" & vbCrLf & ex.Message, MsgBoxStyle.Exclamation, "GaugeContainer_ChangeGlassEffects")
                Else
                    MsgBox("Error in procedure : GaugeContainer_ChangeGlassEffects" & vbCrLf, MsgBoxStyle.Exclamation, "GaugeContainer_ChangeGlassEffects")
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Toggles the glass-effect setting. When the item is checked the setting becomes False,
    ''' otherwise the item is checked and the setting becomes True. The status text goes to
    ''' frmMainR1's tsslProcUtil label.
    ''' </summary>
    Private Sub mnuGlassEffect_Click(sender As Object, e As EventArgs) Handles mnuGlassEffect.Click
        Const procName As String = " mnuGlassEffect" : Dim msg As String = ""
        Dim ex As Exception

        Try
            ' Toggle the settings' value
            If mnuGlassEffect.Checked Then
                My.Settings.IO_GlassEffectGauge = False
                My.Forms.frmMainR1.tsslProcUtil.Text = " ""Glass Effects"" will be reset"
            Else
                mnuGlassEffect.Checked = True
                My.Settings.IO_GlassEffectGauge = True
                My.Forms.frmMainR1.tsslProcUtil.Text = " ""Glass Effects"" will be set"
            End If

            ' Retrieve the new value
            IO_IOgauge_GlassEffect = My.Settings.IO_GlassEffectGauge
            ' The shared flag was copied from the new setting just above, and it must be updated
            ' before GaugeContainer_ChangeGlassEffects runs, because that routine reads it to
            ' choose Default or None.
            My.Settings.Save()

            ' Change the GaugeContainer according to the new Setting
            GaugeContainer_ChangeGlassEffects()

            Exit Sub

        Catch ex
            msg = ex.Message
        End Try

        If msg <> "" Then
            MsgBox("Error in procedure : " & procName & vbCrLf & msg, MsgBoxStyle.Exclamation, procName)
        Else
            If Err.Description <> "" Then
                MsgBox("Error in procedure : " & procName & vbCrLf & Err.Description, MsgBoxStyle.Exclamation, procName)
            Else
                If ex.Message <> "" Then
                    MsgBox("Error in procedure : " & procName & vbCrLf & "This routine got an error. The message returned is:" & vbCrLf & ex.Message, MsgBoxStyle.Exclamation, procName)
                Else
                    MsgBox("Error in procedure : " & procName & vbCrLf, MsgBoxStyle.Exclamation, procName)
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Double-clicking the IO picture clears its Active Tasks tooltip, then switches the main tab
    ''' control to the tab at index 1.
    ''' </summary>
    Private Sub pctIORate_DoubleClick1(sender As Object, e As EventArgs) Handles pctIORate.DoubleClick
        ' Any runtime error jumps to Err_Handler, which fills Err.Description for the report
        ' below.
        On Error GoTo Err_Handler

        'clear this or the whole screen will be covered with that tooltip !
        g_ToolTipActiveTasks.SetToolTip(pctIORate, "")

        'change to Active Tasks
        ctlMainTabCtl.SelectedIndex = 1

        ' Keeps normal completion from falling into the handler code.
        Exit Sub

Err_Handler:
        Dim ErMsg As String = ""

        ' ErMsg is set to empty just above, so the text shown is Err.Description when it has any.
        If ErMsg <> "" Then
            MsgBox("Error in procedure : pctIORate_DoubleClick" & vbCrLf & ErMsg, MsgBoxStyle.Exclamation, "pctIORate_DoubleClick")
        Else
            If Err.Description <> "" Then
                MsgBox("Error in procedure : pctIORate_DoubleClick" & vbCrLf & Err.Description, MsgBoxStyle.Exclamation, "pctIORate_DoubleClick")
            Else
                MsgBox("Error in procedure : pctIORate_DoubleClick" & vbCrLf, MsgBoxStyle.Exclamation, "pctIORate_DoubleClick")
            End If
        End If
    End Sub

    Private Sub pctIORate_MouseDown(sender As Object, e As MouseEventArgs) Handles pctIORate.MouseDown
        ' When a mousedown event occurs while the mouse pointer is within the IO area, restore the Mix (highest util) info (in txtSelectedMixInfo)
        On Error GoTo Err_Handler

        ' An empty saved string leaves the text box as it is, so a click before any task text was
        ' saved does not blank it.
        If strSavedToolTipTask <> "" Then
            txtSelectedMixInfo.Text = strSavedToolTipTask
        End If

        Exit Sub

Err_Handler:
        Dim ErMsg As String = ""

        If ErMsg <> "" Then
            MsgBox("Error in procedure : pctIORate_MouseDown" & vbCrLf & ErMsg, MsgBoxStyle.Exclamation, "pctIORate_MouseDown")
        Else
            If Err.Description <> "" Then
                MsgBox("Error in procedure : pctIORate_MouseDown" & vbCrLf & Err.Description, MsgBoxStyle.Exclamation, "pctIORate_MouseDown")
            Else
                MsgBox("Error in procedure : pctIORate_MouseDown" & vbCrLf, MsgBoxStyle.Exclamation, "pctIORate_MouseDown")
            End If
        End If
    End Sub

    ''' <summary>
    ''' Set on entry and cleared by MouseLeave, so it is True only while the pointer is over
    ''' pctIORate.
    ''' </summary>
    Private Sub pctIORate_MouseEnter(sender As Object, e As EventArgs) Handles pctIORate.MouseEnter
        bolPctControlIsEntered = True

    End Sub

    Private Sub pctIORate_MouseLeave(sender As Object, e As EventArgs) Handles pctIORate.MouseLeave
        bolPctControlIsEntered = False
    End Sub

    Private Sub pctIORate_MouseMove(sender As Object, e As MouseEventArgs) Handles pctIORate.MouseMove
        ' The position is kept so that the mix sampler can refresh the tooltip where the mouse is.
        currentX = e.X
        currentY = e.Y
        ' e.X and e.Y are relative to pctIORate, and the tooltip is redrawn on every move using
        ' those coordinates.
        DisplayMixToolTip(e.X, e.Y)
    End Sub

    Private Sub btnGraphUpdate_Click(sender As Object, e As EventArgs) Handles btnGraphUpdate.Click
        'stop or restart graph updates
        If myAppAndUserInfo.IOGraphUpdate Then
            ' Paused updates show red with "Off" and resumed ones show green with "On"; the
            ' ampersand makes G the button's Alt access key.
            myAppAndUserInfo.IOGraphUpdate = False
            With btnGraphUpdate
                .BackColor = Color.Tomato
                .Text = "&Graph Updates Off"
            End With
            My.Forms.frmMainR1.tsslLabel1.Text = "IO Graph updates are paused"
        Else
            myAppAndUserInfo.IOGraphUpdate = True
            With btnGraphUpdate
                .BackColor = Color.YellowGreen
                .Text = "&Graph Updates On"
            End With
            ' The status label is cleared on resume, so the pause notice disappears.
            My.Forms.frmMainR1.tsslLabel1.Text = ""
        End If
    End Sub

    Private Sub txtSelectedTask_KeyDown(sender As Object, e As KeyEventArgs) Handles txtSelectedMixInfo.KeyDown
        'since we have set ReadOnly to TRUE on this text box for multiple reasons, let's see how we can copy values to clipboard. Any control key that is not Copy will be ignored

        Const procName As String = "txtSelectedTask_KeyDown" : Dim msg As String = ""
        Dim ex As Exception

        Try
            ' Only Ctrl combinations are handled; every other key reaches the read-only text box
            ' unchanged.
            If e.Control Then
                Select Case e.KeyCode

                    ' Copy the selected text on "CTRL+C"
                    Case Keys.C
                        ' Marking the key handled stops the text box from also acting on Ctrl+C.
                        e.Handled = True
                        ' Clipboard.SetText rejects an empty string, so nothing is copied when no
                        ' text is selected.
                        If txtSelectedMixInfo.SelectedText <> "" Then
                            My.Computer.Clipboard.SetText(txtSelectedMixInfo.SelectedText)
                        End If

                    ' Handled stays False here, so the keys pass to the text box, which, being
                    ' read-only, does not paste or cut.
                    Case Keys.V, Keys.X
                        'do nothing

                    Case Keys.A
                        ' Ctrl+A selects the whole text, and marking it handled stops default
                        ' processing of the key.
                        e.Handled = True
                        txtSelectedMixInfo.SelectAll()

                End Select
            End If

            Exit Sub

        Catch ex
        End Try

        If msg <> "" Then
            MsgBox("Error in procedure : " & procName & vbCrLf & msg, MsgBoxStyle.Exclamation, procName)
        Else
            If Err.Description <> "" Then
                MsgBox("Error in procedure : " & procName & vbCrLf & Err.Description, MsgBoxStyle.Exclamation, procName)
            Else
                If ex.Message <> "" Then
                    MsgBox("Error in procedure : " & procName & vbCrLf & "This routine got an error. The message returned is:" & vbCrLf & ex.Message, MsgBoxStyle.Exclamation, procName)
                Else
                    MsgBox("Error in procedure : " & procName & vbCrLf, MsgBoxStyle.Exclamation, procName)
                End If
            End If
        End If
    End Sub

End Class
