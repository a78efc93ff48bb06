' Hides every tab page of the main form except the one named TabOptions and later puts them back.
' HideTabs parks each removed page in frmMainR1.colRemovedTabs under its name, and UnhideTabs
' reads the pages back from there, so HideTabs must run first.
Option Strict On
Option Explicit On

Module mdlTabControlHelper


  Public Sub HideTabs()
    On Error GoTo HideTabs_error

    Dim strError As String = ""

    Dim tabTemp As TabPage
    ' A copy of the pages is walked, since pages are removed on the way.
    For Each tabTemp In frmMainR1.TabControl.TabPages.Cast(Of TabPage).ToList()
      ' The name is compared in upper case, so any casing of TabOptions is kept.
      If tabTemp.Name.ToUpper <> "TABOPTIONS" Then
        frmMainR1.colRemovedTabs.Add(tabTemp, tabTemp.Name)
        frmMainR1.TabControl.Controls.Remove(tabTemp)
      End If
    Next 'tabTemp

    Exit Sub

HideTabs_error:
    If strError <> "" Then
      MsgBox(("Error in procedure : HideTabs" & vbCrLf & strError), MsgBoxStyle.Exclamation, "HideTabs")

    ElseIf (Err().Description) <> "" Then

      MsgBox("Error in procedure : HideTabs" & vbCrLf & Err().Description, MsgBoxStyle.Exclamation, "HideTabs")

    Else

      MsgBox("Error in procedure : HideTabs" & vbCrLf, MsgBoxStyle.Exclamation, "HideTabs")

    End If
    Exit Sub

  End Sub

  Public Sub UnhideTabs()
    On Error GoTo UnhideTabs_error

    ' == Ver : 2.21 ====================================
    Dim strError As String = ""

    Dim tabTemp As TabPage
    For Each tabTemp In frmMainR1.colRemovedTabs
      ' Add appends at the end, so after a hide and unhide TabOptions comes before every page put
      ' back.
      frmMainR1.TabControl.TabPages.Add(tabTemp)
      frmMainR1.colRemovedTabs.Remove(tabTemp.Name)
    Next 'tabTemp


    Exit Sub

UnhideTabs_error:
    If strError <> "" Then
      MsgBox("Error in procedure : UnhideTabs" & vbCrLf & strError, MsgBoxStyle.Exclamation, "UnhideTabs")

    ElseIf (Err().Description) <> "" Then

      MsgBox("Error in procedure : UnhideTabs" & vbCrLf & Err().Description, MsgBoxStyle.Exclamation, "UnhideTabs")

    Else

      MsgBox("Error in procedure : UnhideTabs" & vbCrLf, MsgBoxStyle.Exclamation, "UnhideTabs")

    End If
    Exit Sub

  End Sub

End Module
