' Writes one line of text through LogfileWriter; if that call throws, the error is shown in a
' message box rather than passed on to the caller.
Option Strict On
Option Explicit On
Imports System.IO

Module mdlLogFileHelper

    ''' <summary>
    ''' Returns True only when the write failed; on success the function value is never assigned, so
    ''' it stays False.
    ''' </summary>
    Public Function LogFile_Writer_New(ByVal strWhatToWrite As String) As Boolean
        ' This proc writes the mix info to a disk file (using logfilewriter) ...

        Dim exp As System.Exception
        Dim mystr As String = ""

        Dim b2error As Boolean


        Try
            b2error = False
            If b2error = True Then
                mystr = "XXXXXXXXXXXXXXXXXXXXXXX"
                Throw New System.ApplicationException(" ""LogFile_Writer_New"" error." & mystr)
            End If
            LogfileWriter.WriteLine(strWhatToWrite)

        Catch exp
            ' Storing the message in mystr sends the error block to its first branch; the later
            ' branches apply only when that message is empty.
            mystr = exp.Message
            GoTo LogFile_Writer_New_Error
        End Try
        GoTo LogFile_Writer_New_Done

LogFile_Writer_New_Error:
        If mystr <> "" Then
            MsgBox("Error in procedure : LogFile_Writer_New" & vbCrLf & mystr, MsgBoxStyle.Exclamation, "LogFile_Writer_New")
        Else
            If Err.Description <> "" Then
                MsgBox("Error in procedure : LogFile_Writer_New" & vbCrLf & Err.Description, MsgBoxStyle.Exclamation, "LogFile_Writer_New")
            ElseIf exp.Message <> "" Then
                MsgBox("Error in procedure : LogFile_Writer_New" & vbCrLf & "This routine got an error. The message returned is:" & vbCrLf & exp.Message, MsgBoxStyle.Exclamation, "LogFile_Writer_New")
            Else
                MsgBox("Error in procedure : LogFile_Writer_New" & vbCrLf, MsgBoxStyle.Exclamation, "LogFile_Writer_New")
            End If
        End If
        ' Set only on the error path, so callers can tell a failed write from a successful one.
        LogFile_Writer_New = True
        Exit Function
LogFile_Writer_New_Done:
    End Function


End Module
