''' <summary>
''' Appends timestamped lines to a Shift_JIS text file on the desktop while LogOutFlag is set. The
''' file is named once on the first enabled call, and is opened, written and closed on each call.
''' </summary>
Module ModuleLogOut

    Private LogOutPathName As String = Environment.GetFolderPath(Environment.SpecialFolder.DesktopDirectory)
    Private LogOutFileName As String = ""
    Private DayOfWeek As String = Now.ToString("ddd", System.Globalization.CultureInfo.CreateSpecificCulture("en-US"))

    Public Sub LogOut(CallModule As String, LogData As String)

        Dim CURRENT_PROCEDURE_NAME As String = System.Reflection.MethodBase.GetCurrentMethod.Name

        ' ================================================================================
        ' /LogOut を起動パラメータで指定されたとき フラグ LogOutFlag が True となっている
        ' ================================================================================
        If LogOutFlag Then
            ' Refreshed on every call so each line, and the file name on the first call, carry the
            ' current weekday in English.
            DayOfWeek = Now.ToString("ddd", System.Globalization.CultureInfo.CreateSpecificCulture("en-US"))

            If LogOutFileName = "" Then

                LogOutFileName = ProgramTitle _
                                & " " & Format(Now, "yyyy_MM_dd") _
                                & "  " & DayOfWeek _
                                & "  " & DateTime.Now.ToString("HH_mm_ss") _
                                & " LogOut.txt"
            End If

            Dim hLogOutFile As System.IO.StreamWriter      'StreamWriter = Log Out File Handle

            hLogOutFile = New System.IO.StreamWriter(LogOutPathName & "\" & LogOutFileName, True, System.Text.Encoding.GetEncoding("Shift_JIS"))

            ' Each line reads date, weekday and time to milliseconds, separated by two spaces,
            ' then the caller's text.
            hLogOutFile.Write(Format(Now, "yyyy/MM/dd") & "  " & DayOfWeek & "  " &
                              DateTime.Now.ToString("HH:mm:ss.fff") & "  " &
                              LogData & vbCrLf)

            hLogOutFile.Close()

        End If

    End Sub


End Module
