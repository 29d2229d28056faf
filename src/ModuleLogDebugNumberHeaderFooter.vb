''' <summary>
''' Writes the opening and closing sections of the numbered debug logs kept by
''' ModuleLogDebugNumberOut. LogDebugNumberOut calls LogDebugNumberHeader when it starts a new file
''' for a channel, and passes the version string that is checked here. The header sets that
''' channel's PartitionWidth, which later sizes both its Beginning and End banners.
''' LogDebugNumberHeaderFooterOut does the header's file writes itself rather than going through
''' LogDebugNumberOut, so writing a header never re-enters the file-naming logic.
''' LogDebugNumberFooter writes an End Of Log banner to each enabled channel that has a file name,
''' then ends the program.
''' </summary>
Module ModuleLogDebugNumberHeaderFooter

    ''' <summary>
    ''' Set again before each timestamped line, so a run past midnight shows the new weekday. The
    ''' en-US culture keeps the weekday abbreviation in English whatever the user's locale is.
    ''' </summary>
    Dim DayOfWeek As String = Now.ToString("ddd", System.Globalization.CultureInfo.CreateSpecificCulture("en-US"))

    ''' <summary>
    ''' Expects DebugOutFileName(DebugNumber) to be set already, because each line goes through
    ''' LogDebugNumberHeaderFooterOut, which writes nothing while that name is empty.
    ''' </summary>
    Sub LogDebugNumberHeader(ByVal CallModule As String,
                             ByVal DebugNumber As Integer,
                             ByVal VersionCheck As String)

        Dim ModuleName As String
        ' All rows below are tagged with this method's own name, not with CallModule, so header
        ' rows show LogDebugNumberHeader as their source.
        ModuleName = System.Reflection.MethodInfo.GetCurrentMethod().Name

        ' Only "0.04" passes, and LogDebugNumberOut sends exactly that. Any other value makes the
        ' program beep, show a warning naming CallModule and stop through End, so nothing is
        ' written.
        If Not VersionCheck = "0.04" Then
            Beep()
            DialogMessage = "呼び出しモジュール " + CallModule + " と" + vbCrLf _
                          + vbCrLf _
                          + "    バージョンの整合がとれていません。"
            DialogAnswer = MsgBox(DialogMessage, MsgBoxStyle.Exclamation, DialogTitle)
            End
        End If

        ' Empty data becomes a bare line break, so the program name and version sit between two
        ' blank lines.
        LogDebugNumberHeaderFooterOut(ModuleName, DebugNumber, "")
        LogDebugNumberHeaderFooterOut(ModuleName, DebugNumber, ProgramName + "  " + ProgramVersion)
        LogDebugNumberHeaderFooterOut(ModuleName, DebugNumber, "")

        ' Each case first stores the channel's width in PartitionWidth. LogDebugNumberFooter reads
        ' the same entry, so the opening and closing banners of a channel match in length.
        Select Case DebugNumber
            Case 0
                PartitionWidth(0) = 156
                ' The title row is neither empty nor a banner, so LogDebugNumberHeaderFooterOut
                ' gives it the timestamp prefix.
                LogDebugNumberHeaderFooterOut(ModuleName, 0, "Line   42 ,   " + CStr(FuncCurrentLineNumberGet(40)) + "  /DebugOut0  実行環境・設定値のログ。")
                LogDebugNumberHeaderFooterOut(ModuleName, 0, "")
                ' BeginningOfLogData is 31 characters, so asking for PartitionWidth - 31 asterisks
                ' makes the banner the full width: 156 - 31 = 125 here. Because it contains
                ' BeginningOfLogData, it is written without a timestamp.
                LogDebugNumberHeaderFooterOut(ModuleName, 0, BeginningOfLogData + FuncCharacterRepeat(ModuleName, "*", PartitionWidth(DebugNumber) - 31))
            Case 1
                PartitionWidth(1) = 132
                LogDebugNumberHeaderFooterOut(ModuleName, 1, "Line   48 ,   " + CStr(FuncCurrentLineNumberGet(48)) + "  /DebugOut1  時刻の変換。")
                LogDebugNumberHeaderFooterOut(ModuleName, 1, "")
                LogDebugNumberHeaderFooterOut(ModuleName, 1, BeginningOfLogData + FuncCharacterRepeat(ModuleName, "*", PartitionWidth(1) - 31))
            Case 2
                PartitionWidth(2) = 128
                LogDebugNumberHeaderFooterOut(ModuleName, 2, "Line   54 ,   " + CStr(FuncCurrentLineNumberGet(55)) + "  /DebugOut2  Alarm の選択。")
                LogDebugNumberHeaderFooterOut(ModuleName, 2, "")
                LogDebugNumberHeaderFooterOut(ModuleName, 2, BeginningOfLogData + FuncCharacterRepeat(ModuleName, "*", PartitionWidth(2) - 31))
            Case 3
                PartitionWidth(3) = 128
                LogDebugNumberHeaderFooterOut(ModuleName, 3, "Line   60 ,   " + CStr(FuncCurrentLineNumberGet(63)) + "  /DebugOut3  NextAlarm の設定。")
                LogDebugNumberHeaderFooterOut(ModuleName, 3, "")
                LogDebugNumberHeaderFooterOut(ModuleName, 3, BeginningOfLogData + FuncCharacterRepeat(ModuleName, "*", PartitionWidth(3) - 31))
            Case 4
                PartitionWidth(4) = 152
                LogDebugNumberHeaderFooterOut(ModuleName, 4, "Line   66 ,   " + CStr(FuncCurrentLineNumberGet(71)) + "  /DebugOut4  ButtonClose の処理内容のログ。")
                LogDebugNumberHeaderFooterOut(ModuleName, 4, "")
                LogDebugNumberHeaderFooterOut(ModuleName, 4, BeginningOfLogData + FuncCharacterRepeat(ModuleName, "*", PartitionWidth(4) - 31))
            Case 5
                PartitionWidth(5) = 186
                LogDebugNumberHeaderFooterOut(ModuleName, 5, "Line   72 ,   " + CStr(FuncCurrentLineNumberGet(79)) + "  /DebugOut5  ImageSave , PopUpSound の処理内容のログ。")
                LogDebugNumberHeaderFooterOut(ModuleName, 5, "")
                LogDebugNumberHeaderFooterOut(ModuleName, 5, BeginningOfLogData + FuncCharacterRepeat(ModuleName, "*", PartitionWidth(5) - 31))
            Case 6
                PartitionWidth(6) = 185
                LogDebugNumberHeaderFooterOut(ModuleName, 6, "Line   78 ,   " + CStr(FuncCurrentLineNumberGet(87)) + "  /DebugOut6  PopupSoundRinging の処理内容のログ。")
                LogDebugNumberHeaderFooterOut(ModuleName, 6, "")
                LogDebugNumberHeaderFooterOut(ModuleName, 6, BeginningOfLogData + FuncCharacterRepeat(ModuleName, "*", PartitionWidth(6) - 31))
            Case 7
                PartitionWidth(7) = 132
                LogDebugNumberHeaderFooterOut(ModuleName, 7, "Line   84 ,   " + CStr(FuncCurrentLineNumberGet(95)) + "  /DebugOut7  LabelCaptureMark.Left の処理内容のログ。")
                LogDebugNumberHeaderFooterOut(ModuleName, 7, "")
                LogDebugNumberHeaderFooterOut(ModuleName, 7, BeginningOfLogData + FuncCharacterRepeat(ModuleName, "*", PartitionWidth(7) - 31))
            Case 8
                PartitionWidth(8) = 155
                LogDebugNumberHeaderFooterOut(ModuleName, 8, "Line   90 ,   " + CStr(FuncCurrentLineNumberGet(103)) + "  /DebugOut8  Popup_Save_Sound.")
                LogDebugNumberHeaderFooterOut(ModuleName, 8, "")
                LogDebugNumberHeaderFooterOut(ModuleName, 8, BeginningOfLogData + FuncCharacterRepeat(ModuleName, "*", PartitionWidth(8) - 31))
            Case 9
                ' 132 equals the default that LogDebugNumberOutPreParation gives every channel.
                PartitionWidth(9) = 132
                LogDebugNumberHeaderFooterOut(ModuleName, 9, "Line   96 ,   " + CStr(FuncCurrentLineNumberGet(111)) + "  /DebugOut9  Undefined.")
                LogDebugNumberHeaderFooterOut(ModuleName, 9, "")
                LogDebugNumberHeaderFooterOut(ModuleName, 9, BeginningOfLogData + FuncCharacterRepeat(ModuleName, "*", PartitionWidth(9) - 31))
        End Select

    End Sub

    ''' <summary>
    ''' Must run after LogDebugNumberOutPreParation, because it reads the channel arrays. Banners go
    ''' through LogDebugNumberOut, so a channel whose file has vanished or whose name lacks today's
    ''' date gets a new file and header just before its End banner.
    ''' </summary>
    Sub LogDebugNumberFooter(ByVal CallModule As String)

        Dim ModuleName As String
        ModuleName = System.Reflection.MethodInfo.GetCurrentMethod().Name

        LogDebugNumberOut(ModuleName, 4, "Line  863 ,  " + CStr(FuncCurrentLineNumberGet(125)) + "  ModuleName = " + ModuleName)
        LogDebugNumberOut(ModuleName, 4, "Line  864 ,  " + CStr(FuncCurrentLineNumberGet(126)) + "  CallModule = " + CallModule)

        ' A channel needs both its flag and a file name. One never written in this run has an
        ' empty name and gets no banner.
        If DebugOutFlag(0) And DebugOutFileName(0) <> "" Then
            LogDebugNumberOut(ModuleName, 0, EndOfLogData + FuncCharacterRepeat(ModuleName, "*", PartitionWidth(0) - 31))
        End If
        If DebugOutFlag(1) And DebugOutFileName(1) <> "" Then
            LogDebugNumberOut(ModuleName, 1, EndOfLogData + FuncCharacterRepeat(ModuleName, "*", PartitionWidth(1) - 31))
        End If
        If DebugOutFlag(2) And DebugOutFileName(2) <> "" Then
            LogDebugNumberOut(ModuleName, 2, EndOfLogData + FuncCharacterRepeat(ModuleName, "*", PartitionWidth(2) - 31))
        End If
        If DebugOutFlag(3) And DebugOutFileName(3) <> "" Then
            LogDebugNumberOut(ModuleName, 3, EndOfLogData + FuncCharacterRepeat(ModuleName, "*", PartitionWidth(3) - 31))
        End If
        If DebugOutFlag(5) And DebugOutFileName(5) <> "" Then
            LogDebugNumberOut(ModuleName, 5, EndOfLogData + FuncCharacterRepeat(ModuleName, "*", PartitionWidth(5) - 31))
        End If
        If DebugOutFlag(6) And DebugOutFileName(6) <> "" Then
            LogDebugNumberOut(ModuleName, 6, EndOfLogData + FuncCharacterRepeat(ModuleName, "*", PartitionWidth(6) - 31))
        End If
        If DebugOutFlag(7) And DebugOutFileName(7) <> "" Then
            LogDebugNumberOut(ModuleName, 7, EndOfLogData + FuncCharacterRepeat(ModuleName, "*", PartitionWidth(7) - 31))
        End If
        If DebugOutFlag(8) And DebugOutFileName(8) <> "" Then
            LogDebugNumberOut(ModuleName, 8, EndOfLogData + FuncCharacterRepeat(ModuleName, "*", PartitionWidth(8) - 31))
        End If
        If DebugOutFlag(9) And DebugOutFileName(9) <> "" Then
            LogDebugNumberOut(ModuleName, 9, EndOfLogData + FuncCharacterRepeat(ModuleName, "*", PartitionWidth(9) - 31))
        End If

        ' Channel 4 is handled last so that this trace row lands above its End banner rather than
        ' below it.
        LogDebugNumberOut(ModuleName, 4, "Line  911 ,  " + CStr(FuncCurrentLineNumberGet(174)) + "  Before  EndOfLog Output and End")

        If DebugOutFlag(4) And DebugOutFileName(4) <> "" Then
            LogDebugNumberOut(ModuleName, 4, EndOfLogData + FuncCharacterRepeat(ModuleName, "*", PartitionWidth(4) - 31))
        End If

        End

    End Sub

    ''' <summary>
    ''' Opens the file for each single line and closes it through Using. DebugOutOverWriteFlag is
    ''' StreamWriter's append argument: True adds to the file, while False replaces its contents on
    ''' every call.
    ''' </summary>
    Sub LogDebugNumberHeaderFooterOut(ByVal CallModule As String,
                                      ByVal DebugNumber As Integer,
                                      ByVal DebugOutData As String)

        Dim ModuleName As String
        ModuleName = System.Reflection.MethodInfo.GetCurrentMethod().Name

        If Not DebugOutFileName(DebugNumber) = "" Then

            Try
                Using WriteStream As New IO.StreamWriter(DebugOutPathName & "\" & DebugOutFileName(DebugNumber), DebugOutOverWriteFlag, System.Text.Encoding.GetEncoding("Shift_jis"))
                    ' Pads CallModule to the next multiple of four and adds a full four when it is
                    ' already one. The 20-character LogDebugNumberHeader gets 4 spaces; a
                    ' 21-character name would get 3.
                    Dim LenToPartition As Integer = 4 - (Len(CallModule) Mod 4)

                    If DebugOutData = "" Then
                        WriteStream.Write(vbCrLf)
                    ElseIf InStr(DebugOutData, BeginningOfLogData) Then
                        WriteStream.Write(DebugOutData + vbCrLf)
                    ElseIf DebugOutData = FuncCharacterRepeat(ModuleName, Left(DebugOutData, 1), Len(DebugOutData)) Then
                        WriteStream.Write(DebugOutData + vbCrLf)
                    Else
                        DayOfWeek = Now.ToString("ddd", System.Globalization.CultureInfo.CreateSpecificCulture("en-US"))
                        WriteStream.Write(Format(Now, "yyyy/MM/dd") + "  " + DayOfWeek + "  " + Date.Now.ToString("HH:mm:ss.fff") + "  " + CallModule + Space(LenToPartition) + "  " + DebugOutData + vbCrLf)
                    End If

                End Using
            Catch ex As Exception

                ' On any exception the inputs and message go to LogErrorOut and nothing is
                ' rethrown, so the caller carries on with an incomplete header.
                LogErrorOut(ModuleName, ModuleName + "           CallModule = '" + CallModule + "'")
                LogErrorOut(ModuleName, ModuleName + "     DebugOutPathName = '" & DebugOutPathName & "'")
                LogErrorOut(ModuleName, ModuleName + "  DebugOutFileName(" + DebugNumber.ToString + ") = '" + DebugOutFileName(DebugNumber) + "'")
                LogErrorOut(ModuleName, ModuleName + "          DebugNumber = '" + DebugNumber.ToString + "'")
                LogErrorOut(ModuleName, ModuleName + "         DebugOutData = '" + DebugOutData + "'")
                LogErrorOut(ModuleName, ModuleName + "  " + ex.Message)
                LogErrorOut(ModuleName, "")

            End Try
        End If

    End Sub
End Module
