Imports System.Reflection

''' <summary>
''' The palette: 144 colour buttons. A click puts the colour on the clipboard in the form that
''' My.Settings.ClipBoardFormat names, hides FormMain and shows FormWait2.
''' </summary>
Public Class FormMain

    Dim ThisFormName As String = ""

    Private Sub FormMain_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ThisFormName = Me.Name
        Dim ThisModuleName As String = ThisFormName & "." & MethodBase.GetCurrentMethod.Name

        ' Sets DialogTitle and takes the start-up switches, so /F takes effect below.
        Call Initialize(ThisModuleName)
        Me.Text = DialogTitle

        Me.Left = My.Settings.FormMain_Left
        Me.Top = My.Settings.FormMain_Top
        Me.Width = My.Settings.FormMain_Width
        Me.Height = My.Settings.FormMain_Height

        ' 000 to 140 are the web colours, Transparent to YellowGreen in the enum's order, and 141
        ' to 143 the custom colours as stored.
        Dim ColorNames As New List(Of String)
        For Each Known As KnownColor In [Enum].GetValues(GetType(KnownColor))
            If Not Color.FromKnownColor(Known).IsSystemColor Then ColorNames.Add(Known.ToString)
        Next
        ColorNames.Add(My.Settings.CustomColor1)
        ColorNames.Add(My.Settings.CustomColor2)
        ColorNames.Add(My.Settings.CustomColor3)

        For Number As Integer = 0 To ColorNames.Count - 1
            Dim ColorButton As New Button
            ColorButton.Name = "Button" & Format(Number, "000")
            ColorButton.Text = ColorNames(Number)
            ColorButton.Tag = Number
            ColorButton.Width = 130

            ' A colour that does not parse shows the dialog with this number and closes FormMain.
            Call ColorNameRgbSplit(ThisModuleName, ColorNames(Number), Number)
            ColorButton.BackColor = ColorStruct
            ColorButton.ForeColor = ColorTranslator.FromHtml(My.Settings("ForeColor" & Format(Number, "000")))

            AddHandler ColorButton.Click, AddressOf ColorButton_Click
            PanelColorButton.Controls.Add(ColorButton)
        Next

    End Sub

    Private Sub ColorButton_Click(sender As Object, e As EventArgs)
        Dim ThisModuleName As String = ThisFormName & "." & MethodBase.GetCurrentMethod.Name
        Dim Number As Integer = sender.Tag

        ColorNameIndex = Format(Number, "000")
        ColorNameTarget = sender.Text
        ForeColorName = My.Settings("ForeColor" & ColorNameIndex)

        ' The fore colour is split first, so HtmlColor, RgbColor and ColorStruct end with the
        ' button's own colour.
        Call ColorNameRgbSplit(ThisModuleName, ForeColorName, Number)
        Dim ForeAlpha As String = ColorStruct.A.ToString
        Call ColorNameRgbSplit(ThisModuleName, ColorNameTarget, Number)

        ' The format is stored as typed after /ClipBoardFormat=, so hex and rgb match in any case.
        Select Case LCase(My.Settings.ClipBoardFormat)
            Case "hex"
                ClipBoardData = HtmlColor
            Case "rgb"
                ClipBoardData = RgbColor
            Case Else
                ClipBoardData = My.Settings.ClipBoardFormat
                ClipBoardData = Replace(ClipBoardData, "BackAlphe", ColorStruct.A.ToString)
                ClipBoardData = Replace(ClipBoardData, "BackName", ColorNameTarget)
                ClipBoardData = Replace(ClipBoardData, "ForeAlphe", ForeAlpha)
                ClipBoardData = Replace(ClipBoardData, "ForeName", ForeColorName)
        End Select

        Clipboard.SetText(ClipBoardData)

        Dim LogData As String = ColorNameIndex & "  " & ColorNameTarget & "  " & ClipBoardData
        Call LogOut(ThisModuleName, LogData)
        Call LogDebugOut(ThisModuleName, LogData)
        Call LogDumpOut(ThisModuleName, LogData)

        ' FormWait2 shows ClipBoardData, counts down, closes and shows FormMain again.
        Me.Hide()
        FormWait2.Show()

    End Sub

    Private Sub FormMain_FormClosing(sender As Object, e As FormClosingEventArgs) Handles MyBase.FormClosing
        Dim ThisModuleName As String = ThisFormName & "." & MethodBase.GetCurrentMethod.Name

        My.Settings.FormMain_Left = Me.Left
        My.Settings.FormMain_Top = Me.Top
        My.Settings.FormMain_Width = Me.Width
        My.Settings.FormMain_Height = Me.Height
        My.Settings.Save()

        Call LogDebugNumberOut(ThisModuleName, 4, "Line " & FuncCurrentLineNumberGet() & "  Before LogDebugNumberFooter(" & ThisModuleName & ")")
        Call LogDumpOut(ThisModuleName, "End Of Log")

        ' Writes the End banners and ends the program, so it comes last.
        Call LogDebugNumberFooter(ThisModuleName)

    End Sub

End Class
