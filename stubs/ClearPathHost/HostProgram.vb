' ClearPathHost: a stand-in for the data-gatherer program that runs on the ClearPath MCP host. It
' answers PerformanceDoctor's data gatherer (src/ClearPathSysMonClass.py) with the host's
' statistics, disk units and mix entries, taken from a plain-text data file (see
' SampleHostData.txt for its format).
'
'   ClearPathHost.exe <port> <datafile>
'
' It listens on 127.0.0.1:<port> and serves one client at a time. The client sends one request
' line; the reply is a status line (OK, VERSIONMISMATCH <version>, BADTOKEN <offset> <token> or
' ERROR <text>), zero or more data lines and the line END.
'   Version <n.n.n.n>  must come first; OK and the line SN:<n>,TYPE:<t>,E-MODE:<e>,SSR:<s>
'   SAMPLE             the next SAMPLE line of the file (cycling) as <statistic>=<value> lines
'   MIX <tokens>       mix entries, <mix number><TAB><type>;<name>;<proc time or CPU rate>
'   DISKS <tokens>     disk units, 0#<unit><TAB>1#<family>;2#<base unit>;...;11#<writes>
'   QUIT               OK, then the connection is closed
' An unexpected MIX/DISKS token gives BADTOKEN with its 0-based character offset in the request.
Imports System.Globalization
Imports System.IO
Imports System.Net
Imports System.Net.Sockets
Imports System.Text

Module HostProgram

    Class DiskUnit
        Public Unit, BaseUnit, FamilyIndex, Capacity, Avail As Integer
        Public Family, PackType As String
        Public Queues As Integer()
        Public Reads0, Writes0 As Long
        Public ReadRate, WriteRate As Double
        ' The values of the last UPDATEUNITSTATS.
        Public Queue As Integer
        Public Reads, Writes As Long
    End Class

    Class MixEntry
        Public Number As Integer
        Public Type, Name As String
        Public ProcSecs, CpuRate As Double
        Public Suppressed As Boolean
    End Class

    ''' <summary>The SAMPLE line fields in file order; TotalUtil is added as UsrUtil + MCPUtil.</summary>
    ReadOnly SampleNames As String() = {"UsrUtil", "MCPUtil", "UserIOs", "UserIOKBs", "MCPIOs", "MCPIOKBs",
                                        "DCIOs", "DCIOKBs", "IOR", "AvailCoreWDs", "SaveCoreWDs", "NonSaveCoreWDs"}
    ''' <summary>The last column: the processor time in seconds or the CPU rate in %, as requested.</summary>
    Const MixHeader As String = "Mix#D#60;Type#A#50;Task Name#A#300;Proc Secs / CPU %#D#110"
    Const DiskHeader As String = "Unit Num#I#0#R#0;Disk Name#A#0#L#1;Base Unit#I#0#C#2;Fam Ndx#I#0#C#3;" &
                                 "Pack Type#A#0#C#4;Capacity (Segs)#C#0#C#5;Avail (Segs)#C#0#C#6;QueuedIOs#C#0#C#8;" &
                                 "IOs#C#0#C#9;Reads#C#0#C#10;Writes#C#0#C#11"

    ReadOnly Inv As CultureInfo = CultureInfo.InvariantCulture
    ReadOnly Clock As Stopwatch = Stopwatch.StartNew()
    Dim AcceptedVersion, HostSN, HostType, HostEMode, HostSSR As String
    ReadOnly Samples As New List(Of Decimal())
    ReadOnly Disks As New List(Of DiskUnit)
    ReadOnly Mix As New List(Of MixEntry)
    Dim NextSample, DiskUpdates As Integer

    Sub Main(args As String())
        Dim port As Integer
        If args.Length <> 2 OrElse Not Integer.TryParse(args(0), port) Then
            Console.Error.WriteLine("usage: ClearPathHost.exe <port> <datafile>")
            Environment.ExitCode = 2
            Return
        End If
        Try
            LoadDataFile(args(1))
        Catch ex As Exception
            Console.Error.WriteLine(ex.Message)
            Environment.ExitCode = 1
            Return
        End Try
        Dim listener As New TcpListener(IPAddress.Loopback, port)
        listener.Start()
        Console.WriteLine("ClearPathHost: SN {0} ({1}), version {2}, {3} samples, {4} disk units, {5} mix entries, listening on 127.0.0.1:{6}",
                          HostSN, HostType, AcceptedVersion, Samples.Count, Disks.Count, Mix.Count, port)
        Do
            Using client = listener.AcceptTcpClient()
                Serve(client)
            End Using
        Loop
    End Sub

    Sub Serve(client As TcpClient)
        Dim peer = client.Client.RemoteEndPoint.ToString()
        Dim utf8 As New UTF8Encoding(False)
        Dim reader As New StreamReader(client.GetStream(), utf8)
        Dim writer As New StreamWriter(client.GetStream(), utf8) With {.NewLine = vbLf}
        Dim signedOn As Boolean
        Console.WriteLine("{0:HH:mm:ss} {1} connected", DateTime.Now, peer)
        Try
            Do
                Dim request = reader.ReadLine()
                If request Is Nothing Then Exit Do
                Dim lines = Answer(request, signedOn)
                For Each line In lines
                    writer.WriteLine(line)
                Next
                writer.WriteLine("END")
                writer.Flush()
                Console.WriteLine("{0:HH:mm:ss} {1} -> {2} ({3} lines)", DateTime.Now, request, lines(0), lines.Count - 1)
                If request.Trim() = "QUIT" Then Exit Do
            Loop
        Catch ex As IOException
            Console.WriteLine("{0:HH:mm:ss} {1}: {2}", DateTime.Now, peer, ex.Message)
        End Try
        Console.WriteLine("{0:HH:mm:ss} {1} disconnected", DateTime.Now, peer)
    End Sub

    Function Answer(request As String, ByRef signedOn As Boolean) As List(Of String)
        Dim words = Tokenize(request)
        Dim first = If(words.Count > 0, words(0).Text, "")
        If first = "Version" Then
            If words.Count <> 2 Then Return Reply("ERROR expected: Version <n.n.n.n>")
            If words(1).Text <> AcceptedVersion Then Return Reply("VERSIONMISMATCH " & AcceptedVersion)
            signedOn = True
            Return Reply("OK", String.Format("SN:{0},TYPE:{1},E-MODE:{2},SSR:{3}", HostSN, HostType, HostEMode, HostSSR))
        End If
        If Not signedOn Then Return Reply("ERROR send Version <n.n.n.n> first")
        Select Case first
            Case "SAMPLE" : Return SampleReply()
            Case "MIX" : Return MixReply(words)
            Case "DISKS" : Return DisksReply(words)
            Case "QUIT" : Return Reply("OK")
            Case Else : Return Reply("ERROR unknown request")
        End Select
    End Function

    Function SampleReply() As List(Of String)
        Dim values = Samples(NextSample)
        NextSample = (NextSample + 1) Mod Samples.Count
        Dim lines = Reply("OK", "TotalUtil=" & (values(0) + values(1)).ToString(Inv))
        For i = 0 To SampleNames.Length - 1
            lines.Add(SampleNames(i) & "=" & values(i).ToString(Inv))
        Next
        Return lines
    End Function

    Function MixReply(words As List(Of (Text As String, Offset As Integer))) As List(Of String)
        Dim header As String = Nothing, measure As String = Nothing
        Dim sort, all, counted As Boolean
        Dim count = Integer.MaxValue
        Dim i = 1
        While i < words.Count
            Dim word = words(i)
            Select Case word.Text
                Case "HEADERREC", "NOHEADERREC"
                    If header IsNot Nothing Then Return BadToken(word)
                    header = word.Text
                Case "PROCTIME", "CPURATE"
                    If measure IsNot Nothing Then Return BadToken(word)
                    measure = word.Text
                Case "SORT"
                    If sort Then Return BadToken(word)
                    sort = True
                Case "AA"
                    If all Then Return BadToken(word)
                    all = True
                Case "OBSERVATIONCOUNT"
                    If counted OrElse i + 1 = words.Count Then Return BadToken(word)
                    counted = True
                    i += 1
                    If Not Integer.TryParse(words(i).Text, NumberStyles.None, Inv, count) OrElse count < 1 Then Return BadToken(words(i))
                Case Else
                    Return BadToken(word)
            End Select
            i += 1
        End While

        Dim byRate = measure = "CPURATE"
        Dim seconds = Clock.Elapsed.TotalSeconds
        Dim rows As IEnumerable(Of (Entry As MixEntry, Value As Double)) =
            Mix.Where(Function(m) all OrElse Not m.Suppressed).
                Select(Function(m) (m, If(byRate, m.CpuRate, m.ProcSecs + m.CpuRate / 100 * seconds)))
        rows = If(sort, rows.OrderByDescending(Function(r) r.Value), rows.OrderBy(Function(r) r.Entry.Number))
        Dim lines = Reply("OK")
        If header = "HEADERREC" Then lines.Add("HEADERINFO" & vbTab & MixHeader)
        For Each row In rows.Take(count)
            lines.Add(String.Format(Inv, "{0}{1}{2};{3};{4}", row.Entry.Number, vbTab, row.Entry.Type, row.Entry.Name,
                                    row.Value.ToString("0.00", Inv)))
        Next
        Return lines
    End Function

    Function DisksReply(words As List(Of (Text As String, Offset As Integer))) As List(Of String)
        Dim header As String = Nothing
        Dim update As Boolean
        For Each word In words.Skip(1)
            Select Case word.Text
                Case "HEADERREC", "NOHEADERREC"
                    If header IsNot Nothing Then Return BadToken(word)
                    header = word.Text
                Case "UPDATEUNITSTATS"
                    If update Then Return BadToken(word)
                    update = True
                Case Else
                    Return BadToken(word)
            End Select
        Next
        If update Then
            ' The counters grow by the file's per-second rates since the program started.
            DiskUpdates += 1
            Dim seconds = Clock.Elapsed.TotalSeconds
            For Each d In Disks
                d.Queue = d.Queues(DiskUpdates Mod d.Queues.Length)
                d.Reads = d.Reads0 + CLng(Math.Floor(d.ReadRate * seconds))
                d.Writes = d.Writes0 + CLng(Math.Floor(d.WriteRate * seconds))
            Next
        End If
        Dim lines = Reply("OK")
        If header = "HEADERREC" Then lines.Add("HEADERINFO" & vbTab & DiskHeader)
        For Each d In Disks
            lines.Add(String.Format(Inv, "0#{0}{1}1#{2};2#{3};3#{4};4#{5};5#{6};6#{7};8#{8};9#{9};10#{10};11#{11}",
                                    d.Unit, vbTab, d.Family, d.BaseUnit, d.FamilyIndex, d.PackType, d.Capacity, d.Avail,
                                    d.Queue, d.Reads + d.Writes, d.Reads, d.Writes))
        Next
        Return lines
    End Function

    Function Reply(ParamArray lines As String()) As List(Of String)
        Return New List(Of String)(lines)
    End Function

    Function BadToken(word As (Text As String, Offset As Integer)) As List(Of String)
        Return Reply(String.Format("BADTOKEN {0} {1}", word.Offset, word.Text))
    End Function

    ''' <summary>The space-separated words of a request with their 0-based character offsets.</summary>
    Function Tokenize(line As String) As List(Of (Text As String, Offset As Integer))
        Dim words As New List(Of (Text As String, Offset As Integer))
        Dim i = 0
        While i < line.Length
            If line(i) = " "c Then
                i += 1
            Else
                Dim start = i
                While i < line.Length AndAlso line(i) <> " "c
                    i += 1
                End While
                words.Add((line.Substring(start, i - start), start))
            End If
        End While
        Return words
    End Function

    ' ---- the data file ----------------------------------------------------------------------

    Sub LoadDataFile(path As String)
        Dim lineNumber = 0
        For Each raw In File.ReadAllLines(path)
            lineNumber += 1
            Dim line = raw.Trim()
            If line.Length = 0 OrElse line.StartsWith("#") Then Continue For
            Dim keyword = line.Split({" "c, ControlChars.Tab}, 2)(0).ToUpperInvariant()
            Dim rest = line.Substring(keyword.Length).Trim()
            Try
                Select Case keyword
                    Case "VERSION" : AcceptedVersion = Clean(rest)
                    Case "SN" : HostSN = Integer.Parse(rest, NumberStyles.None, Inv).ToString(Inv)
                    Case "TYPE" : HostType = Clean(rest)
                    Case "EMODE" : HostEMode = Clean(rest)
                    Case "SSR" : HostSSR = Clean(rest)
                    Case "SAMPLE" : Samples.Add(Fields(rest, SampleNames.Length).Select(Function(f) Decimal.Parse(f, NumberStyles.Float, Inv)).ToArray())
                    Case "DISK" : Disks.Add(ReadDisk(rest))
                    Case "MIX" : Mix.Add(ReadMix(rest))
                    Case Else : Throw New FormatException("unknown keyword " & keyword)
                End Select
            Catch ex As Exception
                Throw New InvalidDataException(String.Format("{0} line {1}: {2}", path, lineNumber, ex.Message))
            End Try
        Next
        If AcceptedVersion Is Nothing OrElse HostSN Is Nothing OrElse HostType Is Nothing OrElse HostEMode Is Nothing OrElse
           HostSSR Is Nothing OrElse Samples.Count = 0 OrElse Disks.Count = 0 OrElse Mix.Count = 0 Then
            Throw New InvalidDataException(path & ": VERSION, SN, TYPE, EMODE, SSR and at least one SAMPLE, DISK and MIX line are needed")
        End If
    End Sub

    ' DISK <unit> <family> <base unit> <family index> <pack type> <capacity> <available>
    '      <queue depths a/b/c> <reads> <writes> <reads/sec> <writes/sec>
    Function ReadDisk(line As String) As DiskUnit
        Dim f = Fields(line, 12)
        Dim d As New DiskUnit With {
            .Unit = Integer.Parse(f(0), Inv), .Family = Clean(f(1)).ToUpperInvariant(), .BaseUnit = Integer.Parse(f(2), Inv),
            .FamilyIndex = Integer.Parse(f(3), Inv), .PackType = Clean(f(4)), .Capacity = Integer.Parse(f(5), Inv),
            .Avail = Integer.Parse(f(6), Inv), .Queues = f(7).Split("/"c).Select(Function(q) Integer.Parse(q, Inv)).ToArray(),
            .Reads0 = Long.Parse(f(8), Inv), .Writes0 = Long.Parse(f(9), Inv),
            .ReadRate = Double.Parse(f(10), Inv), .WriteRate = Double.Parse(f(11), Inv)}
        If d.Capacity <= 0 OrElse d.Avail < 0 OrElse d.Avail > d.Capacity Then Throw New FormatException("need 0 <= available <= capacity, capacity > 0")
        d.Queue = d.Queues(0)
        d.Reads = d.Reads0
        d.Writes = d.Writes0
        Return d
    End Function

    ' MIX <mix number> <type or -> <proc time seconds> <CPU rate %> <suppressed Y/N> <name>
    Function ReadMix(line As String) As MixEntry
        Dim f = Fields(line, 6)
        Dim m As New MixEntry With {
            .Number = Integer.Parse(f(0), Inv), .Type = If(f(1) = "-", "_NULL_", Clean(f(1))),
            .ProcSecs = Double.Parse(f(2), Inv), .CpuRate = Double.Parse(f(3), Inv),
            .Suppressed = f(4).ToUpperInvariant() = "Y", .Name = Clean(f(5))}
        If m.Number <= 0 Then Throw New FormatException("the mix number must be positive")
        Return m
    End Function

    ''' <summary>Splits into exactly count space-separated fields; the last one takes the rest.</summary>
    Function Fields(line As String, count As Integer) As String()
        Dim f = line.Split(New Char() {" "c, ControlChars.Tab}, count, StringSplitOptions.RemoveEmptyEntries)
        If f.Length < count Then Throw New FormatException(String.Format("{0} fields expected", count))
        f(count - 1) = f(count - 1).Trim()
        Return f
    End Function

    ''' <summary>Text passed on to the VB side must not contain its separators.</summary>
    Function Clean(value As String) As String
        If value.Length = 0 OrElse value.IndexOfAny(";#,".ToCharArray()) >= 0 Then
            Throw New FormatException("empty text or one containing ; # or , : """ & value & """")
        End If
        Return value
    End Function

End Module
