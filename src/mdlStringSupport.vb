Option Strict On
Option Explicit On

Imports System.Runtime.InteropServices 'Interop Marshal

Module mdlStringSupport

  ''' <summary>
  ''' Returns True only when the error handler ran, otherwise False. strNew is set only when the
  ''' second character is a colon.
  ''' </summary>
  Public Function buildEscapedString(ByVal strTemp As String, ByRef strNew As String) As Boolean
    ' Given a large string with a file path (that contains \)
    ' returns a string form this string (after the " ")
    ' in this form "C:\"
    ' The "C:" can be up to many chars
    On Error GoTo ErrorEscape
    Dim strError As String = ""
    ' Only uppercase A to F pass. Any other first character, including that of an empty string,
    ' only warns and processing continues.
    Select Case Mid(strTemp, 1, 1)
      Case "A", "B", "C", "D", "E", "F"
      Case Else
        ' At this point, we are dealing with a probability
        'doubtful drive spec, inform the user
        MsgBox("WARNING: The first char, """ & Mid(strTemp, 1, 1) & """, of the string parameter is not a likely DRIVE letter between A nd F. " & _
           "This might indicate an illegal Path variable." & vbCrLf & "The complete string is :" & vbCrLf & strTemp, MsgBoxStyle.Exclamation, "buildEscapedString")
    End Select


    ' Without a colon in position 2, strNew is left untouched and the function still returns
    ' False.
    If Mid(strTemp, 2, 1) <> ":" Then

      MsgBox("The second character in this string must be a "":"". The character that was found is:""" & _
      Mid(strTemp, 2, 1) & """." & vbCrLf & "The complete string evaluated is :" & vbCrLf & strTemp, MsgBoxStyle.Critical, "buildEscapedString")

    Else

      ' Situation normal!
      'if it's DOS style path C:\ and so forth, we need to preserve
      ' the colon. To do this, insert an "\" after the colon
      ' Since just changing the char at position 2 from a ":" to "\"
      ' Can cause problem in ODBC data base connectivity, we need to
      ' create a new string.
      strNew = Mid(strTemp, 1, 1) & "\" & _
               Mid(strTemp, 2, Len(strTemp) - 1)
      ' strNew now has a backslash between the first character and the colon, so "C:\Data" becomes
      ' "C\:\Data". Leaving here returns False.
      Exit Function 'and return false for no error condition.

    End If

    ' Exit right away or an error will be thrown...
    Exit Function

ErrorEscape:
    ' Only the error path sets True.
    buildEscapedString = True
    If strError <> "" Then
      MsgBox("Error in procedure : buildEscapedString" & vbCrLf & strError, MsgBoxStyle.Exclamation, "buildEscapedString")

    ElseIf (Err().Description) <> "" Then

      MsgBox("Error in procedure : buildEscapedString" & vbCrLf & Err().Description, MsgBoxStyle.Exclamation, "buildEscapedString")

    Else

      MsgBox("Error in procedure : buildEscapedString" & vbCrLf, MsgBoxStyle.Exclamation, "buildEscapedString")

    End If

  End Function

  Public Function EnhancedSplit(ByVal stringToSplit As String, ByVal delimiters() As Char) As String()
    On Error GoTo ErrorEhanceSplit

    ' Source:http://visualbasic.tips.net/T002146_Multiple_Delimiters_in_a_Split_Function.html
    ' Split the string. Make sure to remove the delimiters, and then separate the substrings
    ' https://www.linkedin.com/learning/what-is-new-in-vb-net-2012-enhancements/string-split
    ' Treats conseq delimiters as single delimiters

    ' 3.1
    Dim strError As String = ""
    ' Each delimiter splits on its own, so adjacent delimiters leave empty entries, which are
    ' dropped below. For example, "a,,b" with {","} gives "a" and "b".
    Dim strArray As String() = stringToSplit.Split(delimiters)
    Dim strNewArray As New ArrayList()
    ' The empty check runs before Trim, so an all-blank piece such as " " is kept as an empty
    ' string.
    For Each stringTemp As String In strArray
      ' Don't add 0-length substrings, 
      ' and remove whitespace padding from front and back:
      If stringTemp <> String.Empty Then strNewArray.Add(stringTemp.Trim)
    Next stringTemp

    ' Return the strNewArray as a ByVal array of Strings.
    ' The only way to return a ByVal ArrayList is to convert it into
    ' array of String and return it as a ByVal array of String
    Return CType(strNewArray.ToArray(GetType(String)), String())

ErrorEhanceSplit:
    If strError <> "" Then
      MsgBox("Error in procedure : EnhancedSplit" & vbCrLf & strError, MsgBoxStyle.Exclamation, "EnhancedSplit")

    ElseIf (Err().Description) <> "" Then

      MsgBox("Error in procedure : EnhancedSplit" & vbCrLf & Err().Description, MsgBoxStyle.Exclamation, "EnhancedSplit")

    Else

      MsgBox("Error in procedure : EnhancedSplit" & vbCrLf, MsgBoxStyle.Exclamation, "EnhancedSplit")

    End If
    ' After an error the function returns Nothing, so callers must check for it.
    Exit Function
  End Function

  Function DropString(ByVal strToProcess As String, ByVal strWhatToLookFor As String) As String
    Dim exc As Exception
    Dim iStringLen As Integer
    Dim intFoundAt As Integer
    Dim strRemainingString As String
    Dim strError As String = ""
    Try


      'Source: https://www.linkedin.com/learning/what-is-new-in-vb-net-2012-enhancements/trimstart-and-trimend

      '- Find the 1st position of the substring
      '  in the string, ignoring case
      'If found then
      '- Drop everything up to and including the substring
      '- Trim all spaces at both ends of the remaining string
      '- return the modified string
      'Else
      '- report the error and return the original string

      intFoundAt = strToProcess.IndexOf(strWhatToLookFor, StringComparison.OrdinalIgnoreCase)

      ' IndexOf with an empty search string returns 0, so the whole string comes back trimmed.
      If intFoundAt >= 0 Then

        ' This counts the characters after the match. "Name: Bob" searched for "name:" gives 9 -
        ' (0 + 5) = 4, and " Bob" trims to "Bob".
        iStringLen = strToProcess.Length - (intFoundAt + strWhatToLookFor.Length)

        ' The start index equals intFoundAt plus the search string's length.
        strRemainingString = strToProcess.Substring(strToProcess.Length - iStringLen, iStringLen)

        strRemainingString = Trim(strRemainingString)

        Return strRemainingString

      Else


        strError = "String """ & strWhatToLookFor & """ was not present in:""" & strToProcess & """"
        Throw New ApplicationException(" ""DropString"" error." & strError)

      End If

    Catch exc
      strError = exc.Message
    End Try
    If strError <> "" Then
      MsgBox("Error in procedure : DropString" & vbCrLf & strError, MsgBoxStyle.Exclamation, "DropString")

    ElseIf (Err().Description) <> "" Then

      MsgBox("Error in procedure : DropString" & vbCrLf & Err().Description, MsgBoxStyle.Exclamation, "DropString")

    ElseIf (exc.Message) <> "" Then

      MsgBox("Error in procedure : DropString" & vbCrLf & _
              "This routine got an error. The message returned is:" & vbCrLf & _
              exc.Message, MsgBoxStyle.Exclamation, "DropString")

    Else

      MsgBox("Error in procedure : DropString" & vbCrLf, MsgBoxStyle.Exclamation, "DropString")

    End If

    ' Reached only when the search string was missing or an exception was caught. The input is
    ' returned unchanged.
    Return strToProcess

  End Function

End Module 'mdlStringSupport
