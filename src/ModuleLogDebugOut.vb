''' <summary>
''' Keeps one plain debug log apart from the numbered channels. While LogDebugOutFlag or this
''' module's own DebugOutFlag is set, each call appends a timestamped row to a desktop file that is
''' named on the first enabled call.
''' </summary>
Module ModuleLogDebugOut

    Dim DebugOutPathName = System.Environment.GetFolderPath(Environment.SpecialFolder.DesktopDirectory)
    Dim DebugOutFileName = ""
    Dim DayOfWeek As String = Now.ToString("ddd", System.Globalization.CultureInfo.CreateSpecificCulture("en-US"))
    Dim DebugOutFlag As Boolean = False

    Sub LogDebugOut(ByVal CallModule As String,
                    ByVal DebugOutData As String)

        Dim ModuleName As String
        ModuleName = System.Reflection.MethodInfo.GetCurrentMethod().Name

        If DebugOutFlag Or LogDebugOutFlag Then
            DayOfWeek = Now.ToString("ddd", System.Globalization.CultureInfo.CreateSpecificCulture("en-US"))

            ' The name is fixed once per run, with no daily rollover as in LogDebugNumberOut.
            If DebugOutFileName = "" Then
                DebugOutFileName = ProgramTitle + " " _
                                   + Format(Now, "yyyy_MM_dd") _
                                   + "  " + DayOfWeek _
                                   + "  " + Date.Now.ToString("HH_mm_ss") _
                                   + " DebugOut.txt"
            End If

            Dim WriteStream As New IO.StreamWriter(DebugOutPathName & "\" & DebugOutFileName, True, System.Text.Encoding.GetEncoding("Shift_jis"))

            ' Names of up to 28 characters are padded to exactly 28, while longer ones stay whole
            ' and shift the data column right.
            If Len(CallModule) <= 28 Then
                CallModule = Left(CallModule + Space(28), 28)
            End If

            WriteStream.Write(Format(Now, "yyyy/MM/dd") + "  " _
                              + DayOfWeek + "  " _
                              + Date.Now.ToString("HH:mm:ss.fff") + "  " _
                              + CallModule + "  " _
                              + DebugOutData _
                              + vbCrLf)

            WriteStream.Close()

        End If

    End Sub

End Module
