''' <summary>
''' The palette's jobs, each through the built program as its own process: buttons 114 Red,
''' 1 AliceBlue, 131 Teal and 141 to 143 the custom colours.
''' </summary>
Public Class PaletteTests

    <Fact>
    Public Sub OpensAt300CopiesRedShowsTheNoticeAndComesBack()
        Using Palette As New PaletteProcess
            Palette.Start()
            ' A new HOME means default settings, so the palette opens at 300,300. Copy gives back
            ' the clipboard while the notice is still shown.
            Assert.StartsWith("300,300,", Palette.Geometry(Palette.WaitPalette()))

            Assert.Equal("255,Red,255,Black", Palette.Copy(114))
            PaletteProcess.WaitFor(Function() Palette.Windows().Length = 1, "the notice")
            ' Once the palette hides, the notice is the only titled window, and it sits at
            ' 570,492.
            Assert.StartsWith("570,492,", Palette.Geometry(Palette.Windows()(0)))

            ' The last of the 144 buttons is CustomColor3.
            Assert.Equal("255,192,192,192,255,Black", Palette.Copy(143))
            Palette.ClosePalette()
            Assert.Empty(Palette.Logs())
        End Using
    End Sub

    <Fact>
    Public Sub ClipBoardFormatHexAndRgbAreKeptForTheNextStart()
        Using Palette As New PaletteProcess
            Palette.Start("/ClipBoardFormat=hex")
            ' Button 1 is AliceBlue, because button 0 is Transparent.
            Assert.Equal("#F0F8FF", Palette.Copy(1))
            Palette.ClosePalette()

            Palette.Start("/ClipBoardFormat=rgb")
            ' The rgb form right-aligns each part in three columns, so 0 becomes two spaces and 0.
            Assert.Equal("  0,128,128", Palette.Copy(131))
            Palette.ClosePalette()

            ' This start has no switch, yet rgb still applies, because the format from the last
            ' start was saved when the palette closed.
            Palette.Start()
            Assert.Equal("  0,128,128", Palette.Copy(131))
            Palette.ClosePalette()
        End Using
    End Sub

    <Fact>
    Public Sub CustomColoursAreShownCopiedAndKept()
        Using Palette As New PaletteProcess
            ' Both the short CC names and the long CustomColor names are taken, and a colour may
            ' be given as a name, as hex or as rgb. The default format copies the colour as typed.
            Palette.Start("/CC1=Teal", "/CustomColor2=#102030", "/CC3=10,20,30")
            Assert.Equal("255,Teal,255,Black", Palette.Copy(141))
            Assert.Equal("255,#102030,255,Black", Palette.Copy(142))
            Palette.ClosePalette()

            Palette.Start("/ClipBoardFormat=hex")
            ' The custom colours were kept. As hex, 10,20,30 becomes #0A141E, since 10, 20 and 30
            ' are 0A, 14 and 1E.
            Assert.Equal("#008080", Palette.Copy(141))
            Assert.Equal("#102030", Palette.Copy(142))
            Assert.Equal("#0A141E", Palette.Copy(143))
            Palette.ClosePalette()
        End Using
    End Sub

    <Fact>
    Public Sub ABadOrEmptyCustomColourShowsItsDialogAndClosesThePalette()
        Using Palette As New PaletteProcess
            Palette.Start("/CC1=NoSuchColour")
            Dim Text As String = Palette.AnswerDialog()
            ' The dialog names the failing button and its colour, and the program then ends
            ' without a palette.
            Assert.Contains("ButtonNo, = 141", Text)
            Assert.Contains("ColorName = 'NoSuchColour'", Text)
            Palette.WaitEnd()

            ' /CC1=Teal gives button 141 a good name again, so the load gets past it and reaches
            ' 142, whose value is empty.
            Palette.Start("/CC1=Teal", "/CC2=")
            Assert.Contains("引数の 色名 が空白です。", Palette.AnswerDialog())
            Palette.WaitEnd()
        End Using
    End Sub

    <Fact>
    Public Sub PlaceAndSizeAreKeptAndFormPositionResetMovesBackTo300()
        Using Palette As New PaletteProcess
            Palette.Start()
            Palette.MoveAndSize(Palette.WaitPalette(), 100, 150, 600, 400)
            Palette.ClosePalette()

            Palette.Start()
            Assert.Equal("100,150,600,400", Palette.Geometry(Palette.WaitPalette()))
            Palette.ClosePalette()

            Palette.Start("/F")
            ' /F moves the palette back to 300,300 but keeps the saved 600 by 400 size.
            Assert.Equal("300,300,600,400", Palette.Geometry(Palette.WaitPalette()))
            Palette.ClosePalette()
        End Using
    End Sub

    <Fact>
    Public Sub HelpSwitchesInAnyCaseShowTheHelpAndEnd()
        Using Palette As New PaletteProcess
            For Each Switch As String In {"/h", "/HELP", "/?"}
                Palette.Start(Switch)
                ' Each help spelling shows the help dialog, and the program ends after it is
                ' answered.
                Assert.Contains("簡易説明を表示します。", Palette.AnswerDialog())
                Palette.WaitEnd()
            Next
        End Using
    End Sub

    <Fact>
    Public Sub AnUnknownSwitchIsShownAndThePaletteOpens()
        Using Palette As New PaletteProcess
            Palette.Start("/Bogus")
            Dim Text As String = Palette.AnswerDialog()
            Assert.Contains("'/Bogus'", Text)
            Assert.Contains("が判別できません。", Text)
            ' After the dialog for the unknown switch is answered, the palette still opens,
            ' because ClosePalette waits for it.
            Palette.ClosePalette()
        End Using
    End Sub

    <Fact>
    Public Sub ColourSwitchesMatchInAnyCaseAndLogSwitchesOnlyInTheirOwn()
        Using Palette As New PaletteProcess
            Palette.Start("/clipboardformat=HEX", "/cc3=Teal", "/logout", "/debugout4")
            ' Log switches in lower case are reported as unknown, one dialog each, in the order
            ' given. The lower-case colour switches still take effect, so cc3 Teal as HEX gives
            ' #008080, and the desktop stays empty.
            Assert.Contains("'/logout'", Palette.AnswerDialog())
            Assert.Contains("'/debugout4'", Palette.AnswerDialog())
            Assert.Equal("#008080", Palette.Copy(143))
            Palette.ClosePalette()
            Assert.Empty(Palette.Logs())
        End Using
    End Sub

End Class
