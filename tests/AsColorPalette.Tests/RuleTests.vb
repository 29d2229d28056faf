Imports System.Reflection
Imports System.Text

''' <summary>
''' The rules that the palette and the logs rest on, called in this test process. LogDumpOut and
''' LogErrorOut write to this process's desktop folder; each test removes what it wrote there.
''' </summary>
Public Class RuleTests

    ''' <summary>
    ''' The logs are read back as Shift_JIS so that the ■ mark and the full-width digits compare as
    ''' written.
    ''' </summary>
    Private Shared ReadOnly ShiftJis As Encoding = Encoding.GetEncoding("Shift_JIS")

    Private Shared Function DesktopFiles() As String()
        Dim Desktop As String = Environment.GetFolderPath(Environment.SpecialFolder.DesktopDirectory)
        ' Creating the folder first keeps GetFiles from throwing when the desktop is missing. The
        ' tests compare before-and-after snapshots to find the one file written.
        Directory.CreateDirectory(Desktop)
        Return Directory.GetFiles(Desktop)
    End Function

    ''' <summary>Points the numbered logs at a new temporary folder, with their arrays prepared anew.</summary>
    Private Shared Function NewNumberedLogFolder() As String
        Dim Folder As String = Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), "AsColorPaletteLog" & Guid.NewGuid.ToString("N"))).FullName
        DebugOutPathName = Folder
        LogDebugNumberOutPreParation("Test")
        Return Folder
    End Function

    <Fact>
    Public Sub ColorNameRgbSplitReadsNamesHexAndRgb()
        ' Red gives #FF0000, with each rgb part right-aligned in three columns. The number is the
        ' button that a failing colour would be reported for.
        ColorNameRgbSplit("Test", "Red", 114)
        Assert.Equal("#FF0000", HtmlColor)
        Assert.Equal("255,  0,  0", RgbColor)
        Assert.Equal(255, CInt(ColorStruct.A))

        ColorNameRgbSplit("Test", "#102030", 142)
        Assert.Equal("#102030", HtmlColor)
        ' Hex 10, 20 and 30 are read as 16, 32 and 48.
        Assert.Equal(" 16, 32, 48", RgbColor)

        ColorNameRgbSplit("Test", "10,20,30", 143)
        Assert.Equal("#0A141E", HtmlColor)
        Assert.Equal(" 10, 20, 30", RgbColor)
    End Sub

    <Fact>
    Public Sub FuncFolderResolutionFoldsDriveAndUncPathsAndKeepsASingleName()
        ' Each folder goes on its own line, two columns deeper than the one before. The fourth
        ' argument adds to every indent: 0 gives 2 and 4 spaces, and 1 gives 3 and 5. A name
        ' without a backslash is only prefixed.
        Assert.Equal("C:\a" & vbCrLf & "  \b" & vbCrLf & "    \c", FuncFolderResolution("Test", "C:\a\b\c", "", 0, 2))
        Assert.Equal("T:\\srv" & vbCrLf & "   \a" & vbCrLf & "     \b", FuncFolderResolution("Test", "\\srv\a\b", "T:", 1, 2))
        Assert.Equal("T:Desktop", FuncFolderResolution("Test", "Desktop", "T:", 18, 2))
    End Sub

    <Fact>
    Public Sub FormWait2ShowsTheDataAndCountsDownInTenthsWithWholeSecondsAsPointZero()
        ClipBoardData = "255,Red,255,Black"
        Using Wait As New FormWait2
            Wait.Show()
            ' Show runs the load. The timer is stopped at once, so only the ticks invoked here
            ' move the countdown. The data is shown after four spaces.
            Wait.Timer1Sec.Enabled = False
            Assert.Equal("    255,Red,255,Black", Wait.TextBoxMessage.Text)

            ' The tick handler is private, so it is called through reflection.
            Dim Tick As MethodInfo = GetType(FormWait2).GetMethod("Timer1Sec_Tick", BindingFlags.NonPublic Or BindingFlags.Instance)
            Dim Shown As New List(Of String)
            For Count As Integer = 1 To 6
                Tick.Invoke(Wait, {Nothing, EventArgs.Empty})
                Shown.Add(Wait.LabelRemainingTime.Text)
            Next
            ' Each tick takes 0.2 off, starting from 1.8. Whole seconds keep one decimal, as in
            ' 1.0 Sec. With 0.8 left, the notice is still shown.
            Assert.Equal({"1.8 Sec", "1.6 Sec", "1.4 Sec", "1.2 Sec", "1.0 Sec", "0.8 Sec"}, Shown)
            Assert.True(Wait.Visible)
        End Using
    End Sub

    <Fact>
    Public Sub LogDumpOutRenamesOnceAtTheFirstSquareMarkAndEndsWithItsBanner()
        Dim Before As String() = DesktopFiles()
        ' The flag is cleared in Finally, so a failing write does not leave dumping switched on
        ' for other tests.
        LogDumpOutFlag = True
        Try
            LogDumpOut("Test", "plain")
            LogDumpOut("Test", "■ first mark")
            LogDumpOut("Test", "■ second mark")
            LogDumpOut("Test", "End Of Log")
        Finally
            LogDumpOutFlag = False
        End Try
        Dim Written As String = DesktopFiles().Except(Before).Single
        Try
            ' Two lines carry ■, yet the name starts with a single ■, because the file is renamed
            ' only once, at the first mark.
            Assert.StartsWith("■", Path.GetFileName(Written))
            Assert.False(Path.GetFileName(Written).StartsWith("■■"))
            Dim Lines As String() = File.ReadAllLines(Written, ShiftJis)
            Assert.EndsWith(" Start Of Log ====", Lines(8))
            Assert.EndsWith("  plain", Lines(9))
            Assert.EndsWith("  ■ second mark", Lines(11))
            Assert.Equal("==============  ============  ================================== End Of Log ====", Lines(12))
        Finally
            File.Delete(Written)
        End Try
    End Sub

    <Fact>
    Public Sub LogErrorOutWritesTheTitleOnceAndSeparatorsAsTheyAre()
        Dim Before As String() = DesktopFiles()
        ' The title set here becomes the first line of the new error log.
        DialogTitle = "Title For Test"
        LogErrorOut("Test", "first")
        LogErrorOut("Test", "------ separator")
        LogErrorOut("Test", "second")
        Dim Written As String = DesktopFiles().Except(Before).Single
        Try
            Assert.Contains(" LogErrorOut ", Path.GetFileName(Written))
            Dim Lines As String() = File.ReadAllLines(Written, ShiftJis)
            ' The title and a blank line come first, then stamped lines without a day name. The
            ' dash line is written without a stamp, and five lines in all show the title is
            ' written once.
            Assert.Equal({"Title For Test", ""}, Lines.Take(2))
            Assert.Matches("^\d{4}/\d\d/\d\d  \d\d:\d\d:\d\d\.\d{3}  first$", Lines(2))
            Assert.Equal("------ separator", Lines(3))
            Assert.EndsWith("  second", Lines(4))
            Assert.Equal(5, Lines.Length)
        Finally
            File.Delete(Written)
        End Try
    End Sub

    <Fact>
    Public Sub LogDebugNumberOutWritesItsHeaderOncePerNewFileWithItsOwnBannerWidth()
        Dim Folder As String = NewNumberedLogFolder()
        Try
            DebugOutFlag(4) = True
            DebugOutFlag(0) = True
            LogDebugNumberOut("Test", 4, "one")
            LogDebugNumberOut("Test", 4, "two")
            LogDebugNumberOut("Test", 0, "zero")

            Dim Log4 As String = Directory.GetFiles(Folder, "■４*").Single
            Dim Lines As String() = File.ReadAllLines(Log4, ShiftJis)
            Assert.Single(Lines, Function(L) L.Contains("Beginning Of Log"))
            ' Log 4's banner is 152 characters and log 0's is 156, so each number keeps its own
            ' width.
            Assert.Equal(152, Lines.Single(Function(L) L.Contains("Beginning Of Log")).Length)
            Assert.EndsWith("  one", Lines(6))
            Assert.EndsWith("  two", Lines(7))
            Assert.Equal(156, File.ReadAllLines(Directory.GetFiles(Folder, "■０*").Single, ShiftJis).Single(Function(L) L.Contains("Beginning Of Log")).Length)

            ' A file that is gone is started anew, with its header again.
            File.Delete(Log4)
            ' With its file deleted, log 4 writes a new header before three.
            LogDebugNumberOut("Test", 4, "three")
            Lines = File.ReadAllLines(Directory.GetFiles(Folder, "■４*").Single, ShiftJis)
            Assert.Single(Lines, Function(L) L.Contains("Beginning Of Log"))
            Assert.EndsWith("  three", Lines.Last)
        Finally
            LogDebugNumberOutPreParation("Test")
            Directory.Delete(Folder, True)
        End Try
    End Sub

    <Fact>
    Public Sub LogDebugNumberHeaderFooterOutPadsTheCallerToTheNextFourColumns()
        Dim Folder As String = NewNumberedLogFolder()
        Try
            ' Log 9 gets a known file name so its lines can be read back from the folder.
            DebugOutFileName(9) = "padding.txt"
            LogDebugNumberHeaderFooterOut(StrDup(20, "a"), 9, "twenty")
            LogDebugNumberHeaderFooterOut(StrDup(21, "b"), 9, "twenty-one")
            Dim Lines As String() = File.ReadAllLines(Path.Combine(Folder, "padding.txt"), ShiftJis)
            ' The caller is padded past its length to the next multiple of four, then two spaces
            ' follow. So 20 characters get 4 spaces to reach 24, and 21 get 3 to reach 24.
            Assert.EndsWith(StrDup(20, "a") & Space(4 + 2) & "twenty", Lines(0))
            Assert.EndsWith(StrDup(21, "b") & Space(3 + 2) & "twenty-one", Lines(1))
        Finally
            LogDebugNumberOutPreParation("Test")
            Directory.Delete(Folder, True)
        End Try
    End Sub

End Class
