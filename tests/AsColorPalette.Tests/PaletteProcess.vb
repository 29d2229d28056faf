Imports System.Diagnostics
Imports System.Runtime.InteropServices
Imports System.Threading

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' The built AsColorPalette.exe under Mono as its own process on the X display in DISPLAY, with a
''' HOME of its own, so its settings and its desktop log folder start empty. Its windows are worked
''' with xdotool and xclip, as a user would: keys, the clipboard, and the window manager's close.
''' </summary>
Public Class PaletteProcess
    Implements IDisposable

    Public ReadOnly Home As String = Path.Combine(Path.GetTempPath(), "AsColorPaletteTest" & Guid.NewGuid.ToString("N"))
    Public Program As Process
    Private FocusedButton As Integer

    Public Sub New()
        Directory.CreateDirectory(Desktop)
    End Sub

    Public ReadOnly Property Desktop As String
        Get
            Return Path.Combine(Home, "Desktop")
        End Get
    End Property

    Public Sub Start(ParamArray Switches() As String)
        Dim Info As New ProcessStartInfo("mono", """" & New Uri(GetType(FormMain).Assembly.CodeBase).LocalPath & """ " & String.Join(" ", Switches.Select(Function(S) """" & S & """")))
        Info.UseShellExecute = False
        Info.EnvironmentVariables("HOME") = Home
        Info.EnvironmentVariables("MONO_IOMAP") = "all"
        Info.EnvironmentVariables.Remove("XDG_DATA_HOME")
        Info.EnvironmentVariables.Remove("XDG_CONFIG_HOME")
        Program = Process.Start(Info)
        FocusedButton = 0
    End Sub

    Private Shared Function Tool(FileName As String, Arguments As String) As String
        Dim Info As New ProcessStartInfo(FileName, Arguments)
        Info.UseShellExecute = False
        Info.RedirectStandardOutput = True
        Using Running As Process = Process.Start(Info)
            Dim Output As String = Running.StandardOutput.ReadToEnd()
            Running.WaitForExit()
            Return Output
        End Using
    End Function

    Public Shared Sub WaitFor(Condition As Func(Of Boolean), What As String, Optional Seconds As Integer = 30)
        Dim Limit As Date = Now.AddSeconds(Seconds)
        Do Until Condition()
            If Now > Limit Then Throw New TimeoutException(What)
            Thread.Sleep(200)
        Loop
    End Sub

    ''' <summary>The visible windows titled with DialogTitle: the palette, the notice and the dialogs.</summary>
    Public Function Windows() As String()
        Return Tool("xdotool", "search --onlyvisible --name ^AsColorPalette").Split({vbLf}, StringSplitOptions.RemoveEmptyEntries)
    End Function

    ''' <summary>The palette is the window that holds the button Transparent.</summary>
    Public Function PaletteShown() As Boolean
        Return Windows().Any(Function(Window) Tool("xwininfo", "-tree -id " & Window).Contains("""Transparent"""))
    End Function

    Public Function WaitPalette() As String
        WaitFor(Function() PaletteShown() AndAlso Windows().Length = 1, "the palette alone")
        Return Windows()(0)
    End Function

    ''' <summary>Left, top, width and height of a window as xdotool reports them.</summary>
    Public Function Geometry(Window As String) As String
        Dim Report As String = Tool("xdotool", "getwindowgeometry " & Window)
        Dim Position As String = Split(Split(Report, "Position: ")(1), " ")(0)
        Return Position & "," & Split(Split(Report, "Geometry: ")(1), vbLf)(0).Replace("x", ",")
    End Function

    Public Sub MoveAndSize(Window As String, Left As Integer, Top As Integer, Width As Integer, Height As Integer)
        Tool("xdotool", "windowmove " & Window & " " & Left & " " & Top & " windowsize " & Window & " " & Width & " " & Height)
        WaitFor(Function() Geometry(Window) = Left & "," & Top & "," & Width & "," & Height, "the move")
    End Sub

    Public Shared Function Clipboard() As String
        Return Tool("timeout", "5 xclip -o -selection clipboard")
    End Function

    Private Sub Keys(Window As String, KeyNames As String)
        Tool("xdotool", "windowfocus " & Window)
        Thread.Sleep(300)
        Tool("xdotool", "key --delay 20 " & KeyNames)
    End Sub

    ''' <summary>
    ''' Waits for a dialog alone on the screen, copies its text with Ctrl+C, answers it with Return
    ''' and gives the text back.
    ''' </summary>
    Public Function AnswerDialog() As String
        WaitFor(Function() Windows().Length = 1 AndAlso Not PaletteShown(), "a dialog")
        Dim Dialog As String = Windows()(0)
        Dim Before As String = Clipboard()
        Keys(Dialog, "ctrl+c")
        WaitFor(Function() Clipboard() <> Before AndAlso Clipboard().StartsWith("----"), "the dialog's text")
        Dim Text As String = Clipboard()
        Keys(Dialog, "Return")
        WaitFor(Function() Not Windows().Contains(Dialog), "the dialog to close")
        Return Text
    End Function

    ''' <summary>
    ''' Tabs from the focused button to the button of this number, presses it and gives back what it
    ''' copied while the notice shows.
    ''' </summary>
    Public Function Copy(Number As Integer) As String
        Dim Palette As String = WaitPalette()
        Dim Steps As Integer = Number - FocusedButton
        If Steps <> 0 Then Keys(Palette, "--repeat " & Math.Abs(Steps) & " " & If(Steps > 0, "Tab", "shift+Tab"))
        Keys(Palette, "space")
        FocusedButton = Number
        WaitFor(Function() Not PaletteShown(), "the notice")
        Return Clipboard()
    End Function

    <DllImport("libX11.so.6")>
    Private Shared Function XOpenDisplay(DisplayName As IntPtr) As IntPtr
    End Function
    <DllImport("libX11.so.6")>
    Private Shared Function XInternAtom(Display As IntPtr, AtomName As String, OnlyIfExists As Boolean) As IntPtr
    End Function
    <DllImport("libX11.so.6")>
    Private Shared Function XSendEvent(Display As IntPtr, Window As IntPtr, Propagate As Boolean, EventMask As IntPtr, SentEvent As Long()) As Integer
    End Function
    <DllImport("libX11.so.6")>
    Private Shared Function XCloseDisplay(Display As IntPtr) As Integer
    End Function

    ''' <summary>
    ''' Closes the palette as a window manager's close button does, with a WM_DELETE_WINDOW client
    ''' message, and waits for the program to end.
    ''' </summary>
    Public Sub ClosePalette()
        Dim Palette As String = WaitPalette()
        Dim Display As IntPtr = XOpenDisplay(IntPtr.Zero)
        ' XClientMessageEvent on 64 bits: type, serial, send_event, display, window, message_type,
        ' format, then the data longs.
        Dim Message(23) As Long
        Message(0) = 33
        Message(4) = CLng(Palette)
        Message(5) = XInternAtom(Display, "WM_PROTOCOLS", False).ToInt64
        Message(6) = 32
        Message(7) = XInternAtom(Display, "WM_DELETE_WINDOW", False).ToInt64
        XSendEvent(Display, New IntPtr(CLng(Palette)), False, IntPtr.Zero, Message)
        XCloseDisplay(Display)
        WaitEnd()
    End Sub

    Public Sub WaitEnd()
        Assert.True(Program.WaitForExit(30000), "the program did not end")
    End Sub

    ''' <summary>The desktop's files, each read as Shift_JIS, by name.</summary>
    Public Function Logs() As Dictionary(Of String, String)
        Return Directory.GetFiles(Desktop).ToDictionary(Function(F) Path.GetFileName(F), Function(F) File.ReadAllText(F, Text.Encoding.GetEncoding("Shift_JIS")))
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        If Program IsNot Nothing AndAlso Not Program.HasExited Then Program.Kill()
        Directory.Delete(Home, True)
    End Sub
End Class
