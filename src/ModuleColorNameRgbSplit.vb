' Converts a color name or HTML code to RGB and stores the results in shared module fields:
' HtmlColor as "#RRGGBB", the three component integers, and RgbColor as a padded triple. An empty
' name, or a name that ColorTranslator cannot read, shows a message and closes FormMain.
Imports System.Drawing

Module ModuleColorNameRgbSplit

    Public Sub ColorNameRgbSplit(ByVal CallModule As String, ByVal SourceColorName As String, ByVal ButtonNumber As Integer)
        Dim ThisModuleName As String = System.Reflection.MethodBase.GetCurrentMethod.Name

        If SourceColorName = "" Then
            DialogMessage = "モジュール " & ThisModuleName & vbCrLf & vbCrLf & "引数の 色名 が空白です。" & vbCrLf & vbCrLf & "    SourceColorName '" & SourceColorName & "'" & vbCrLf & vbCrLf & "終了します。"
            DialogAnswer = MsgBox(DialogMessage, MsgBoxStyle.Exclamation, DialogTitle)
            FormMain.Close()
            Exit Sub

        End If

        ' The outputs are reset before conversion, so a failed conversion leaves empty or zero
        ' values instead of the previous color.
        HtmlColor = ""
        RgbColor = ""

        ColorStructRed = 0
        ColorStructGreen = 0
        ColorStructBlue = 0


        Try
            ColorStruct = ColorTranslator.FromHtml(SourceColorName)

            ' For example, "Red" gives R=255, G=0, B=0 and "#FF0000".
            HtmlColor = String.Format("#{0:X2}{1:X2}{2:X2}", ColorStruct.R, ColorStruct.G, ColorStruct.B)
            ColorStructRed = ColorStruct.R
            ColorStructGreen = ColorStruct.G
            ColorStructBlue = ColorStruct.B

            ' Right("  " & n, 3) pads each component to width 3, so Red becomes "255,  0,  0".
            RgbColor = Right("  " & ColorStructRed, 3) & "," & Right("  " & ColorStructGreen, 3) & "," & Right("  " & ColorStructBlue, 3)

        Catch ex As System.Exception
            ' ButtonNumber is included so the message shows which button supplied the bad name.
            DialogMessage = "ModuleName = " & ThisModuleName & vbCrLf & vbCrLf & "      ButtonNo, = " & ButtonNumber.ToString & vbCrLf & vbCrLf & "    ColorName = '" & SourceColorName & "'" & vbCrLf & vbCrLf & ex.Message
            DialogAnswer = MsgBox(DialogMessage, MsgBoxStyle.Exclamation, DialogTitle)
            FormMain.Close()

        End Try

    End Sub


End Module
