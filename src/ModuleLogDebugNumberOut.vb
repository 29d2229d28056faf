''' <summary>
''' Writes debug lines to up to ten numbered channels, each its own text file under
''' DebugOutPathName. LogDebugNumberOutPreParation sizes and clears the shared arrays; a caller then
''' switches channels on in DebugOutFlag and sends lines through LogDebugNumberOut. When a channel
''' has no file, or its file is missing or not from today, LogDebugNumberOut names a new one, raises
''' HeaderOutFlag and has LogDebugNumberHeader write the opening block before the line itself. The
''' Public arrays, widths and banner strings are shared with ModuleLogDebugNumberHeaderFooter.
''' </summary>
Module ModuleLogDebugNumberOut

    Public DebugOutPathName = System.Environment.GetFolderPath(Environment.SpecialFolder.DesktopDirectory)
    Public DebugOutFileName() As String
    Public DebugOutFlag() As Boolean
    Public HeaderOutFlag() As Boolean
    ''' <summary>
    ''' Passed as StreamWriter's append argument, so True appends to an existing file.
    ''' </summary>
    Public DebugOutOverWriteFlag As Boolean = True
    Public PartitionWidth() As Integer

    ''' <summary>
    ''' Both banner strings are 31 characters long, which is why the header and footer subtract 31
    ''' from PartitionWidth when adding asterisks.
    ''' </summary>
    Public BeginningOfLogData As String = "**********  Beginning Of Log   "
    Public EndOfLogData As String = "**********  End Of Log         "

    ''' <summary>
    ''' LogDebugNumberOut prepares the arrays on its first call. DebugOutFlag can be set only once
    ''' the arrays exist, and calling preparation explicitly first sets this flag, so a later
    ''' LogDebugNumberOut won't clear those settings again.
    ''' </summary>
    Private LogDebugNumberOutReadyFlag As Boolean = False

    Private DayOfWeek As String = Now.ToString("ddd", System.Globalization.CultureInfo.CreateSpecificCulture("en-US"))

    Sub LogDebugNumberOutPreParation(ByVal CallModule As String)

        Dim ModuleName As String
        ModuleName = System.Reflection.MethodInfo.GetCurrentMethod().Name

        ' ReDim(9) gives indexes 0 to 9, one per channel. 132 is the width used until
        ' LogDebugNumberHeader sets the channel's own.
        ReDim DebugOutFileName(9)
        ReDim DebugOutFlag(9)
        ReDim HeaderOutFlag(9)
        ReDim PartitionWidth(9)

        Dim I As Integer = 0
        Do
            DebugOutFileName(I) = ""
            DebugOutFlag(I) = False
            HeaderOutFlag(I) = False
            PartitionWidth(I) = 132
            I = I + 1
        Loop Until I > 9

        LogDebugNumberOutReadyFlag = True

    End Sub

    Sub LogDebugNumberOut(ByVal CallModule As String,
                          ByVal DebugNumber As Integer,
                          ByVal DebugOutData As String)

        Dim ModuleName As String
        ModuleName = System.Reflection.MethodInfo.GetCurrentMethod().Name

        ' When preparation runs here, every channel is left off, so this first line is dropped.
        If Not LogDebugNumberOutReadyFlag Then
            LogDebugNumberOutPreParation(ModuleName)
        End If

        Dim DebugOutFileNameSuffix As String = ""
        Dim DebugOutFileNameMiddle As String = ""
        Dim LenToPartition As Integer = 4 - (Len(CallModule) Mod 4)

        ' A channel whose flag is off is skipped without any file access. DayOfWeek is refreshed
        ' for both the new file name and the row stamp.
        If DebugOutFlag(DebugNumber) Then
            DayOfWeek = Now.ToString("ddd", System.Globalization.CultureInfo.CreateSpecificCulture("en-US"))

            ' A never-used channel has an empty name, so the path is only the folder and
            ' File.Exists returns False. A deleted file, or a name lacking today's yyyy_MM_dd,
            ' also clears the name, which starts a new file each day.
            If Not IO.File.Exists(DebugOutPathName & "\" & DebugOutFileName(DebugNumber)) Then
                DebugOutFileName(DebugNumber) = ""
            ElseIf InStr(DebugOutFileName(DebugNumber), Format(Now, "yyyy_MM_dd")) = 0 Then
                DebugOutFileName(DebugNumber) = ""
            End If
            If DebugOutFileName(DebugNumber) = "" Then

                ' Channels 0 to 8 get a leading mark, the digit in full-width form and a
                ' descriptive tail; channel 9 gets neither. For channel 3 the parts are ■３,
                ' ProgramTitle, date, weekday, HH_mm_ss, then "DebugOut_3
                ' TitleBar_DateUpdate.txt".
                Select Case DebugNumber
                    Case 0
                        DebugOutFileNameSuffix = "■" + StrConv(DebugNumber, VbStrConv.Wide) + " "
                        DebugOutFileNameMiddle = " Environment_Setting"
                    Case 1
                        DebugOutFileNameSuffix = "■" + StrConv(DebugNumber, VbStrConv.Wide) + " "
                        DebugOutFileNameMiddle = " 1Sec_Interval"
                    Case 2
                        DebugOutFileNameSuffix = "■" + StrConv(DebugNumber, VbStrConv.Wide) + " "
                        DebugOutFileNameMiddle = " Warning_Temp"
                    Case 3
                        DebugOutFileNameSuffix = "■" + StrConv(DebugNumber, VbStrConv.Wide) + " "
                        DebugOutFileNameMiddle = " TitleBar_DateUpdate"
                    Case 4
                        DebugOutFileNameSuffix = "■" + StrConv(DebugNumber, VbStrConv.Wide) + " "
                        DebugOutFileNameMiddle = " BottonClose"
                    Case 5
                        DebugOutFileNameSuffix = "■" + StrConv(DebugNumber, VbStrConv.Wide) + " "
                        DebugOutFileNameMiddle = " ImageSave_PopupSound"
                    Case 6
                        DebugOutFileNameSuffix = "■" + StrConv(DebugNumber, VbStrConv.Wide) + " "
                        DebugOutFileNameMiddle = " PopupSoundRinging"
                    Case 7
                        DebugOutFileNameSuffix = "■" + StrConv(DebugNumber, VbStrConv.Wide) + " "
                        DebugOutFileNameMiddle = " LabelCaptureMark_Left"
                    Case 8
                        DebugOutFileNameSuffix = "■" + StrConv(DebugNumber, VbStrConv.Wide) + " "
                        DebugOutFileNameMiddle = " Popup_Save_Sound"
                    Case 9
                        DebugOutFileNameSuffix = ""
                        DebugOutFileNameMiddle = ""
                    Case Else
                        LogErrorOut(ModuleName, "DDebugNumbe = " + DebugNumber.ToString + "  Value out of range.")
                End Select

                DebugOutFileName(DebugNumber) = DebugOutFileNameSuffix _
                                                + ProgramTitle + " " _
                                                + Format(Now, "yyyy_MM_dd") _
                                                + "  " + DayOfWeek _
                                                + "  " + Date.Now.ToString("HH_mm_ss") _
                                                + " DebugOut_" + DebugNumber.ToString _
                                                + DebugOutFileNameMiddle _
                                                + ".txt"


                HeaderOutFlag(DebugNumber) = True

            End If
            If DebugOutFileName(DebugNumber) = "" Then
                LogErrorOut(ModuleName, "DebugOutFileName(" + DebugNumber.ToString + ")  Failed to generate file name.")
            End If

            ' The flag is cleared before the call. The header writes through
            ' LogDebugNumberHeaderFooterOut, not back into this method, and "0.04" is the only
            ' version it accepts.
            If HeaderOutFlag(DebugNumber) Then
                HeaderOutFlag(DebugNumber) = False
                LogDebugNumberHeader(ModuleName, DebugNumber, "0.04")
            End If

            Dim WriteStream As New IO.StreamWriter(DebugOutPathName & "\" _
                                                   & DebugOutFileName(DebugNumber), DebugOutOverWriteFlag _
                                                   , System.Text.Encoding.GetEncoding("Shift_jis"))

            ' Same row rules as LogDebugNumberHeaderFooterOut, except that here the End Of Log
            ' banners from LogDebugNumberFooter are the ones written bare.
            If DebugOutData = "" Then
                WriteStream.Write(vbCrLf)
            ElseIf InStr(DebugOutData, EndOfLogData) Then
                WriteStream.Write(DebugOutData + vbCrLf)
            ElseIf DebugOutData = FuncCharacterRepeat(ModuleName, Left(DebugOutData, 1), Len(DebugOutData)) Then
                WriteStream.Write(DebugOutData + vbCrLf)
            Else

                WriteStream.Write(Format(Now, "yyyy/MM/dd") + "  " _
                                  + DayOfWeek + "  " _
                                  + Date.Now.ToString("HH:mm:ss.fff") + "  " _
                                  + CallModule + Space(LenToPartition) + "  " _
                                  + DebugOutData _
                                  + vbCrLf)

            End If

            WriteStream.Close()

        End If

    End Sub

End Module
