''' <summary>
''' Appends timestamped lines to a Shift_JIS text file on the desktop, but only while LogDumpOutFlag
''' is set. The first enabled call builds the file name from program title, computer, user, date,
''' weekday and time, and writes a header block. Later calls reuse the name held in module state.
''' Every call reopens the file in append mode, writes one line and closes it, so the file is
''' complete after each call. A line containing "■" renames the file once with a "■" prefix, and
''' later writes go to the renamed file.
''' </summary>
Module ModuleLogDumpOut


    ''' <summary>
    ''' Target folder for the dump file; the file name is appended after a backslash.
    ''' </summary>
    Private LogDumpOutPathName As String = Environment.GetFolderPath(Environment.SpecialFolder.DesktopDirectory)
    ''' <summary>
    ''' Empty until the first enabled call; once set it stays fixed for the rest of the process, so
    ''' all lines land in one file.
    ''' </summary>
    Private LogDumpOutFileName As String = ""
    ''' <summary>
    ''' Becomes "■" after the rename, and is then prepended to every path this module opens for data
    ''' lines.
    ''' </summary>
    Private PrefixFileName As String = ""

    ''' <summary>
    ''' Passed as the StreamWriter append argument, so each reopen adds to the end instead of
    ''' replacing the file.
    ''' </summary>
    Private Const AppendFlag As Boolean = True
    Private Const OverWriteFlag As Boolean = False


    Public Sub LogDumpOut(CallModule As String, LogDumpData As String)

        ' ================================================================================
        'var0001  2015/02/06
        ' ちょっとした Dump Out ファイルを作成したいときに用いる
        ' ファイル出力先は DeskTopDirecory とした
        ' ================================================================================


        ' ================================================================================
        ' LogDumpOut 出力ファイルの最初の書き込み時に Header の書き込みを行う
        ' ================================================================================

        Dim CURRENT_PROCEDURE_NAME As String = System.Reflection.MethodBase.GetCurrentMethod.Name


        ' ================================================================================
        ' /LogDumpOut を起動パラメータで指定されたとき フラグ LogDumpOutFlag が True となっている
        ' ================================================================================
        If LogDumpOutFlag Then

            Dim hLogDumpOutFile As System.IO.StreamWriter      'StreamWriter = Log Dump Out File Handle

            ' True only on the first enabled call, since the file name is set inside this block
            ' and never cleared.
            If LogDumpOutPathName = "" Or LogDumpOutFileName = "" Then

                ' ================================================================================
                ' 実行ファイル名称に日付時刻を付加した ダンプ 出力先ファイルを生成
                ' ================================================================================

                LogDumpOutFileName = ProgramTitle _
                                    & " " & ComputerName _
                                    & " " & UserName _
                                    & " " & Format(Now, "yyyy_MM_dd") _
                                    & " " & DayOfWeek _
                                    & " " & Format(Now, "HH_mm_ss") _
                                    & ".txt"

                ' The header is written without PrefixFileName, which is still empty here because
                ' the rename can only happen after this block has run.
                hLogDumpOutFile = New System.IO.StreamWriter(LogDumpOutPathName & "\" & LogDumpOutFileName, AppendFlag, System.Text.Encoding.GetEncoding("Shift_JIS"))

                ' ================================================================================
                ' LogDumpOutファイルの ヘッダー部 の書き込み
                ' ================================================================================
                Dim ExecutePathName As String = Windows.Forms.Application.ExecutablePath
                Dim ExePath As String = ""
                Dim ExeFile As String = ""

                ' Splits at the last separator. For example, "C:\Tools\App.exe" gives
                ' "C:\Tools" with no trailing separator, and "App.exe".
                ExePath = Left(ExecutePathName, InStrRev(ExecutePathName, IO.Path.DirectorySeparatorChar) - 1)
                ExeFile = Right(ExecutePathName, Len(ExecutePathName) - InStrRev(ExecutePathName, IO.Path.DirectorySeparatorChar))

                ' Labels are padded to 14 characters plus two spaces, and the start rule uses runs
                ' of 14 and 12, matching the "yyyy/MM/dd ddd" field and the "HH:mm:ss.fff" field
                ' of the data lines.
                hLogDumpOutFile.Write("--------------  ----------------------------------------------------------------" & vbCrLf)
                hLogDumpOutFile.Write("   LogPathName  " & FuncFolderResolution(CURRENT_PROCEDURE_NAME, LogDumpOutPathName, "", 18, 2) & vbCrLf)
                hLogDumpOutFile.Write("   LogFileName  " & LogDumpOutFileName & vbCrLf)
                hLogDumpOutFile.Write("   ExePathName  " & FuncFolderResolution(CURRENT_PROCEDURE_NAME, ExePath, "", 18, 2) & vbCrLf)
                hLogDumpOutFile.Write("   ExeFileName  " & ExeFile & vbCrLf)

                hLogDumpOutFile.Write("ProgramVersion  " & ProgramVersion & vbCrLf)
                hLogDumpOutFile.Write("  ComputerName  " & ComputerName & vbCrLf)
                hLogDumpOutFile.Write("      UserName  " & UserName & vbCrLf)

                hLogDumpOutFile.Write("==============  ============  ================================ Start Of Log ====" & vbCrLf)

                ' Closed here because the file is reopened below for the data line.
                hLogDumpOutFile.Close()

            End If

            hLogDumpOutFile = New System.IO.StreamWriter(LogDumpOutPathName & "\" & PrefixFileName & LogDumpOutFileName, AppendFlag, System.Text.Encoding.GetEncoding("Shift_JIS"))


            ' Exact, case-sensitive match; this text writes the closing rule instead of a
            ' timestamped line.
            If LogDumpData = "End Of Log" Then
                hLogDumpOutFile.Write("==============  ============  ================================== End Of Log ====" & vbCrLf)
            Else

                hLogDumpOutFile.Write(Format(Now, "yyyy/MM/dd") & " " & Now.ToString("ddd", System.Globalization.CultureInfo.CreateSpecificCulture("en-US")) & "  " &
                                    DateTime.Now.ToString("HH:mm:ss.fff") & "  " &
                                    LogDumpData & vbCrLf)
            End If

            hLogDumpOutFile.Close()

            ' Runs once, because the "■" prefix then makes this test false. The writer is already
            ' closed, so the file can be renamed; RenameFile takes only the new name, keeping the
            ' desktop folder.
            If InStr(LogDumpData, "■") <> 0 And PrefixFileName = "" Then

                PrefixFileName = "■"
                My.Computer.FileSystem.RenameFile(LogDumpOutPathName & "\" & LogDumpOutFileName, PrefixFileName & LogDumpOutFileName)

            End If

        End If

    End Sub


End Module
