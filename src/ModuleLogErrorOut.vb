''' <summary>
''' Appends timestamped error lines to a Shift_JIS text file on the desktop on every call, with no
''' enabling flag. The file name is built once from the dialog title prefix, program title, this
''' method's name, computer, user and the start date, weekday and time, and is then kept in module
''' state. The first write of the process adds a header of DialogTitle and a blank line. Any failure
''' to write shows a message box and ends the program.
''' </summary>
Module ModuleLogErrorOut

    ' 右辺は ToString("ddd") のみでは, コントロールパネル 日付と時刻 の設定が日本語である場合、 DayOfWeek が 月火水木金土日 とされる。
    ' 以上の理由により, ToString("ddd") ではなく、ToString("ddd", System.Globalization.CultureInfo.CreateSpecificCulture("en-US")) 形式で記述する必要がある。
    Private DayOfWeek As String = Now.ToString("ddd", System.Globalization.CultureInfo.CreateSpecificCulture("en-US"))

    Private LogErrorOutPathName As String = Environment.GetFolderPath(Environment.SpecialFolder.DesktopDirectory)
    Private LogErrorOutFileName As String = ""
    ''' <summary>
    ''' Set on the first open so the header is written once per process.
    ''' </summary>
    Private HeaderOutFlag As Boolean = False

    Public Sub LogErrorOut(
                CallModule As String,
                LogErrorOutData As String)

        Dim CURRENT_PROCEDURE_NAME As String = System.Reflection.MethodBase.GetCurrentMethod.Name


        ' ================================================================================
        ' 処理内容  Error_Log ファイルヘの書き込み処理
        '
        ' Error_Log 出力ファイルの最初の書き込み時に Header の書き込みを行う
        '                 最初の書き込みが完了した時点で　ヘッダー 書き込み完了とする
        '
        ' ================================================================================

        If LogErrorOutFileName = "" Then

            ' The weekday comes from the module field, fixed when the module was initialized.
            LogErrorOutFileName = DialogTitlePrefix & ProgramTitle _
                            & " " & CURRENT_PROCEDURE_NAME _
                            & " " & ComputerName _
                            & " " & UserName _
                            & " " & Format(Now, "yyyy_MM_dd") _
                            & " " & DayOfWeek _
                            & " " & Format(Now, "HH_mm_ss") & ".txt"
        End If

        Try
            Dim hLogErrorOutFile As System.IO.StreamWriter      'StreamWriter = Log Error Out File Handle

            hLogErrorOutFile = New System.IO.StreamWriter(LogErrorOutPathName & "\" & LogErrorOutFileName, True, System.Text.Encoding.GetEncoding("Shift_JIS"))


            If HeaderOutFlag = False Then

                HeaderOutFlag = True
                hLogErrorOutFile.Write(DialogTitle & vbCrLf)
                hLogErrorOutFile.Write(vbCrLf)

            End If


            ' Lines starting with six hyphens are written as they are, as separators without a
            ' timestamp.
            If Left(LogErrorOutData, 6) = "------" Then

                hLogErrorOutFile.Write(LogErrorOutData & vbCrLf)

            Else

                hLogErrorOutFile.Write(Format(Now, "yyyy/MM/dd") & "  " &
                          DateTime.Now.ToString("HH:mm:ss.fff") & "  " &
                          LogErrorOutData & vbCrLf)

            End If

            hLogErrorOutFile.Close()

        Catch ex As Exception
            ' Any open or write failure is reported, and then End stops the whole program.
            DialogMessage = " ■ ModuleName = " & CURRENT_PROCEDURE_NAME & " LineNumber = 59" & vbCrLf _
                            & ex.Message
            DialogAnswer = MsgBox(DialogMessage, MsgBoxStyle.Exclamation, DialogTitle)
            End
        End Try

    End Sub


End Module
