''' <summary>
''' Works out the next local midnight and arms the main form's midnight timer to fire shortly after
''' it.
''' </summary>
Module mdlDateTime

    ''' <summary>
    ''' Returns Date.Today plus one day, which is the start of tomorrow in local time.
    ''' </summary>
    Public Function GetMidnight() As DateTime
        Dim dteNow As New DateTime
        Dim dteMidNight As DateTime

        Dim span As New TimeSpan
        Dim min As Integer

        dteMidNight = Date.Today.AddDays(1)

        span = dteMidNight.Subtract(Now)
        span = New TimeSpan(span.Hours, span.Minutes, span.Seconds)

        min = CInt(span.TotalMilliseconds)


        Return dteMidNight

    End Function
    Public Sub SetMidnightTimer()
        Dim strErr As String = ""
        Dim lngInterval As Integer
        Try

            ' Multiplies the seconds left until tomorrow starts by 1000 and adds 5000 ms, so the
            ' tick lands five seconds after midnight. For example, at 23:00:00 that is 3600 s,
            ' giving 3,605,000 ms.
            lngInterval = DateDiff(DateInterval.Second, Now(), Today.AddDays(1)) * 1000 + 5000
            frmMainR1.tmrMidnight.Interval = lngInterval
            frmMainR1.tmrMidnight.Enabled = True
            ' The status text records when the timer was armed, not when it will fire.
            frmMainR1.tsslLabel1.Text = "Midnight Timer Enabled @" & Now().ToString("MMMM d, yyyy HH:mm:ss")

        Catch ex As Exception
            strErr = ex.Message
            GoTo End_SetTimerDay
        End Try
        Exit Sub
End_SetTimerDay:
        ' Shows the caught message if there is one, else the Err object's description, else a bare
        ' heading.
        If strErr <> "" Then
            MsgBox("Error in procedure : SetMidnightTimer" & vbCrLf & strErr, MsgBoxStyle.Exclamation, "SetMidnightTimer")
        ElseIf Err.Description <> "" Then
            MsgBox("Error in procedure : SetMidnightTimer" & vbCrLf & Err.Description, MsgBoxStyle.Exclamation, "SetMidnightTimer")
        Else
            MsgBox("Error in procedure : SetMidnightTimer" & vbCrLf, MsgBoxStyle.Exclamation, "SetMidnightTimer")
        End If
    End Sub

End Module
