# ClearPathSysMonClass.py - PerformanceDoctor's data gatherer. It is an embedded resource that
# DynamicObjects.vb runs under IronPython 3.4 without the Python standard library, so it uses
# builtins and .NET types only. CPDataGatherer talks to the ClearPath host program over TCP, keeps
# the latest host sample for retrieveData, stores the samples in an RRDTool database and draws the
# graphs with RRDTool. Methods returning True report a failure; the text is in retrieveData("ErrorMsg").
#
# Wire protocol (plain text lines, UTF-8, "\n"): the client sends one request line; the host answers
# with a status line, zero or more data lines and the line "END".
#   Version <n.n.n.n>  -> OK + "SN:..,TYPE:..,E-MODE:..,SSR:.."  | VERSIONMISMATCH <accepted version>
#   SAMPLE             -> OK + one "<statistic>=<value>" line per statistic in STATS
#   MIX ... / DISKS ...-> OK + one "<key><TAB><value>" line per dict entry | BADTOKEN <offset> <token>
#   QUIT               -> OK, then the host closes the connection
# Any other failure is "ERROR <text>".

import clr
clr.AddReference("System.Drawing")
from System import DateTime, DateTimeKind, DateTimeOffset
from System.Diagnostics import Process, ProcessStartInfo
from System.Drawing import Bitmap, Graphics, Rectangle
from System.Drawing.Imaging import ImageFormat
from System.IO import Directory, File, MemoryStream, Path, StreamReader, StreamWriter
from System.Net.Sockets import TcpClient
from System.Text import UTF8Encoding

# WinsockConst values of DynamicObjects.vb
CONNECTED, DISCONNECTED, FAILED_CONNECTION, VERSION_MISMATCH, NULL_MSG, SEND_FAILED = 2, 3, 4, 5, 6, 7
TIMEOUT_MS = 5000

# The host statistics: retrieveData keys, SAMPLE reply names and RRD data sources, in update order.
STATS = ("UsrUtil", "MCPUtil", "TotalUtil", "UserIOs", "UserIOKBs", "MCPIOs", "MCPIOKBs",
         "DCIOs", "DCIOKBs", "IOR", "AvailCoreWDs", "SaveCoreWDs", "NonSaveCoreWDs")

# The two big graphs are shown stretched to 715x415 and the hover tooltips assume these plot areas
# (mdlMixInfoHelper.MixInfoInitialize): (left, top, width, height) inside the 715x415 picture.
PICTURE_SIZE = (715, 415)
UTIL_PLOT = (76, 53, 670 - 76, 345 - 53)
IO_PLOT = (47, 53, 668 - 47, 345 - 53)
MEMORY_SIZE = (785, 357)   # frmCoreUse.pctCoreUse
SMALL_SIZE = (181, 74)     # the snapshot picture boxes

UTIL_ITEMS = ["DEF:u={db}:UsrUtil:AVERAGE", "DEF:m={db}:MCPUtil:AVERAGE",
              "AREA:u#2E8B57:User %", "AREA:m#4169E1:MCP %:STACK"]
UTIL_OPTS = ["--vertical-label", "Percent", "--lower-limit", "0", "--upper-limit", "100", "--rigid"]
ZERO_BASED = ["--lower-limit", "0"]


def io_items(ios, kbs, what):
    return ["DEF:i={db}:%s:AVERAGE" % ios, "DEF:k={db}:%s:AVERAGE" % kbs,
            "AREA:i#4169E1:%s IOs/sec" % what, "LINE2:k#D2691E:%s KB/sec" % what]


IO_ALL_ITEMS = ["DEF:u={db}:UserIOs:AVERAGE", "DEF:m={db}:MCPIOs:AVERAGE",
                "DEF:d={db}:DCIOs:AVERAGE", "DEF:r={db}:IOR:AVERAGE",
                "AREA:u#2E8B57:User IOs", "AREA:m#4169E1:MCP IOs:STACK",
                "AREA:d#DAA520:DataComm IOs:STACK", "LINE2:r#B22222:IO interrupts (all per second)"]
MEMORY_ITEMS = ["DEF:s={db}:SaveCoreWDs:AVERAGE", "DEF:n={db}:NonSaveCoreWDs:AVERAGE",
                "DEF:a={db}:AvailCoreWDs:AVERAGE",
                "AREA:s#4169E1:Save", "AREA:n#DAA520:NonSave:STACK", "AREA:a#2E8B57:Available:STACK"]

# GraphTypes name -> (attribute holding the base file name, suffix, layout, title, items, options)
GRAPHS = {
    "ProcUtil_L": ("RRDBProgUtilGraphName", "", UTIL_PLOT, "Processor Utilization (%)", UTIL_ITEMS, UTIL_OPTS),
    "ProcUtil_S": ("RRDBProgUtilGraphName", "_S.png", SMALL_SIZE, "", UTIL_ITEMS, UTIL_OPTS),
    "IO_User_L": ("RRDBIOGraphName", "_L_USER.png", IO_PLOT, "User IOs", io_items("UserIOs", "UserIOKBs", "User"), ZERO_BASED),
    "IO_MCP_L": ("RRDBIOGraphName", "_L_MCP.png", IO_PLOT, "MCP IOs", io_items("MCPIOs", "MCPIOKBs", "MCP"), ZERO_BASED),
    "IO_DC_L": ("RRDBIOGraphName", "_L_DC.png", IO_PLOT, "DataComm IOs", io_items("DCIOs", "DCIOKBs", "DataComm"), ZERO_BASED),
    "IO_Interrupts_L": ("RRDBIOGraphName", "_L_Interrupts.png", IO_PLOT, "IO Interrupts",
                        ["DEF:r={db}:IOR:AVERAGE", "AREA:r#B22222:IO interrupts/sec"], ZERO_BASED),
    "IO_All_L": ("RRDBIOGraphName", "_L_All.png", IO_PLOT, "IO Interrupts Plus All Other IOs", IO_ALL_ITEMS, ZERO_BASED),
    "IO_All_S": ("RRDBIOGraphName", "_S.png", SMALL_SIZE, "", IO_ALL_ITEMS, ZERO_BASED),
    "Memory_L": ("RRDBMemoryGraphName", "", MEMORY_SIZE, "Memory (words)", MEMORY_ITEMS, ZERO_BASED),
    "Memory_S": ("RRDBMemoryGraphName", "_S.png", SMALL_SIZE, "", MEMORY_ITEMS, ZERO_BASED),
}


def local_path(path):
    """The VB side joins paths with backslashes; use this platform's separator."""
    sep = str(Path.DirectorySeparatorChar)
    return path.replace("\\", sep) if sep != "\\" else path


def quote(arg):
    return '"' + arg.replace('"', '\\"') + '"'


def number(text):
    try:
        return int(text)
    except ValueError:
        return float(text)


def end_time(text):
    """'dd.MM.yyy_HH:mm+ss@' in local time (any separators) -> epoch seconds, or 'now' for a year
    before 1970 or an unreadable text."""
    fields, digits = [], ""
    for ch in (text or "") + " ":
        if ch.isdigit():
            digits += ch
        elif digits:
            fields.append(int(digits))
            digits = ""
    if len(fields) != 6 or fields[2] < 1970:
        return "now"
    day, month, year, hour, minute, second = fields
    stamp = DateTime(year, month, day, hour, minute, second, DateTimeKind.Local)
    return str(DateTimeOffset(stamp).ToUnixTimeSeconds())


def request_interval():
    """HostDataRequestInterval from the ini file the program reads (current directory), default 2."""
    for name in ("PerformanceDoctor.ini", "HostMonitor.ini"):
        if File.Exists(name):
            for line in File.ReadAllLines(name):
                words = line.replace("=", " ").replace(",", " ").split()
                if len(words) > 1 and not words[0].startswith("%") and \
                        words[0].lower() in ("utilizationupdateinterval", "hostdatarequestinterval"):
                    return max(1, int(round(float(words[1]))))
            break
    return 2


class CPDataGatherer:
    def __init__(self):
        self.RRDBToolName = ""
        self.RRDBFileName = ""
        self.RRDBFileNameWithEscapedColon = ""
        self.RRDBDiskQGraphName = ""
        self.RRDBProgUtilGraphName = ""
        self.RRDBMemoryGraphName = ""
        self.RRDBIOGraphName = ""
        self.graphStartEndDiff = 0
        self.graphWidthPixels = 0
        self.Disks = {}
        self.Mix = {}
        self._client = None
        self._reset()

    def _reset(self):
        self._close()
        self._error = ""
        self._hostInfo = ""
        self._sample = {}

    def _close(self):
        if self._client is not None:
            self._client.Close()
        self._client = self._reader = self._writer = None

    # ---- host connection -------------------------------------------------------------------
    def Connect(self, host, port, version, hostInfo):
        self._reset()
        self.Disks, self.Mix = {}, {}
        client = TcpClient()
        try:
            pending = client.BeginConnect(host, port, None, None)
            if not pending.AsyncWaitHandle.WaitOne(TIMEOUT_MS):
                raise IOError("no answer within %d ms" % TIMEOUT_MS)
            client.EndConnect(pending)
        except Exception as e:
            client.Close()
            return self._connect_failed(FAILED_CONNECTION, "Cannot connect to %s:%s: %s" % (host, port, e))
        client.NoDelay = True
        client.ReceiveTimeout = client.SendTimeout = TIMEOUT_MS
        stream = client.GetStream()
        self._client = client
        self._reader = StreamReader(stream, UTF8Encoding(False))
        self._writer = StreamWriter(stream, UTF8Encoding(False))
        self._writer.NewLine = "\n"
        self._writer.AutoFlush = True
        try:
            self._writer.WriteLine(version)
        except Exception as e:
            return self._connect_failed(SEND_FAILED, "Sending %r failed: %s" % (version, e))
        try:
            status, lines = self._receive()
        except Exception as e:
            return self._connect_failed(NULL_MSG, "No reply to %r: %s" % (version, e))
        if status.startswith("VERSIONMISMATCH"):
            return self._connect_failed(VERSION_MISMATCH, "Version mismatch: we are %r, the host program accepts %r"
                                        % (version, status[len("VERSIONMISMATCH"):].strip()))
        if status != "OK" or len(lines) != 1:
            return self._connect_failed(NULL_MSG, "Unexpected reply to %r: %r" % (version, status))
        self._hostInfo = lines[0]
        print("Connected to %s:%s, host %s" % (host, port, self._hostInfo))
        return CONNECTED

    def _connect_failed(self, code, message):
        self._close()
        self._error = message
        print(message)
        return code

    def _receive(self):
        """Reads one reply: (status line, data lines)."""
        status, lines = self._reader.ReadLine(), []
        while status is not None:
            line = self._reader.ReadLine()
            if line is None:
                break
            if line == "END":
                return status, lines
            lines.append(line)
        raise IOError("the host program closed the connection")

    def _ask(self, request):
        """Sends one request; returns the reply's data lines, or None with ErrorMsg set."""
        if self._client is None:
            self._error = "Not connected to the host program"
            return None
        try:
            self._writer.WriteLine(request)
            status, lines = self._receive()
        except Exception as e:
            self._close()
            self._error = "Request %r to the host program failed, connection closed: %s" % (request, e)
            print(self._error)
            return None
        if status == "OK":
            return lines
        words = status.split(None, 2)
        if len(words) == 3 and words[0] == "BADTOKEN":
            self._error = "The host program did not expect %r - MixOptionsError %s" % (words[2], words[1])
        else:
            self._error = "The host program answered %r to %r" % (status, request)
        return None

    def Quit(self):
        if self._client is not None:
            try:
                self._writer.WriteLine("QUIT")
            except Exception:
                pass
        self._close()
        print("Disconnected from the host program")
        return DISCONNECTED

    # ---- data ------------------------------------------------------------------------------
    def retrieveData(self, key):
        if key == "HostInfo":
            return self._hostInfo
        if key == "ErrorMsg":
            return self._error or ""
        if key in STATS:
            return self._sample.get(key, 0)
        raise KeyError("retrieveData: unknown key %r" % key)

    def retrieveMultipleDataItems(self, *keys):
        return [self.retrieveData(key) for key in keys]

    def getHostData(self, dummy):
        lines = self._ask("SAMPLE")
        if lines is None:
            return True
        sample = {}
        for line in lines:
            name, _, value = line.partition("=")
            sample[name.strip()] = number(value.strip())
        self._sample = sample
        # Whole seconds: RRDTool 1.4+ would give "N" sub-second precision, and PerformanceDoctor
        # expects (and tolerates) the "(minimum one second step)" error for a second update
        # within the same second.
        values = [str(DateTimeOffset.UtcNow.ToUnixTimeSeconds())] + [str(sample.get(name, "U")) for name in STATS]
        return self._rrdtool(["update", self._db(), ":".join(values)]) is None

    def MixAndDiskInfo(self, command):
        attribute = "Mix" if command.startswith("MIX") else "Disks" if command.startswith("DISKS") else None
        if attribute is None:
            self._error = "MixAndDiskInfo: the command must start with MIX or DISKS: %r" % command
            return True
        lines = self._ask(command)
        if lines is None:
            return True
        entries = {}   # a new dict every time: the VB forms keep the previous one
        for line in lines:
            key, _, value = line.partition("\t")
            entries[int(key) if key.isdigit() else key] = value
        setattr(self, attribute, entries)
        return False

    # ---- RRDTool ---------------------------------------------------------------------------
    def _db(self):
        return local_path(self.RRDBFileName)

    def _db_in_def(self):
        """The database name for DEF: specs, where ':' must be escaped ("C\\:\\...")."""
        escaped = self.RRDBFileNameWithEscapedColon
        if len(escaped) > 2 and escaped[1:3] == "\\:":
            return escaped
        return self._db().replace(":", "\\:")

    def _rrdtool(self, args):
        """Runs RRDTool; returns its standard output, or None with its error text in ErrorMsg."""
        info = ProcessStartInfo(local_path(self.RRDBToolName), " ".join(quote(a) for a in args))
        info.UseShellExecute = False
        info.CreateNoWindow = True
        info.RedirectStandardOutput = info.RedirectStandardError = True
        try:
            process = Process.Start(info)
        except Exception as e:
            self._error = "Cannot start RRDTool %r: %s" % (info.FileName, e)
            return None
        errors = process.StandardError.ReadToEndAsync()
        output = process.StandardOutput.ReadToEnd()
        process.WaitForExit()
        code = process.ExitCode
        process.Dispose()
        if code != 0:
            self._error = errors.Result.strip() or "RRDTool %s ended with code %d" % (args[0], code)
            return None
        return output

    def CreateNewDb(self):
        db = self._db()
        if File.Exists(db):
            self._error = "The RRDTool database %s already exists. Remove or rename it first; it is not overwritten." % db
            return True
        step = request_interval()
        rows = 24 * 3600 // step
        sources = ["DS:%s:GAUGE:%d:0:%s" % (name, 5 * step, "100" if name.endswith("Util") else "U") for name in STATS]
        Directory.CreateDirectory(Path.GetDirectoryName(Path.GetFullPath(db)))
        if self._rrdtool(["create", db, "--step", str(step)] + sources +
                         ["RRA:AVERAGE:0.5:1:%d" % rows, "RRA:MAX:0.5:1:%d" % rows]) is None:
            return True
        print("Created %s: step %d s, 24 hours" % (db, step))
        return False

    def GenerateGraph(self, graphType, params):
        # whatGraphWidthPixels (and graphWidthPixels) are not used: the picture boxes have fixed
        # sizes and the hover tooltips need the fixed plot widths of UTIL_PLOT and IO_PLOT.
        if graphType not in GRAPHS:
            return False   # a GraphTypes name without a graph
        attribute, suffix, layout, title, items, options = GRAPHS[graphType]
        target = local_path(getattr(self, attribute) + suffix)
        span = params.get("whatstartenddiff") or self.graphStartEndDiff or 3600
        args = ["graphv", target, "--end", end_time(params.get("whatendtime")), "--start", "end-%d" % span,
                "--border", "0", "--units-length", "5"] + options
        if layout is SMALL_SIZE:
            args += ["--only-graph", "--width", str(layout[0]), "--height", str(layout[1])]
        elif layout is MEMORY_SIZE:
            args += ["--full-size-mode", "--width", str(layout[0]), "--height", str(layout[1]), "--title", title]
        else:
            args += ["--width", str(layout[2]), "--height", str(layout[3]), "--title", title]
        db = self._db_in_def()
        args += [item.replace("{db}", db) for item in items]
        Directory.CreateDirectory(Path.GetDirectoryName(Path.GetFullPath(target)))
        output = self._rrdtool(args)
        if output is None:
            return True
        if len(layout) == 4:
            return not self._place_plot(target, output, layout)
        return False

    def _place_plot(self, target, graphv_output, plot):
        """Moves RRDTool's picture so that its plot area lands on plot = (left, top, width, height)
        of a PICTURE_SIZE picture, which is written back to target."""
        info = {}
        for line in graphv_output.splitlines():
            name, _, value = line.partition(" = ")
            info[name] = value
        if int(info.get("graph_width", -1)) != plot[2] or int(info.get("graph_height", -1)) != plot[3]:
            self._error = "RRDTool drew a plot area of %sx%s instead of %dx%d" % (
                info.get("graph_width"), info.get("graph_height"), plot[2], plot[3])
            return False
        stream = MemoryStream(File.ReadAllBytes(target))
        drawn = Bitmap(stream)
        picture = Bitmap(PICTURE_SIZE[0], PICTURE_SIZE[1])
        graphics = Graphics.FromImage(picture)
        graphics.Clear(drawn.GetPixel(0, 0))   # RRDTool's background colour
        graphics.DrawImage(drawn, Rectangle(plot[0] - int(info["graph_left"]), plot[1] - int(info["graph_top"]),
                                            drawn.Width, drawn.Height))
        graphics.Dispose()
        drawn.Dispose()
        stream.Dispose()
        picture.Save(target, ImageFormat.Png)
        picture.Dispose()
        return True
