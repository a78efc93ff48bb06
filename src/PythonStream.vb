' Sends text written to this memory stream into a Windows Forms text box, decoding each written
' chunk as UTF-8.
Imports System.IO
Imports System.Text

Friend Class PythonStream
    Inherits MemoryStream
    Public Sub New(textbox As System.Windows.Forms.TextBox)
        _output = textbox
    End Sub

    Public Overrides Sub Write(buffer As Byte(), offset As Integer, count As Integer)
        ' Base Write is not called, so bytes written through this overload are never kept in the
        ' stream.
        _output.AppendText(Encoding.UTF8.GetString(buffer, offset, count))
    End Sub

    Private _output As System.Windows.Forms.TextBox
End Class
