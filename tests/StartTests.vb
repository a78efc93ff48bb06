''' <summary>The start job: the main window loads as the program joins it.</summary>
<Collection("Program")>
Public Class StartTests

  <Fact>
  Public Sub TheMainWindowStartsOnTheHostOptionsPage()
    Using boxes As New MessageBoxCloser
      Dim main = StartMainWindow()
      Try
        Assert.Contains(" : Vsn " & myAppAndUserInfo.AppFileVersion, main.Text)
        ' Before a connect, only the options tab exists.
        Assert.Equal({"tabOptions"}, main.TabControl.TabPages.Cast(Of TabPage).Select(Function(p) p.Name))
        ' The option panel must hold exactly one control, the Host page.
        Dim hostPage = Assert.IsType(Of frmOptionsSubformHost)(Assert.Single(main.OptionPanel.Controls.Cast(Of Control)))
        Assert.Equal("127.0.0.1", hostPage.txtIPaddr.Text)
        Assert.Equal("13013", hostPage.txtPort.Text)
        Assert.Contains("Check of ""IRONPYTHONPATH"" Environment Variable", main.txtPythonStdOut.Text)
        ' The warning from buildEscapedString appears during every start-up and is collected by
        ' the box closer.
        Assert.Contains("buildEscapedString: WARNING: The first char", boxes.AllText)
      Finally
        main.Close()
      End Try
    End Using
  End Sub

  <Fact>
  Public Sub ADataGathererScriptThatFailsIsReportedAsAFailedSetUp()
    Using boxes As New MessageBoxCloser
      ' Starting and closing the window runs start-up, so the scripting set-up exists before the
      ' call below.
      StartMainWindow().Close()
      Dim handle As Object = Nothing
      ' The same variable is passed for every handle. A script that raises makes the call return
      ' False and report the error.
      Assert.False(ObjectOperationsCPPerfMon("raise Exception('no data gatherer')", handle, handle, handle, handle, handle, handle, handle, handle))
      Assert.Contains("Error in procedure : ObjectOperationsCPPerfMon", boxes.AllText)
    End Using
  End Sub
End Class
