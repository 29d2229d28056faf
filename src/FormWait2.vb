' Shows a short countdown window near the main form with the clipboard text, then returns to the
' main form when the time runs out. Load records the form name used in log labels, positions and
' raises the window, and starts Timer1Sec. Each tick adds the timer interval to WaitCount and
' updates the remaining-time label. Once WaitCount reaches WaitTime, the tick stops the timer,
' closes this form and shows FormMain.
Imports System.Drawing.Text
Imports System.Reflection

Public Class FormWait2

    Dim ThisFormName As String = ""
    Dim RemainingTime As String
    ''' <summary>
    ''' Length of the countdown in milliseconds.
    ''' </summary>
    Dim WaitTime As Integer = 2000
    ''' <summary>
    ''' Elapsed milliseconds. It starts at 0, only increases and is compared against WaitTime.
    ''' </summary>
    Dim WaitCount As Integer = 0

    Private Sub ButtonCancel_Click(sender As Object, e As EventArgs)
        Dim ThisModuleName As String = ThisFormName & "." & MethodBase.GetCurrentMethod.Name
        ModuleLogDebugNumberOut.LogDebugNumberOut(ThisModuleName, 4, "    Line   22 ,   " & FunctionCurrentLineNumberGet.FuncCurrentLineNumberGet & "  ModuleName = " & ThisModuleName)

        Timer1Sec.Enabled = False

        FormMain.Show()

        Call ModuleLogDebugNumberOut.LogDebugNumberOut(ThisModuleName, 4, "Line   28 ,   " & FunctionCurrentLineNumberGet.FuncCurrentLineNumberGet & "  Before Me.Close()")
        Me.Close()

    End Sub

    Public Sub FormWait2_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Handlers prefix their log names with ThisFormName, so it stays empty until Load has run.
        ThisFormName = Me.Name
        Dim ThisModuleName As String = ThisFormName & "." & MethodBase.GetCurrentMethod.Name

        Me.Text = DialogTitle
        Call ModuleLogDebugNumberOut.LogDebugNumberOut(ThisModuleName, 4, "    Line   41 ,   " & FunctionCurrentLineNumberGet.FuncCurrentLineNumberGet & "  ModuleName = " & ThisModuleName)


        Me.Text = DialogTitle   'デフォールト
        ' Places the window at a fixed offset from the main form position stored in settings.
        Me.Left = My.Settings("FormMain_Left") + 270
        Me.Top = My.Settings("FormMain_Top") + 192

        TextBoxMessage.Text = "    " & ClipBoardData
        ' Brings the window to the front and keeps it above other windows while it counts down.
        Me.Show() : Me.Activate() : Me.TopMost = True : LabelRemainingTime.Select()

        Timer1Sec.Enabled = True

    End Sub

    Private Sub ButtonEnd_Click(sender As Object, e As EventArgs)
        Dim ThisModuleName As String = ThisFormName & "." & MethodBase.GetCurrentMethod.Name
        Call ModuleLogDebugNumberOut.LogDebugNumberOut(ThisModuleName, 4, "Line   67 ,   " & FunctionCurrentLineNumberGet.FuncCurrentLineNumberGet & "  ModuleName = " & ThisModuleName)

        Timer1Sec.Enabled = False

        Me.Hide()

        Call ModuleLogDebugNumberOut.LogDebugNumberOut(ThisModuleName, 4, "Line   73 ,   " & FunctionCurrentLineNumberGet.FuncCurrentLineNumberGet & "  Before Call FormMain.LogDebugCleanup(" & ThisModuleName & ")")
        Call ModuleLogDebugNumberHeaderFooter.LogDebugNumberFooter(ThisModuleName)

    End Sub

    Private Sub Timer1Sec_Tick(sender As Object, e As EventArgs) Handles Timer1Sec.Tick
        Dim ThisModuleName As String = ThisFormName & "." & MethodBase.GetCurrentMethod.Name

        ' Adds the timer Interval (200) on each tick, so WaitCount approximates elapsed
        ' milliseconds.
        WaitCount = WaitCount + Timer1Sec.Interval

        If (WaitTime - WaitCount) Mod 1000 = 0 Then
            ' Whole seconds get an explicit decimal: 1000 ms remaining gives 1000 / 1000 = 1,
            ' shown as "1.0 Sec", while 1800 ms falls to the else branch as "1.8 Sec".
            LabelRemainingTime.Text = ((WaitTime - WaitCount) / 1000).ToString & ".0 Sec"
        Else
            LabelRemainingTime.Text = ((WaitTime - WaitCount) / 1000).ToString & " Sec"
        End If

        If WaitCount >= WaitTime Then
            ' The timer is stopped first, so no later tick can close this form or show FormMain
            ' again.
            Timer1Sec.Enabled = False
            Call ModuleLogDebugNumberOut.LogDebugNumberOut(ThisModuleName, 4, "Line   92 ,  " & FunctionCurrentLineNumberGet.FuncCurrentLineNumberGet & "  Before ButtonCancel.PerformClick()")

            Me.Close()
            FormMain.Show()

        End If
        Application.DoEvents()

    End Sub

End Class
