' Creates the shared tooltips g_ToolTip and g_ToolTipActiveTasks, so it must run before any code
' sets tips through them; calling it again replaces both with new objects.
Option Strict On
Option Explicit On

Module mdlToolTipHelper


  '*******************************************************************************
  ' Name: ToolTipHelper() 
  '*******************************************************************************
  Public Sub ToolTipHelper()

    On Error GoTo ToolTipHelper_error

    ' NOTE: ALL tooltips should be removed in the deign time and coded here.
    '== Ver 13.31 : Now using milliseconds
    '== Ver 14.0 : Add Active Tasks Tooltip
    g_ToolTip = New ToolTip()
    ' Delays are in milliseconds: a tip stays 5 seconds, appears after half a second and moves
    ' between controls after a tenth of one.
    g_ToolTip.AutoPopDelay = 5000
    g_ToolTip.InitialDelay = 500
    g_ToolTip.ReshowDelay = 100
    ' ShowAlways lets tips appear even while the form is not the active window.
    g_ToolTip.ShowAlways = True


    g_ToolTipActiveTasks = New ToolTip()
    ' The active tasks tip stays up to a minute and waits 10 seconds before showing on another
    ' control.
    g_ToolTipActiveTasks.AutoPopDelay = 60000
    g_ToolTipActiveTasks.InitialDelay = 500
    g_ToolTipActiveTasks.ReshowDelay = 10000
    g_ToolTipActiveTasks.ShowAlways = True

    Exit Sub

ToolTipHelper_error:
    Dim strError As String
    If strError <> "" Then
      MsgBox("Error in procedure : ToolTipHelper" & vbCrLf & strError, MsgBoxStyle.Exclamation, "ToolTipHelper")

    ElseIf (Err().Description) <> "" Then

      MsgBox("Error in procedure : ToolTipHelper" & vbCrLf & Err().Description, MsgBoxStyle.Exclamation, "ToolTipHelper")

    Else

      MsgBox("Error in procedure : ToolTipHelper" & vbCrLf, MsgBoxStyle.Exclamation, "ToolTipHelper")

    End If

  End Sub 'ToolTipHelper
End Module
