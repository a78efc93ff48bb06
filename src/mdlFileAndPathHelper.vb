''' <summary>
''' Finds the application's root directory from the startup path: if the path contains \bin\Debug or
''' \bin\Release, it cuts the path at that marker and goes one directory up; otherwise it returns
''' the startup path unchanged.
''' </summary>
Module mdlFileAndPathHelper
    Public Function GetApplicationRootDir() As String
        On Error GoTo err1

        Dim ErrDesc As String = ""
        Dim RootPosition As Integer
        Dim RootStr As String
        Dim RootStr2 As String
        Dim UpDir As String
        RootStr = "\bin\Debug"
        RootStr2 = "\bin\Release"
        ' Get the base directory.
        UpDir = Application.StartupPath
        ' Strip off the last components.
        RootPosition = UpDir.IndexOf(RootStr)
        ' Debug is matched first, so Release is searched only when the Debug marker is absent.
        If RootPosition = -1 Then
            RootPosition = UpDir.IndexOf(RootStr2)
        End If
        If RootPosition <> -1 Then
            UpDir = UpDir.Substring(0, RootPosition)
            ' Example: X:\Work\Proj\bin\Debug is trimmed to X:\Work\Proj, then its parent gives
            ' X:\Work.
            UpDir = System.IO.Directory.GetParent(UpDir).FullName()
        End If
        Return UpDir

        Exit Function
' Any error shows a message box, and the function returns Nothing because Return was never
' reached.
err1:
        If ErrDesc <> "" Then
            MsgBox("Error in procedure : GetApplicationRootDir" & vbCrLf & ErrDesc, MsgBoxStyle.Exclamation, "GetApplicationRootDir")
        ElseIf Err.Description <> "" Then
            MsgBox("Error in procedure : GetApplicationRootDir" & vbCrLf & Err.Description, MsgBoxStyle.Exclamation, "GetApplicationRootDir")
        Else
            MsgBox("Error in procedure : GetApplicationRootDir" & vbCrLf, MsgBoxStyle.Exclamation, "GetApplicationRootDir")
        End If
    End Function

End Module
