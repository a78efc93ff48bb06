Imports System.Reflection

''' <summary>
''' Test helper: while it is alive, a WinForms timer on the test's thread closes every message box and
''' pseudo message box the code under test opens (the box's modal loop runs the timer) and keeps
''' its title and text.
''' </summary>
Public Class MessageBoxCloser
  Implements IDisposable

  Public ReadOnly Seen As New List(Of String)
  Private WithEvents tmrFind As New Timer With {.Interval = 50, .Enabled = True}

  Private Sub tmrFind_Tick(sender As Object, e As EventArgs) Handles tmrFind.Tick
    For Each frm As Form In Application.OpenForms.Cast(Of Form).ToList()
      If frm.GetType.Name = "MessageBoxForm" Then
        Dim fld = frm.GetType.GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
        Seen.Add(frm.Text & ": " & CStr(fld.GetValue(frm)))
        frm.Close()
      ElseIf TypeOf frm Is frmPseudoMsgBox AndAlso frm.Visible Then
        Seen.Add(CStr(frm.Tag).Replace(CType(frm, frmPseudoMsgBox).pmbSeparator, ": "))
        frm.Close()
      End If
    Next
  End Sub

  ''' <summary>All boxes seen so far, one "title: text" line each.</summary>
  Public ReadOnly Property AllText As String
    Get
      Return String.Join(vbLf, Seen)
    End Get
  End Property

  Public Sub Dispose() Implements IDisposable.Dispose
    tmrFind.Dispose()
  End Sub
End Class
