''' <summary>
''' Reads the process command line once, in order. The first element is the executable path, which
''' is split into folder, file and base names that other code reads, and is used to build the help
''' text. Each later element is matched against the known switches, which set global logging flags,
''' numbered debug flags or saved settings. A help switch shows that text and ends the program at
''' once. An unrecognised argument shows a notice with the help text and is then skipped.
''' </summary>
Module ModuleStartParameterAcquisition

    ' ================================================================================
    Public Sub StartParameterAcquisition(CallModule As String)

        Dim CURRENT_PROCEDURE_NAME As String = System.Reflection.MethodBase.GetCurrentMethod.Name

        ' Loop Point Of Update StartParameter
        Dim LeftParameter As String = ""
        ' Zero marks the executable path element, which must be handled before any switch because
        ' the help and notice messages use names built from it.
        Dim CursorCntr As Integer = 0
        Dim RightParameter As String
        Dim UpperCaseArgument As String


        ' ================================================================================
        For Each RightParameter In System.Environment.GetCommandLineArgs()
            ' ================================================================================
            If CursorCntr = 0 Then

                ExecutePathFileName = RightParameter
                ' Same last-separator split as the file name; for example "C:\Tools\App.exe" gives
                ' "C:\Tools", "App.exe" and the base name "App", which is the text before the last
                ' dot.
                ExecutePathName = Left(ExecutePathFileName, InStrRev(ExecutePathFileName, IO.Path.DirectorySeparatorChar) - 1)
                ExecuteFileName = Right(ExecutePathFileName, Len(ExecutePathFileName) - InStrRev(ExecutePathFileName, IO.Path.DirectorySeparatorChar))
                ExecuteBaseName = Left(ExecuteFileName, InStrRev(ExecuteFileName, ".") - 1)

                HelpMessage = " このファイルは基本となる ひな形_簡易版 です。" & vbCrLf _
                              & vbCrLf _
                              & "     特に何かをするファイルではありません。" & vbCrLf _
                              & vbCrLf _
                              & " 起動パラメータ" & vbCrLf _
                              & vbCrLf _
                              & "     " & ExecuteFileName & " [ /F ] [ /H ] " & vbCrLf _
                              & vbCrLf _
                              & "     /F  または  /FormPositionReset" & vbCrLf _
                              & vbCrLf _
                              & "         フォームの表示位置を　300 , 300 にリセットします。" & vbCrLf _
                              & vbCrLf _
                              & "     /H  または  /Help  /?" & vbCrLf _
                              & vbCrLf _
                              & "         簡易説明を表示します。"

            Else

                ' Help and form-reset switches match in any case. /LogOut, /LogDebugOut,
                ' /LogDumpOut and /DebugOut0 to /DebugOut9 match only in their exact case.
                UpperCaseArgument = UCase(RightParameter)

                ' End stops the program here, so arguments after a help switch are never
                ' processed.
                If UpperCaseArgument = "/?" _
                    OrElse UpperCaseArgument = "/H" _
                    OrElse UpperCaseArgument = UCase("/Help") Then

                    ' ヘルプメッセージ表示後終了
                    MsgBox(HelpMessage, MsgBoxStyle.Information, DialogTitle)
                    End

                ElseIf UpperCaseArgument = "/F" _
                        OrElse UpperCaseArgument = UCase("/FormPositionReset") Then

                    ' Form Position Reset
                    My.Settings.Item("FormMain_Left") = 300
                    ' Written to the settings object only; this branch itself calls no Save.
                    My.Settings.Item("FormMain_Top") = 300

                ElseIf "/LogOut" = RightParameter Then

                    ' LogOutFlag が True となると、 Log ファイルを生成する。
                    LogOutFlag = True


                ElseIf "/LogDebugOut" = RightParameter Then

                    ' LogDebugOutFlag が True となると、 Debug_Log ファイルを生成する。
                    LogDebugOutFlag = True

                ElseIf "/LogDumpOut" = RightParameter Then

                    ' Enables LogDumpOut for the rest of the run.
                    LogDumpOutFlag = True

                ElseIf RightParameter Like "/DebugOut#" Then

                    ' /DebugOut0 to /DebugOut9 turn on that numbered log, in their exact case.
                    If DebugOutFlag Is Nothing Then LogDebugNumberOutPreParation(CURRENT_PROCEDURE_NAME)
                    ' The # in Like matches one digit, so the last character is the flag index 0
                    ' to 9. The flag array is prepared on first use.
                    DebugOutFlag(CInt(Right(RightParameter, 1))) = True

                ElseIf Left(UCase(RightParameter), 14) = UCase("/CustomColor1=") Then

                    ' 14 is the length of "/CustomColor1=", so everything after the equals sign is
                    ' stored in its original case and saved at once; for example
                    ' "/CustomColor1=FF0000" stores "FF0000".
                    My.Settings.Item("CustomColor1") = Right(RightParameter, Len(RightParameter) - 14)
                    My.Settings.Save()

                ElseIf Left(UCase(RightParameter), 5) = UCase("/CC1=") Then

                    ' 5 is the length of "/CC1=", the short form of the same setting.
                    My.Settings.Item("CustomColor1") = Right(RightParameter, Len(RightParameter) - 5)
                    My.Settings.Save()

                ElseIf Left(UCase(RightParameter), 14) = UCase("/CustomColor2=") Then

                    My.Settings.Item("CustomColor2") = Right(RightParameter, Len(RightParameter) - 14)
                    My.Settings.Save()


                ElseIf Left(UCase(RightParameter), 5) = UCase("/CC2=") Then

                    My.Settings.Item("CustomColor2") = Right(RightParameter, Len(RightParameter) - 5)
                    My.Settings.Save()

                ElseIf Left(UCase(RightParameter), 14) = UCase("/CustomColor3=") Then

                    My.Settings.Item("CustomColor3") = Right(RightParameter, Len(RightParameter) - 14)
                    My.Settings.Save()


                ElseIf Left(UCase(RightParameter), 5) = UCase("/CC3=") Then

                    My.Settings.Item("CustomColor3") = Right(RightParameter, Len(RightParameter) - 5)
                    My.Settings.Save()

                ElseIf Left(UCase(RightParameter), 17) = UCase("/ClipBoardFormat=") Then

                    ' 17 is the length of "/ClipBoardFormat=", so the rest is stored as given.
                    My.Settings.Item("ClipBoardFormat") = Right(RightParameter, Len(RightParameter) - 17)
                    My.Settings.Save()


                Else

                    DialogMessage = "起動パラメータ " & vbCrLf _
                                    & vbCrLf _
                                    & "    '" & RightParameter & "'" & vbCrLf _
                                    & vbCrLf _
                                    & "        が判別できません。" & vbCrLf _
                                    & vbCrLf _
                                    & "無視して続行します。" & vbCrLf _
                                    & vbCrLf _
                                    & HelpMessage
                    ' The argument is ignored after the notice, and processing continues with the
                    ' next one.
                    DialogAnswer = MsgBox(DialogMessage, MsgBoxStyle.Information, DialogTitle)


                End If

                ' Collects each argument after the first, each one followed by a space.
                LeftParameter = LeftParameter & RightParameter & " "

            End If

            CursorCntr = CursorCntr + 1

        Next RightParameter

    End Sub


End Module
