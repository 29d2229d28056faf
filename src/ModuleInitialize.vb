' Holds program-wide state as public module fields: titles, dialog text and answer, flags, paths,
' color results and clipboard text, which other modules and forms read and write. The field
' initializers set defaults, and Initialize then fixes the program title, version and DialogTitle
' before calling StartParameterAcquisition. FormWait2 reads DialogTitle when it loads, so
' Initialize must run before then.
Imports System.Drawing
Imports System.Globalization
Imports System.Net

Module ModuleInitialize

    Public ComputerName As String = Dns.GetHostName
    Public UserName As String = System.Environment.GetEnvironmentVariable("UserName")
    Public ProgramName As String = System.Diagnostics.Process.GetCurrentProcess.ProcessName & ".exe"
    ''' <summary>
    ''' Starts as the process name. Initialize overwrites it later.
    ''' </summary>
    Public ProgramTitle As String = System.Diagnostics.Process.GetCurrentProcess.ProcessName
    Public ProgramVersion As String = ""
    Public DialogTitle As String = ""
    Public DialogTitlePrefix As String = ""

    Public HelpMessage As String

    Public DialogMessage As String = ""
    ''' <summary>
    ''' Holds the MsgBox result, which callers compare with vbYes.
    ''' </summary>
    Public DialogAnswer As Integer = 0
    Public DebugModeFlag As Boolean = False
    Public ExecutePathFileName As String = ""
    Public ExecutePathName As String = ""
    Public ExecuteFileName As String = ""
    Public ExecuteBaseName As String = ""           ' My_ProgramName
    ''' <summary>
    ''' Built from ProgramTitle's initial value, the process name, because this initializer runs
    ''' before Initialize replaces ProgramTitle.
    ''' </summary>
    Public ManualFileName As String = ProgramTitle & "_Manual.pdf"
    ''' <summary>
    ''' The en-US culture gives an English abbreviation such as "Wed", whatever the local culture
    ''' is.
    ''' </summary>
    Public DayOfWeek As String = Now.ToString("ddd", CultureInfo.CreateSpecificCulture("en-US"))
    Public LogOutFlag As Boolean = False
    Public LogDumpOutFlag As Boolean = False
    Public LogDebugOutFlag As Boolean = False
    Public ColorNameTarget As String = ""
    Public ColorNameIndex As String = ""
    Public ColorStruct As Color

    Public ColorStructRed As Integer = 0
    Public ColorStructGreen As Integer = 0
    Public ColorStructBlue As Integer = 0

    Public ForeColorName As String = ""
    Public ClipBoardData As String = ""
    Public HtmlColor As String
    Public RgbColor As String

    Public Sub Initialize(ByVal CallModule As String)

        Dim ThisModuleName As String = System.Reflection.MethodBase.GetCurrentMethod.Name


        ProgramTitle = "AsColorPalette"
        ProgramVersion = "Ver 0.00  2024-05-08  Wed  15:10:19"
        ProgramVersion = "Ver 0.12  2024-08-05  Mon  19:31:19"
        ProgramVersion = "Ver 0.13  2024-10-10  Thu  17:16:19"
        ProgramVersion = "Ver 0.14  2024-10-11  Fri  18:56:19"
        ProgramVersion = "Ver 0.14a 2024-10-11  Fri  20:59:19"
        ProgramVersion = "Ver 0.14b 2024-10-12  Sat  23:02:19"
        ProgramVersion = "Ver 0.14c 2024-10-13  Sun  16:22:19"
        ProgramVersion = "Ver 0.14d 2024-10-16  Wed  11:19:19"
        ' Each assignment replaces the previous one, so only this last version string is kept.
        ProgramVersion = "Ver 0.15  2024-10-16  Wed  11:36:19"

        ' Left(…, 9) keeps "Ver 0.15 ", so the title reads prefix, program name, two spaces, then
        ' the version tag. The prefix is empty unless it is set elsewhere.
        DialogTitle = DialogTitlePrefix & ProgramName & "  " & Left(ProgramVersion, 9)

        Call ModuleStartParameterAcquisition.StartParameterAcquisition(ThisModuleName)


    End Sub
End Module
