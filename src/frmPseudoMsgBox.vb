Public Class frmPseudoMsgBox
    Dim pseudoMsgBoxFont As New Drawing.Font("Lucida Console", 10)
    ''' <summary>
    ''' Callers join title and body with this marker in Tag.
    ''' </summary>
    Public pmbSeparator As String = "_pmbSEPARATOR_"   '  a global var accessible from all classes
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        Close()
    End Sub

    Private Sub frmPseudoMsgBox_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.StartPosition = FormStartPosition.CenterScreen
    End Sub

    Private Sub frmPseudoMsgBox_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Disposed
        pseudoMsgBoxFont.Dispose()
    End Sub

    Private Sub frmPseudoMsgBox_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint
        ' Tag must be set before the form is shown; Nothing here throws on every repaint.
        Dim sPMB As String = Me.Tag.ToString
        Dim indSepartor As Integer = sPMB.IndexOf(pmbSeparator, 0)
        Dim stringToDisplay As String

        ' A separator at index 0 (empty title) still splits off the body, leaving an empty title.
        If indSepartor >= 0 Then
            '  set the text for the form Title
            Me.Text = sPMB.Substring(0, indSepartor)

            '  the text to display inside the pseudo-msgBox
            indSepartor += pmbSeparator.Length
            stringToDisplay = sPMB.Substring(indSepartor, sPMB.Length - indSepartor)


        Else
            stringToDisplay = CStr(Tag)

        End If

        ' do the actual drawing here
        e.Graphics.DrawString(stringToDisplay, pseudoMsgBoxFont, Drawing.Brushes.Black, 10, 10)
    End Sub

End Class
