''' <summary>
''' Checks the string helpers on small inputs: EnhancedSplit and DecodeCSV by their returned arrays,
''' DecodeCSV also by the exception it raises, and DropString also by the box it shows when the
''' keyword is missing.
''' </summary>
Public Class StringSupportTests
  <Fact>
  Public Sub EnhancedSplitDropsEmptyPiecesAndTrims()
    Assert.Equal({"a", "b", "c"}, EnhancedSplit(" a ,,b;c ", {","c, ";"c}))
  End Sub

  <Fact>
  Public Sub DropStringKeepsWhatFollowsTheKeywordAndReportsAMissingOne()
    Assert.Equal("bob smith", DropString("CustomerName  bob smith ", "customername"))
    Using boxes As New MessageBoxCloser
      Assert.Equal("no keyword here", DropString("no keyword here", "disk"))
      Assert.Contains("DropString: Error in procedure : DropString", boxes.AllText)
      Assert.Contains("""disk"" was not present", boxes.AllText)
    End Using
  End Sub

  <Fact>
  Public Sub DecodeCSVSplitsQuotedFieldsAndRejectsABadLine()
    ' The doubled quotes become one quote each, and the trailing comma yields a final empty field.
    Assert.Equal({"12", " asd", "say ""hi""", ""}, CSVregExpClass.DecodeCSV("12, asd, ""say """"hi"""""","))
    Assert.Equal({"12", "asd"}, CSVregExpClass.DecodeCSV("12 , asd ", True))
    Dim ex = Assert.Throws(Of ApplicationException)(Function() CSVregExpClass.DecodeCSV("1,a""b,3"))
    Assert.Equal("Bad CSV line: 1,a""b,3", ex.Message)
  End Sub
End Class
