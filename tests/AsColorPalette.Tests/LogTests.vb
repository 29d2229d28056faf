Imports System.Text.RegularExpressions

''' <summary>
''' Each log through the built program: started with that log's switch alone, Red (114) and Teal
''' (131) copied, the palette closed; the desktop folder then holds that one log.
''' </summary>
Public Class LogTests

    ''' <summary>
    ''' Prefix of each LogOut and LogDebugOut line: the date, one or two spaces, a three-character
    ''' day, the time to the millisecond, then two spaces before the text.
    ''' </summary>
    Private Const Stamp As String = "\d{4}/\d\d/\d\d  ?\w{3}  \d\d:\d\d:\d\d\.\d{3}  "

    ''' <summary>
    ''' Runs one session with a single switch: two copies, then a window-manager close, so
    ''' FormMain_FormClosing runs. Single fails the test unless the desktop holds exactly one file.
    ''' </summary>
    Private Function LogAfterTwoCopies(Switch As String) As KeyValuePair(Of String, String())
        Using Palette As New PaletteProcess
            Palette.Start(Switch)
            Palette.Copy(114)
            Palette.Copy(131)
            Palette.ClosePalette()
            Dim Log As KeyValuePair(Of String, String) = Palette.Logs().Single
            ' Trimming the last line break keeps Split from adding an empty element that would
            ' raise every line count by one.
            Return New KeyValuePair(Of String, String())(Log.Key, Split(Log.Value.TrimEnd(vbCr, vbLf), vbCrLf))
        End Using
    End Function

    <Fact>
    Public Sub LogOutWritesOneLineACopy()
        Dim Log = LogAfterTwoCopies("/LogOut")
        Assert.Matches("^AsColorPalette \d{4}_\d\d_\d\d  \w{3}  \d\d_\d\d_\d\d LogOut\.txt$", Log.Key)
        Assert.Equal(2, Log.Value.Length)
        ' Without /ClipBoardFormat the copied text is back alpha, name, fore alpha and fore name.
        ' The line puts the three-digit button number and the colour name before it, two spaces
        ' apart.
        Assert.Matches("^" & Stamp & "114  Red  255,Red,255,Black$", Log.Value(0))
        Assert.Matches("^" & Stamp & "131  Teal  255,Teal,255,Black$", Log.Value(1))
    End Sub

    <Fact>
    Public Sub LogDebugOutPadsTheCallerTo28Columns()
        Dim Log = LogAfterTwoCopies("/LogDebugOut")
        Assert.EndsWith(" DebugOut.txt", Log.Key)
        Assert.Equal(2, Log.Value.Length)
        ' FormMain.ColorButton_Click is 26 characters long. Two spaces pad it to 28, and the
        ' separator adds two more, so four spaces come before 114.
        Assert.Matches("^" & Stamp & "FormMain.ColorButton_Click    114  Red  255,Red,255,Black$", Log.Value(0))
        Assert.Matches("^" & Stamp & "FormMain.ColorButton_Click    131  Teal  255,Teal,255,Black$", Log.Value(1))
    End Sub

    <Fact>
    Public Sub LogDumpOutWritesItsHeaderTheCopiesAndEndOfLog()
        Dim Log = LogAfterTwoCopies("/LogDumpOut")
        Dim Lines As String() = Log.Value
        Assert.Equal("   LogFileName  " & Log.Key, Lines(2))
        Assert.Matches("^   LogPathName  /.*/Desktop$", Lines(1))
        Assert.Matches("^   ExePathName  /.*$", Lines(3))
        Assert.Equal("   ExeFileName  AsColorPalette.exe", Lines(4))
        Assert.StartsWith("ProgramVersion  Ver 0.15", Lines(5))
        Assert.StartsWith("  ComputerName  ", Lines(6))
        Assert.StartsWith("      UserName  ", Lines(7))
        Assert.EndsWith(" Start Of Log ====", Lines(8))
        Assert.Matches("^\d{4}/\d\d/\d\d \w{3}  \d\d:\d\d:\d\d\.\d{3}  114  Red  255,Red,255,Black$", Lines(9))
        Assert.EndsWith("  131  Teal  255,Teal,255,Black", Lines(10))
        Assert.Equal("==============  ============  ================================== End Of Log ====", Lines(11))
        Assert.Equal(12, Lines.Length)
    End Sub

    <Fact>
    Public Sub DebugOut4LogsTheNoticeAndTheCloseBetweenItsBanners()
        ' Two copies show the notice twice. The test expects exactly two lines each from
        ' FormWait2_Load and Timer1Sec_Tick, one from the closing handler, and the End banner
        ' last.
        Dim Log = LogAfterTwoCopies("/DebugOut4")
        Assert.Matches("^■４ AsColorPalette \d{4}_\d\d_\d\d  \w{3}  \d\d_\d\d_\d\d DebugOut_4 BottonClose\.txt$", Log.Key)
        Dim Lines As String() = Log.Value
        Assert.Contains("AsColorPalette.exe  Ver 0.15", Lines(1))
        Assert.EndsWith("/DebugOut4  ButtonClose の処理内容のログ。", Lines(3))
        Assert.Equal("**********  Beginning Of Log   " & StrDup(121, "*"), Lines(5))
        Assert.Equal(2, Lines.Count(Function(L) L.Contains("FormWait2.FormWait2_Load")))
        Assert.Equal(2, Lines.Count(Function(L) L.Contains("FormWait2.Timer1Sec_Tick")))
        Assert.Single(Lines, Function(L) L.Contains("  FormMain.FormMain_FormClosing "))
        Assert.Equal("**********  End Of Log         " & StrDup(121, "*"), Lines.Last)
    End Sub

    <Fact>
    Public Sub AnErrorLogThatCannotBeWrittenShowsTheErrorAndEnds()
        Using Palette As New PaletteProcess
            ' The desktop is still empty, so a plain delete works. With the desktop gone, the
            ' first copy is expected to bring a dialog naming LogErrorOut and the folder, and then
            ' the program ends.
            Directory.Delete(Palette.Desktop)
            Palette.Start("/DebugOut4")
            Palette.Copy(114)
            Dim Text As String = Palette.AnswerDialog()
            Assert.Contains("ModuleName = LogErrorOut", Text)
            Assert.Contains(Palette.Desktop, Text)
            Palette.WaitEnd()
        End Using
    End Sub

End Class
