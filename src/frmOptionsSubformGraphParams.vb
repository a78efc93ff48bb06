''' <summary>
''' Edits two graph settings kept in the shared myAppAndUserInfo object: how many seconds the graphs
''' span, and whether they end at a fixed moment or at the current time. Options_DisplayCurrent
''' copies the stored settings into the checkboxes and pickers. It runs on load and on Cancel, so
''' Cancel throws away any edits not yet applied. Changes to the span and end-time pickers or their
''' checkboxes enable OK. btnOK_Click writes the control values back, recomputes seconds per pixel
''' on frmProcUtil and frmIORate, and puts a summary in the status label of frmMainR1. OK is
''' disabled again at the end of load, apply and cancel, so it stays enabled only while edits are
''' pending.
''' </summary>
Public Class frmOptionsSubformGraphParams

    ''' <summary>
    ''' Colours the form with the default background and fills the controls from the stored
    ''' settings.
    ''' </summary>
    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        'procedure written: 05/06/2010   Last update: 05/06/2010

        '************************************
        'dimension local variables
        Dim ex As Exception
        Dim strCurrentProcName As String = ""
        Dim strErrMsg As String = ""
        '************************************

        Try
            '*** start of code ******

            Me.BackColor = myAppAndUserInfo.DefaultBackGndColor

            Options_DisplayCurrent()
            ' Setting the controls above can raise their change handlers, which enable OK, so this
            ' must come after Options_DisplayCurrent returns or the form would open with OK active
            ' and no edits made.
            btnOK.Enabled = False

            '*** end of code ********
        Catch ex
            ' Any error jumps to ErrHandler, which shows one message box and leaves the form as
            ' far as it got.
            GoTo ErrHandler
        End Try
        Exit Sub

ErrHandler:
        ' The message comes from the first non-empty source, tried in order: strErrMsg, then
        ' Err.Description, then ex.Message; here strErrMsg is never filled, so the later branches
        ' decide.
        If Not strErrMsg = "" Then
            MsgBox("Error in procedure : Form1_Load" & Chr(13) & strErrMsg, MsgBoxStyle.Exclamation, "Form1_Load")
        ElseIf Not Err.Description = "" Then
            MsgBox("Error in procedure : Form1_Load" & Chr(13) & Err.Description, MsgBoxStyle.Exclamation, "Form1_Load")
        ElseIf Not ex.Message = "" Then
            MsgBox("Error in procedure : Form1_Load" & Chr(13) & "This routine got an error." & _
                    " The message returned is:" & Chr(13) & ex.Message, MsgBoxStyle.Exclamation, _
                    "Form1_Load")
        Else
            MsgBox("Error in procedure : Form1_Load" & Chr(13), MsgBoxStyle.Exclamation, "Form1_Load")
        End If

    End Sub

    ''' <summary>
    ''' The span picker is usable only while its checkbox is ticked; either way the change waits for
    ''' OK.
    ''' </summary>
    Private Sub chkUseGraphStartEndDiff_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkUseGraphStartEndDiff.CheckedChanged
        'procedure written: 06/09/2010   Last update: 06/09/2010

        '******* start of code ***********

        dtmGraphStartEndDiff.Enabled = chkUseGraphStartEndDiff.Checked


        btnOK.Enabled = True


        '******* end of code ************

    End Sub


    Private Sub ckhUseGraphEndTime_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkUseGraphEndTime.CheckedChanged
        'procedure written: 06/09/2010   Last update: 06/09/2010

        '******* start of code ***********

        dtmGraphEndTime.Enabled = chkUseGraphEndTime.Checked

        ' The fixed end moment is split over a date picker and a time picker, so both follow the
        ' checkbox.
        dtmGraphEndTime_Time.Enabled = chkUseGraphEndTime.Checked

        btnOK.Enabled = True


        '******* end of code ************

    End Sub


    Private Sub chkUseGraphWidth_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkUseGraphWidth.CheckedChanged
        'procedure written: 06/09/2010   Last update: 06/09/2010

    End Sub


    ''' <summary>
    ''' Applies the picker values to myAppAndUserInfo and to both graph forms, then reports the
    ''' result in the main window.
    ''' </summary>
    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        'procedure written: 05/06/2010   Last update: 05/18/2010

        '************************************
        'dimension local variables
        Dim ex As Exception
        Dim strCurrentProcName As String = ""
        Dim strErrMsg As String = ""

        Dim strGraphWidth As String
        Dim strGraphEndTime As String

        Dim strWindowTitle As String = ""   'holds the text shown in the status bar of the main window
        Dim strGraphDuration As String
        '************************************

        Try
            '*** start of code ******

            '**** set graph start and end parameters
            If chkUseGraphStartEndDiff.Checked Then
                ' Turns the picker's time of day into whole seconds and ignores its date part,
                ' e.g. 01:30:15 gives 3600 + 1800 + 15 = 5415.
                myAppAndUserInfo.GraphWidthSecs = dtmGraphStartEndDiff.Value.Hour * 3600 + dtmGraphStartEndDiff.Value.Minute * 60 + dtmGraphStartEndDiff.Value.Second
                myAppAndUserInfo.GraphWidthSecsChanged = True
            Else
                myAppAndUserInfo.GraphWidthSecsChanged = False
                ' Unticked means going back to the original width, and the picker below is reset
                ' to show it.
                myAppAndUserInfo.GraphWidthSecs = myAppAndUserInfo.GraphWidthSecsOrig
                ' Builds a time of day from the width with the seconds dropped: 5430 gives hour
                ' 5430 \ 3600 = 1 and minute (5430 Mod 3600) \ 60 = 30. A width of 24 hours or
                ' more puts the hour out of range, so the Date constructor throws and ErrHandler
                ' shows the message.
                dtmGraphStartEndDiff.Value = New Date(1999, 1, 1, myAppAndUserInfo.GraphWidthSecs \ 3600, (myAppAndUserInfo.GraphWidthSecs Mod 3600) \ 60, 0)
            End If
            ' This is seconds per pixel of the plot area, for the span either way. For example,
            ' 5400 seconds across a plot 450 pixels wide gives 12.
            frmProcUtil.SecsPerPixel = myAppAndUserInfo.GraphWidthSecs / (frmProcUtil.X_Right_GraphPixel_UtilFrm - frmProcUtil.X_Left_GraphPixel_UtilFrm)
            frmIORate.SecsPerPixel = myAppAndUserInfo.GraphWidthSecs / (frmIORate.X_Right_GraphPixel_IOfrm - frmIORate.X_Left_GraphPixel_IOfrm)

            '*** set graph end time
            If chkUseGraphEndTime.Checked Then
                ' Joins the calendar day from the date picker with the time of day from the time
                ' picker, so a day picked in one and 14:05:00 in the other give 14:05:00 on that
                ' day.
                myAppAndUserInfo.GraphEndTimeForWindow = dtmGraphEndTime.Value.Date + dtmGraphEndTime_Time.Value.TimeOfDay


                'if it is used, its used for both util and IO graphs, set here
                myAppAndUserInfo.GraphEndTimeEnabled = True
                myAppAndUserInfo.UtilGraphEndTimeStamp = myAppAndUserInfo.GraphEndTimeForWindow
                myAppAndUserInfo.IOGraphEndTimeStamp = myAppAndUserInfo.GraphEndTimeForWindow

                ' HH gives a 24-hour clock, e.g. " ending at 14:05:00".
                strGraphEndTime = " ending at " & myAppAndUserInfo.GraphEndTimeForWindow.ToString("HH:mm:ss")
                ' The date is added only when the end moment falls on a day other than today.
                If DateAndTime.Now.Date <> myAppAndUserInfo.GraphEndTimeForWindow.Date Then
                    strGraphEndTime = strGraphEndTime & " on " & myAppAndUserInfo.GraphEndTimeForWindow.ToString("")
                End If
            Else
                strGraphEndTime = " ending at current time of day"
                myAppAndUserInfo.GraphEndTimeEnabled = False
                ' With no fixed end, both pickers move to now so the next edit starts from the
                ' current moment; these assignments can fire ValueChanged, which is why OK is
                ' disabled at the very end.
                Me.dtmGraphEndTime.Value = DateAndTime.Now
                Me.dtmGraphEndTime_Time.Value = DateAndTime.Now
            End If


            '**** show current graph parameters in main window status bar
            '*calc and display graph width and end time
            strGraphDuration = myAppAndUserInfo.GraphWidthSecs \ 3600 & ":" & (myAppAndUserInfo.GraphWidthSecs Mod 3600) \ 60 & ":" & (myAppAndUserInfo.GraphWidthSecs Mod 60)
            ' For example "Graphs span 1:30:0 ending at current time of day".
            strWindowTitle = "Graphs span " & strGraphDuration & strGraphEndTime

            frmMainR1.tsslLabel1.Text = strWindowTitle
            ' This must stay after every picker assignment above, so that their change handlers
            ' cannot leave OK enabled once the values are applied.
            btnOK.Enabled = False

            '*** end of code ********
        Catch ex
            GoTo ErrHandler
        End Try
        Exit Sub

ErrHandler:
        ' Same message order as in Form1_Load; strErrMsg stays empty here as well.
        If Not strErrMsg = "" Then
            MsgBox("Error in procedure : btnOK_Click" & Chr(13) & strErrMsg, MsgBoxStyle.Exclamation, "btnOK_Click")
        ElseIf Not Err.Description = "" Then
            MsgBox("Error in procedure : btnOK_Click" & Chr(13) & Err.Description, MsgBoxStyle.Exclamation, "btnOK_Click")
        ElseIf Not ex.Message = "" Then
            MsgBox("Error in procedure : btnOK_Click" & Chr(13) & "This routine got an error." & _
                    " The message returned is:" & Chr(13) & ex.Message, MsgBoxStyle.Exclamation, _
                    "btnOK_Click")
        Else
            MsgBox("Error in procedure : btnOK_Click" & Chr(13), MsgBoxStyle.Exclamation, "btnOK_Click")
        End If

    End Sub

    ''' <summary>
    ''' Restores the controls from the stored settings and discards unapplied edits; nothing in
    ''' myAppAndUserInfo is changed.
    ''' </summary>
    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        'procedure written: 05/06/2010   Last update: 05/06/2010

        '************************************
        'dimension local variables
        Dim ex As Exception
        Dim strCurrentProcName As String = ""
        Dim strErrMsg As String = ""
        '************************************

        Try
            '*** start of code ******

            Options_DisplayCurrent()
            ' Comes after the refresh for the same reason as on load: the refresh can re-enable OK
            ' through the change handlers.
            btnOK.Enabled = False

            '*** end of code ********
        Catch ex
            GoTo ErrHandler
        End Try
        Exit Sub

ErrHandler:
        If Not strErrMsg = "" Then
            MsgBox("Error in procedure : btnCancel_Click" & Chr(13) & strErrMsg, MsgBoxStyle.Exclamation, "btnCancel_Click")
        ElseIf Not Err.Description = "" Then
            MsgBox("Error in procedure : btnCancel_Click" & Chr(13) & Err.Description, MsgBoxStyle.Exclamation, "btnCancel_Click")
        ElseIf Not ex.Message = "" Then
            MsgBox("Error in procedure : btnCancel_Click" & Chr(13) & "This routine got an error." & _
                    " The message returned is:" & Chr(13) & ex.Message, MsgBoxStyle.Exclamation, _
                    "btnCancel_Click")
        Else
            MsgBox("Error in procedure : btnCancel_Click" & Chr(13), MsgBoxStyle.Exclamation, "btnCancel_Click")
        End If

    End Sub

    ''' <summary>
    ''' Any change to the end time of day marks the edits as pending.
    ''' </summary>
    Private Sub dtmGraphEndTime_Time_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dtmGraphEndTime_Time.ValueChanged
        'procedure written: 05/06/2010   Last update: 05/06/2010

        '*** start of code ******

        btnOK.Enabled = True

        '*** end of code ********
    End Sub

    ''' <summary>
    ''' Any change to the end date marks the edits as pending.
    ''' </summary>
    Private Sub dtmGraphEndTime_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dtmGraphEndTime.ValueChanged
        'procedure written: 05/06/2010   Last update: 05/06/2010

        '*** start of code ******
        btnOK.Enabled = True


        '*** end of code ********
    End Sub

    ''' <summary>
    ''' Any change to the span marks the edits as pending.
    ''' </summary>
    Private Sub dtmGraphStartEndDiff_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dtmGraphStartEndDiff.ValueChanged
        btnOK.Enabled = True
    End Sub

    ''' <summary>
    ''' Reads myAppAndUserInfo and writes only to this form's controls; callers disable OK
    ''' afterwards, because the assignments here can fire handlers that enable it.
    ''' </summary>
    Sub Options_DisplayCurrent()
        'procedure written: 05/06/2010   Last update: 05/06/2010

        '************************************
        'dimension local variables
        Dim exError As Exception
        Dim strCurrentProcName As String = "Options_DisplayCurrent"
        Dim strErrMsg As String = ""
        '************************************

        Try
            '*** start of code ******

            If myAppAndUserInfo.GraphEndTimeEnabled Then
                Me.chkUseGraphEndTime.Checked = True
                Me.dtmGraphEndTime.Enabled = True
                Me.dtmGraphEndTime.Value = myAppAndUserInfo.GraphEndTimeForWindow
                ' Both pickers get the full timestamp; btnOK_Click later takes the date from one
                ' and the time of day from the other.
                Me.dtmGraphEndTime_Time.Value = myAppAndUserInfo.GraphEndTimeForWindow
            Else
                Me.chkUseGraphEndTime.Checked = False
                Me.dtmGraphEndTime.Enabled = False

                ' With no fixed end, the pickers show the current moment as a starting point.
                Me.dtmGraphEndTime.Value = DateAndTime.Now
                Me.dtmGraphEndTime_Time.Value = DateAndTime.Now
            End If

            ' btnOK_Click sets this flag when a custom span is applied and clears it when the span
            ' goes back to the original.
            If myAppAndUserInfo.GraphWidthSecsChanged Then
                Me.chkUseGraphStartEndDiff.Checked = True
                Me.dtmGraphStartEndDiff.Enabled = True
                Me.dtmGraphStartEndDiff.ShowUpDown = True
                Me.dtmGraphStartEndDiff.Value = New Date(1999, 1, 1, myAppAndUserInfo.GraphWidthSecs \ 3600, (myAppAndUserInfo.GraphWidthSecs Mod 3600) \ 60, 0)
            Else
                Me.chkUseGraphStartEndDiff.Checked = False
                Me.dtmGraphStartEndDiff.Enabled = False
                ' Both branches show the same width with the seconds dropped, as btnOK_Click does;
                ' only the checkbox and enabled state differ.
                Me.dtmGraphStartEndDiff.Value = New Date(1999, 1, 1, myAppAndUserInfo.GraphWidthSecs \ 3600, (myAppAndUserInfo.GraphWidthSecs Mod 3600) \ 60, 0)
            End If
            '*** end of code ********

        Catch exError
            ' Unlike the handlers above, the exception text is copied here, so the first branch of
            ' ErrHandler reports it.
            strErrMsg = exError.Message
            GoTo ErrHandler
        End Try
        Exit Sub

ErrHandler:
        If Not strErrMsg = "" Then
            ' The procedure name serves as both the message heading and the box caption.
            MsgBox("Error in procedure : " & strCurrentProcName & Chr(13) & strErrMsg, MsgBoxStyle.Exclamation, strCurrentProcName)
        ElseIf Not Err.Description = "" Then
            MsgBox("Error in procedure : " & strCurrentProcName & Chr(13) & Err.Description, MsgBoxStyle.Exclamation, strCurrentProcName)
        ElseIf Not exError.Message = "" Then
            MsgBox("Error in procedure : " & strCurrentProcName & Chr(13) & "This routine got an error." & _
                   " The message returned is:" & Chr(13) & exError.Message, MsgBoxStyle.Exclamation, _
                   strCurrentProcName)
        Else
            MsgBox("Error in procedure : " & strCurrentProcName & Chr(13), MsgBoxStyle.Exclamation, strCurrentProcName)
        End If

    End Sub
End Class
