''' <summary>
''' Keeps a combo box's item list as a most-recent-first history of typed entries, capped at a given
''' size.
''' </summary>
Module mdlComboBoxHelper
    ''' <summary>
    ''' Puts the current text at the top of the list unless it is empty or already listed. For
    ''' example, with MaxItems 3 and three items, the insert makes four, so the last one is dropped.
    ''' </summary>
    Sub ComboBoxManageList(ByVal cmb As ComboBox, ByVal MaxItems As Integer)
        Dim strErr As String = ""
        Dim ex As Exception
        Try
            Dim strNewText As String
            If cmb.Text.Length = 0 Then Exit Sub
            strNewText = cmb.Text

            ' FindStringExact ignores case, so "abc" counts as a duplicate of "ABC" and is not
            ' added.
            If cmb.FindStringExact(strNewText) >= 0 Then
                Exit Sub
            End If

            cmb.Items.Insert(0, strNewText)
            ' Only one item is removed per call, so a list already longer than MaxItems shrinks by
            ' just one each time.
            If MaxItems >= cmb.Items.Count Then Exit Sub
            cmb.Items.RemoveAt(cmb.Items.Count - 1)

        Catch ex
            GoTo End_ComboBoxManageList
        End Try
        Exit Sub
End_ComboBoxManageList:
        If strErr <> "" Then
            MsgBox("Error in procedure : ComboBoxManageList" & vbCrLf & strErr, MsgBoxStyle.Exclamation, "ComboBoxManageList")
        ElseIf Err.Description <> "" Then
            MsgBox("Error in procedure : ComboBoxManageList" & vbCrLf & Err.Description, MsgBoxStyle.Exclamation, "ComboBoxManageList")
        ElseIf ex.Message <> "" Then
            MsgBox("Error in procedure : ComboBoxManageList" & vbCrLf & "This routine got an error. The message returned is:" & vbCrLf & ex.Message, MsgBoxStyle.Exclamation, "ComboBoxManageList")
        Else
            MsgBox("Error in procedure : ComboBoxManageList" & vbCrLf, MsgBoxStyle.Exclamation, "ComboBoxManageList")
        End If
    End Sub

End Module
