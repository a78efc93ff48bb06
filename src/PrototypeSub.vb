Module PrototypeSub
    ''' <summary>
    ''' Template for the On Error style. Exit Sub keeps the normal path from running into the
    ''' handler.
    ''' </summary>
    Public Sub PrototypeSubroutineTemplate()
        ' Purpose: The purpose of this sub is to provide a self contained error handling template
        On Error GoTo ErrLabel
        ' With ErrMsg left empty, the handler reports Err.Description instead.
        Dim ErrMsg As String = ""

        Exit Sub
ErrLabel:
        If ErrMsg <> "" Then
            MsgBox("Error in procedure : PrototypeSubroutineTemplate" & vbNewLine & ErrMsg, MsgBoxStyle.Exclamation, "PrototypeSubroutineTemplate")
            Exit Sub
        Else
            'Rollup the errors to be trapped in a plain vanilla manner.
            If Err.Description <> "" Then
                MsgBox("Error in procedure : PrototypeSubroutineTemplate" & vbNewLine & Err.Description, MsgBoxStyle.Exclamation, "PrototypeSubroutineTemplate")
                Exit Sub
            Else
                MsgBox("Error in procedure : PrototypeSubroutineTemplate" & vbNewLine, MsgBoxStyle.Exclamation, "PrototypeSubroutineTemplate")
                Exit Sub
            End If
        End If

    End Sub
    ''' <summary>
    ''' Template for the Try/Catch style, where the Catch passes the exception message to the shared
    ''' handler.
    ''' </summary>
    Public Sub PrototypeSubroutineTemplate2()
        ' Purpose: The purpose of this sub is to provide a self contained error handling template

        Dim objException As Exception
        Dim ErrMsg As String = ""

        Try
            Dim Simulate_error As Boolean = False
            ' Set to True to exercise the error handler.
            If Simulate_error Then
                ErrMsg = "XXXXXXXXXXXXXXXXXXXXXXX"
                Throw New ApplicationException(" ""PrototypeSubroutineTemplate2"" error." & ErrMsg)
            End If

        Catch objException   ' handle the exception
            ErrMsg = objException.Message
            GoTo ErrLabel
        End Try
        Exit Sub
' This label is reached only through the GoTo in the Catch, because Exit Sub comes before it.
ErrLabel:
        If ErrMsg <> "" Then
            MsgBox("Error in procedure : PrototypeSubroutineTemplate2" & vbNewLine & ErrMsg, MsgBoxStyle.Exclamation, "PrototypeSubroutineTemplate2")
            Exit Sub
        Else
            'Rollup the errors to be trapped in a plain vanilla manner.
            If Err.Description <> "" Then
                MsgBox("Error in procedure : PrototypeSubroutineTemplate2" & vbNewLine & Err.Description, MsgBoxStyle.Exclamation, "PrototypeSubroutineTemplate2")
                Exit Sub
            Else
                If objException.Message <> "" Then
                    MsgBox("Error in procedure : PrototypeSubroutineTemplate2" & vbNewLine & "This routine got an error. The message returned is:" & vbNewLine & objException.Message, MsgBoxStyle.Exclamation, "PrototypeSubroutineTemplate2")
                Else
                    MsgBox("Error in procedure : PrototypeSubroutineTemplate2" & vbNewLine, MsgBoxStyle.Exclamation, "PrototypeSubroutineTemplate2")
                    Exit Sub
                End If
            End If
        End If

    End Sub

End Module
