' Drives the main form's status strip: a label, a progress bar that swings back and forth as a
' busy sign, and a second bar that counts down a five-minute trial run while a tooltip on the
' strip shows the time left. StatusBarInit must run before ProgressBarUpdate, and
' ShortTestStatusBarInit before ShortTestProgressBarUpdate, because each update relies on the
' Maximum and Step its init sets. Each routine catches its own exceptions and reports them in a
' message box rather than passing them to the caller.
Option Strict On
Option Explicit On

Imports System.Windows.Forms
Imports System.Drawing

Module mdlStatusBar


  '*******************************************************************************
  ' Name: StatusBarInit()
  '*******************************************************************************
  Public Sub StatusBarInit()

    ' == Ver : 3.1 ====================================
    ' Started using base class exceptions
    ' =================================================

    Dim exc As Exception
    ' strError comes first in the report below; here it stays empty, so the report falls back to
    ' Err().Description and then to the exception text.
    Dim strError As String
    Dim bThrowTestException As Boolean
    strError = ""

    Try
      ' A 0 to 100 range with a step of 5 gives ProgressBarUpdate 20 steps from one end to the
      ' other.
      frmMainR1.tsProgressBar.Minimum = 0
      frmMainR1.tsProgressBar.Maximum = 100
      frmMainR1.tsProgressBar.Step = 5
      frmMainR1.tsslLabel1.Text = "Performance Doctor: "
      ' Spring lets the label take up the strip's spare width.
      frmMainR1.tsslLabel1.Spring = True
      frmMainR1.tsslLabel1.TextAlign = ContentAlignment.MiddleLeft

      bThrowTestException = False
      If bThrowTestException = True Then
        Throw New ApplicationException(" ""StatusBarInit"" error.")
      End If
    Catch exc
      ' The jump reaches the shared report block, which the Exit Sub above skips when no error
      ' occurs.
      GoTo StatusBarInit_error
    End Try

    Exit Sub

' The message is picked in order: strError, then Err().Description, then the exception text, then
' a bare heading.
StatusBarInit_error:
    If strError <> "" Then
      MsgBox(("Error in procedure : StatusBarInit" & vbCrLf & strError), MsgBoxStyle.Exclamation, "StatusBarInit")

    ElseIf (Err().Description) <> "" Then

      MsgBox("Error in procedure : StatusBarInit" & vbCrLf & Err().Description, MsgBoxStyle.Exclamation, "StatusBarInit")

    ElseIf (exc.Message) <> "" Then

      MsgBox("Error in procedure : StatusBarInit" & vbCrLf & _
              "This routine got an error. The message returned is:" & vbCrLf & _
              exc.Message, MsgBoxStyle.Exclamation, "StatusBarInit")

    Else

      MsgBox("Error in procedure : StatusBarInit" & vbCrLf, MsgBoxStyle.Exclamation, "StatusBarInit")

    End If

    Exit Sub

  End Sub 'StatusBarInit


  '*******************************************************************************
  ' Name: ProgressBarUpdate()
  '*******************************************************************************
  Public Sub ProgressBarUpdate()

    ' == Ver : 3.1 ====================================
    ' Started using base class exceptions
    ' =================================================

    Dim exc As Exception
    Dim strError As String = ""
    Dim bThrowTestException As Boolean

    Try
      With frmMainR1.tsProgressBar
        ' Value Mod Maximum is 0 only at either end of 0..100, so the step's sign flips there and
        ' the bar runs back, e.g. 95, 100 (flip to -5), 95 ... 5, 0 (flip to +5), 5. A Maximum of
        ' 0 would make Mod throw, so StatusBarInit must set it first.
        If .Value Mod .Maximum = 0 Then
          .Step = -.Step
        End If
        ' PerformStep keeps Value within Minimum and Maximum, so a first call at 0 with Step +5
        ' flips to -5 and the bar rests at 0 for one call.
        .PerformStep()
      End With

      bThrowTestException = False
      If bThrowTestException = True Then
        strError = "XXXXXXXXXXXXXXXXXXXXXXX"
        Throw New ApplicationException(" ""ProgressBarUpdate"" error." & strError)
      End If
    Catch exc
      strError = exc.Message
      GoTo ProgressBarUpdate_error
    End Try

    Exit Sub

ProgressBarUpdate_error:
    If strError <> "" Then
      MsgBox(("Error in procedure : ProgressBarUpdate" & vbCrLf & strError), MsgBoxStyle.Exclamation, "ProgressBarUpdate")

    ElseIf (Err().Description) <> "" Then

      MsgBox("Error in procedure : ProgressBarUpdate" & vbCrLf & Err().Description, MsgBoxStyle.Exclamation, "ProgressBarUpdate")

    ElseIf (exc.Message) <> "" Then

      MsgBox("Error in procedure : ProgressBarUpdate" & vbCrLf & _
              "This routine got an error. The message returned is:" & vbCrLf & _
              exc.Message, MsgBoxStyle.Exclamation, "ProgressBarUpdate")

    Else

      MsgBox("Error in procedure : ProgressBarUpdate" & vbCrLf, MsgBoxStyle.Exclamation, "ProgressBarUpdate")

    End If

    Exit Sub

  End Sub


  '*******************************************************************************
  ' Name: ShortTestStatusBarInit()
  '*******************************************************************************
  Public Sub ShortTestStatusBarInit(ByRef strTimeRemaining As String)

    '== Ver 4.1 change =================
    ' Added status bar estimated time remaining
    ' ============================

    Dim exc As Exception
    Dim strError As String = ""
    Dim bThrowTestException As Boolean
    Try
      ' The trial bar starts full and counts down, so Value is the share of the five-minute run
      ' still left.
      With frmMainR1.tsTrialvsnShortTimeProgressBar
        .Minimum = 0
        .Maximum = 100
        ' -100 / 30 is about -3.33, which CInt rounds to -3; from 100 the bar reaches 1 after 33
        ' steps and is held at 0 on the 34th.
        .Step = CInt(-.Maximum / 30)
        .Value = .Maximum
      End With 'frmMainR1.tsTrialvsnShortTimeProgressBar
      ' Gives "5 Minutes and 0 seconds", since 100 / 20 is 5 and 300 Mod 60 is 0, the same
      ' 300-second scale ShortTestProgressBarUpdate uses; the caller gets the text through the
      ' ByRef argument.
      strTimeRemaining = CInt(100 / 20).ToString & " Minutes and " & CInt(300 Mod 60).ToString & " seconds"
      frmMainR1.ToolTip1.SetToolTip(frmMainR1.StatusStrip1, strTimeRemaining)

      bThrowTestException = False
      If bThrowTestException = True Then
        Throw New ApplicationException(" ""ShortTestStatusBarInit"" error.")
      End If
    Catch exc
      GoTo ShortTestStatusBarInit_error
    End Try

    Exit Sub

ShortTestStatusBarInit_error:
    If strError <> "" Then

      MsgBox("Error in procedure : ShortTestStatusBarInit" & vbCrLf & strError, MsgBoxStyle.Exclamation, "ShortTestStatusBarInit")

    ElseIf (Err().Description) <> "" Then

      MsgBox("Error in procedure : ShortTestStatusBarInit" & vbCrLf & Err().Description, MsgBoxStyle.Exclamation, "ShortTestStatusBarInit")

    ElseIf (exc.Message) <> "" Then

      MsgBox("Error in procedure : ShortTestStatusBarInit" & vbCrLf & _
              "This routine got an error. The message returned is:" & vbCrLf & _
              exc.Message, MsgBoxStyle.Exclamation, "ShortTestStatusBarInit")

    Else

      MsgBox("Error in procedure : ShortTestStatusBarInit" & vbCrLf, MsgBoxStyle.Exclamation, "ShortTestStatusBarInit")

    End If
    Exit Sub

  End Sub

  '*******************************************************************************
  ' Name: ShortTestProgressBarUpdate()
  '*******************************************************************************
  Public Sub ShortTestProgressBarUpdate()

    '== Ver 4.1 change =================
    ' Added status bar estimated time remaining
    ' ============================

    Dim exc As Exception
    Dim strError As String = ""
    Dim iTimeLeft As Integer
    Dim strTextToolTipStrip As String
    Try
      With frmMainR1.tsTrialvsnShortTimeProgressBar
        .PerformStep()
        ' Scales the remaining share to 300 seconds; e.g. Value 97 gives 0.97 * 300 = 291.
        iTimeLeft = CInt(.Value / .Maximum * 300)
        ' Integer division and Mod split the seconds, so 291 reads "4 Minutes and 51 seconds".
        strTextToolTipStrip = ((iTimeLeft \ 60).ToString & " Minutes and " & (iTimeLeft Mod 60).ToString & " seconds remaining in this trial execution")
        frmMainR1.ToolTip1.SetToolTip(frmMainR1.StatusStrip1, strTextToolTipStrip)
      End With 'frmMainR1.tsTrialvsnShortTimeProgressBar
    Catch exc
      strError = exc.Message
      GoTo ShortTestProgressBarUpdate_error
    End Try
    Exit Sub

ShortTestProgressBarUpdate_error:
    If strError <> "" Then
      MsgBox(("Error in procedure : ShortTestProgressBarUpdate" & vbCrLf & strError), MsgBoxStyle.Exclamation, "ShortTestProgressBarUpdate")

    ElseIf (Err().Description) <> "" Then

      MsgBox("Error in procedure : ShortTestProgressBarUpdate" & vbCrLf & Err().Description, MsgBoxStyle.Exclamation, "ShortTestProgressBarUpdate")

    ElseIf (exc.Message) <> "" Then

      MsgBox("Error in procedure : ShortTestProgressBarUpdate" & vbCrLf & _
              "This routine got an error. The message returned is:" & vbCrLf & _
              exc.Message, MsgBoxStyle.Exclamation, "ShortTestProgressBarUpdate")

    Else

      MsgBox("Error in procedure : ShortTestProgressBarUpdate" & vbCrLf, MsgBoxStyle.Exclamation, "ShortTestProgressBarUpdate")

    End If
    Exit Sub

  End Sub
End Module
