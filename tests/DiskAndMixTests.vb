Imports System.Drawing
Imports System.Windows.Forms.DataVisualization.Charting

''' <summary>
''' The disk unit and family lists, the snapshot pies, the mix list and its log, against the
''' stand-in host.
''' </summary>
<Collection("Program")>
Public Class DiskAndMixTests

  ''' <summary>A click on a column header, as the list view raises it.</summary>
  Private Sub ClickHeader(list As ListView, title As String)
    ' Finds the column whose header, with spaces trimmed, equals the title; First throws when no
    ' header matches, so a renamed column fails the test here.
    Dim column = list.Columns.Cast(Of ColumnHeader).First(Function(c) c.Text.Trim = title).Index
    ' Calls the list view's protected OnColumnClick through reflection, which raises ColumnClick
    ' so the form's own handler runs as it would for a real click.
    GetType(ListView).GetMethod("OnColumnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).
      Invoke(list, {New ColumnClickEventArgs(column)})
  End Sub

  ''' <summary>The cells of the rows, by column title.</summary>
  Private Function Cells(list As ListView, title As String) As String()
    Dim column = list.Columns.Cast(Of ColumnHeader).First(Function(c) c.Text.Trim = title).Index
    ' SubItems(0) is the item's own text, so the column index from the header list lines up with
    ' each row's cells.
    Return list.Items.Cast(Of ListViewItem).Select(Function(row) row.SubItems(column).Text).ToArray()
  End Function

  <Fact>
  Public Sub TheDiskListsShowTheHostsDisksWithRatesFiltersAndThresholds()
    ' Both are disposed at the end of the block, after the Finally below has already closed the
    ' main window.
    Using host As New HostStandIn, boxes As New MessageBoxCloser
      Dim main = ConnectedOnPage(host, DiskUnitTabNdx)
      Dim units = PerformanceDoctor.My.MyProject.Forms.frmDiskUnit
      Try
        ' Waits before the button fetches the disk data again, so the rate columns checked below
        ' come from that second refresh.
        Threading.Thread.Sleep(1500)
        units.btnGetDiskInfo.PerformClick()
        Dim list = units.lvDiskUnits
        Assert.Equal({"20", "21", "22", "30", "31", "40", "41"}, Cells(list, "Unit Num"))
        Assert.Equal("2,555,904", Cells(list, "Used (Segs)")(0))
        ' The per-second rates of the second refresh: unit 20 reads 41.5 and writes 18.2 a second.
        Assert.InRange(CInt(Cells(list, "Reads/sec")(0)), 36, 47)
        ' Reads plus writes for unit 20, 41.5 + 18.2 = 59.7 a second, checked with a band around
        ' it as the reads are.
        Assert.InRange(CInt(Cells(list, "IO/sec")(0)), 53, 66)
        ' Units 20 and 21 are over the ini's global threshold of 80 % used.
        Assert.Equal({"81", "83", "72"}, Cells(list, "Used Disk %").Take(3))
        ' The rows of units 20 and 21, at 81 and 83 %, both show their second column in purple for
        ' the global threshold.
        Assert.Equal({Color.Purple, Color.Purple}, list.Items.Cast(Of ListViewItem).Take(2).Select(Function(row) row.SubItems(1).ForeColor))
        Assert.Equal("Global Threshold violation(s)", list.Items(0).ToolTipText)
        ' Unit 22 at 72 % is under the 80 % threshold, so its row keeps another colour.
        Assert.NotEqual(Color.Purple, list.Items(2).SubItems(1).ForeColor)

        ' This click makes Used Disk % the column the filter works on; with "> 80" only 81 and 83
        ' pass, leaving units 20 and 21.
        ClickHeader(list, "Used Disk %")
        units.cmbOperator.Text = ">"
        units.txtValue1.Text = "80"
        units.btnFilter.PerformClick()
        Assert.Equal({"20", "21"}, Cells(list, "Unit Num"))
        ' Moves the filter to the Disk Name column, where the wildcard pack* keeps units 30 and
        ' 31.
        ClickHeader(list, "Disk Name")
        units.cmbWCstring.Text = "pack*"
        units.btnFilter.PerformClick()
        Assert.Equal({"30", "31"}, Cells(list, "Unit Num"))

        main.TabControl.SelectedIndex = DiskFamilyTabNdx
        Dim families = PerformanceDoctor.My.MyProject.Forms.frmDiskFamily.lvDiskFamilies
        Assert.Equal({"DMSFAM", "PACKA", "SYSPK"}, Cells(families, "Disk Name"))
        Assert.Equal({"9,437,184", "8,388,608", "4,194,304"}, Cells(families, "Capacity (Segs)"))
        ' DMSFAM uses 7,423,272 of 9,437,184 segments, about 79 %, the share its pie shows in the
        ' next test.
        Assert.Equal({"7,423,272", "4,194,305", "2,726,298"}, Cells(families, "Used (Segs)"))
        ' DMSFAM has its own threshold in the ini, of 7,000,000 used segments.
        Assert.Equal(Color.Red, families.Items(0).SubItems(1).ForeColor)
        ' The tooltip names the family's own threshold, where the unit rows above named the global
        ' one.
        Assert.Equal("Individual Threshold violation(s)", families.Items(0).ToolTipText)
      Finally
        ' Closed in Finally so a failed assertion still shuts the window before host and boxes are
        ' disposed.
        main.Close()
      End Try
    End Using
  End Sub

  <Fact>
  Public Sub TheSnapshotPiesShowEachFamilysShareAndAlerts()
    Using host As New HostStandIn, boxes As New MessageBoxCloser
      Dim main = ConnectedOnPage(host, SnapShotsTabNdx)
      Try
        Dim snapshots = PerformanceDoctor.My.MyProject.Forms.frmSnapshots
        Dim pie = CType(snapshots.tlpDiskUse.Controls("Chart1"), Chart)
        Assert.Equal("DMSFAM", snapshots.tlpDiskUse.Controls("Label1").Text)
        ' 7,423,272 of 9,437,184 segments used.
        Assert.Equal({79.0, 21.0}, pie.Series(0).Points.Select(Function(p) p.YValue))
        ' Point 0 is the used share; 7,423,272 is over the 7,000,000 shown in the tooltip, so it
        ' takes the alert colour.
        Assert.Equal(myAppAndUserInfo.DiskOtherAlertColor, pie.Series(0).Points(0).Color)
        Assert.Equal("Used (Segs)=7423272/7000000", snapshots.ToolTip1.GetToolTip(pie))
        Dim packa = CType(snapshots.tlpDiskUse.Controls("Chart2"), Chart)
        ' PACKA uses 4,194,305 of 8,388,608 segments, 50.00001 %, which comes out as two halves;
        ' its used share takes the plain used colour, not the alert one.
        Assert.Equal({50.0, 50.0}, packa.Series(0).Points.Select(Function(p) p.YValue))
        Assert.Equal(myAppAndUserInfo.DiskUsedColor, packa.Series(0).Points(0).Color)
      Finally
        main.Close()
      End Try
    End Using
  End Sub

  <Fact>
  Public Sub AFallOfOneInAChangeIsCheckedAsAValue()
    Using boxes As New MessageBoxCloser
      SetThresholdDefaults()
      ' A threshold with a single entry, which checks only the change in queue depth.
      Dim queueGrowth As New DiskThresholdstruct(1) With {.ThresholdHostDataIndicesArrayCount = 1}
      queueGrowth.ThresholdHostDataIndicesArray(0) = QueueDepthDeltaVal
      ' Registered under unit 40, the unit number of the item checked below.
      DiskUnitThresholdDict.Add(40, queueGrowth)
      Dim seen, isGlobal As Boolean
      ' A queue depth that fell by one does not count as a violation: the call returns False, the
      ' flag passed in stays False and no message box text is collected.
      Assert.False(CheckAllThresholds(New DiskInfoItem With {.UnitNum = 40, .QueueDepthDelta = -1}, False, seen,
                                      New List(Of Integer), New List(Of Integer), New List(Of Integer), isGlobal))
      Assert.False(seen)
      Assert.Equal("", boxes.AllText)
    End Using
  End Sub

  <Fact>
  Public Sub TheMixListShowsTheTasksAsAskedFor()
    Using host As New HostStandIn, boxes As New MessageBoxCloser
      ' Set before connecting, so the first fetch leaves the suppressed entries out: 12 rows and
      ' no mix 1047.
      myAppAndUserInfo.IncludeSuppressedEntries = False
      Dim main = ConnectedOnPage(host, MixTabNdx)
      Dim mix = PerformanceDoctor.My.MyProject.Forms.frmMixInfo
      Try
        Dim list = mix.lvwMixInfo
        Assert.Equal(12, list.Items.Count)
        Assert.DoesNotContain("1047", Cells(list, "Mix"))
        ' The first click picks the filter column, the next two sort up and then down.
        ClickHeader(list, "Proc Secs / CPU %")
        ClickHeader(list, "Proc Secs / CPU %")
        ClickHeader(list, "Proc Secs / CPU %")
        ' After the third click the column runs from the highest figure down, with task 2310 on
        ' top.
        Assert.Equal({"14.73", "11.08", "8.51", "6.42", "5.66"}, Cells(list, "Proc Secs / CPU %").Take(5))
        Assert.Equal("2310", Cells(list, "Mix")(0))
        ' "Allow Wildcard Filters on Numeric Cols" turns the numeric column's filter into a text filter.
        Assert.True(mix.grpFilterNumericCols.Visible)
        ' Checking the box swaps the numeric filter group for the text filter group.
        mix.chkFilterNumericAsText.Checked = True
        Assert.True(mix.grpFilterTextCols.Visible)
        Assert.False(mix.grpFilterNumericCols.Visible)

        mix.chkIncludeSuppressedEntries.Checked = True
        ' Fetching again with suppressed entries included adds two rows, 1047 among them.
        mix.btnGetMixInfo.PerformClick()
        Assert.Equal(14, list.Items.Count)
        Assert.Contains("1047", Cells(list, "Mix"))

        ' A limit below the 14 entries available cuts the list to 5, marks the count label as
        ' truncated and raises a message box.
        myAppAndUserInfo.MixInfoNumEntriesToGet = 5
        mix.btnGetMixInfo.PerformClick()
        Assert.Equal(5, list.Items.Count)
        Assert.EndsWith("(Truncated)", mix.lblMixCount.Text)
        Assert.Contains("The number of Mix entries displayed may not be complete", boxes.AllText)
        ' None of the message box text names the checkbox.
        Assert.DoesNotContain("chkFilterNumericAsText", boxes.AllText)
      Finally
        main.Close()
        ' Puts the shared settings back so the lowered limit and the suppressed-entries choice do
        ' not carry into the other tests of the Program collection.
        myAppAndUserInfo.MixInfoNumEntriesToGet = 1500
        myAppAndUserInfo.IncludeSuppressedEntries = False
      End Try
    End Using
  End Sub

  <Fact>
  Public Sub TheDailyMixLogKeepsTheSamplesUnderItsHeader()
    Using host As New HostStandIn, boxes As New MessageBoxCloser
      ' The second start of the day appends to the day's log.
      StartMainWindow().Close()
      Dim main = ConnectedOnPage(host, OptionsTabNdx)
      Try
        TickGetData(main)
      Finally
        main.Close()
      End Try
      ' The log for today's date sits in the program's startup folder.
      Dim log = IO.File.ReadAllLines(IO.Path.Combine(Application.StartupPath, Now.ToString("yyyyMMdd") & "_PerfDocMixInfo.txt"))
      ' Array.LastIndexOf gives the index of the last line starting with "Restarting : ", so the
      ' header is looked for only among the lines written since the latest start.
      Dim restart = Array.LastIndexOf(log, log.Last(Function(line) line.StartsWith("Restarting : ")))
      Dim header = log.Skip(restart).First(Function(line) line.StartsWith("Time"))
      ' Splitting on tabs and dropping empty pieces makes the check indifferent to how many tabs
      ' pad the header's columns.
      Assert.Equal({"Time", "Mix#", "CPU Rate", "Name"}, header.Split({vbTab}, StringSplitOptions.RemoveEmptyEntries).Select(Function(field) field.Trim()))
      ' A sample line holds the time, mix number 2310, its CPU rate of 14.73 % (the top figure in
      ' the mix list test) and the task name, separated by single tabs.
      Assert.Matches("^\d\d:\d\d:\d\d \t2310\t14\.73%\t\(PROD\)OBJECT/BANKING/ONLINE$", log.First(Function(line) line.Contains(vbTab & "2310" & vbTab)))
    End Using
  End Sub
End Class
