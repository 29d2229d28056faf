' Turns a path into an indented multi-line listing. The first line holds the root, and each later
' folder goes on its own line, indented by Level * TabSpace + HeadSpace. An empty path asks the
' user: Yes returns an empty string and No ends the program.
Imports System.Reflection

Module FunctionFolderResolution
    Public Function FuncFolderResolution(ByVal CallModule As String, ByVal TargetPathName As String, ByVal HeadTitle As String, ByVal HeadSpace As Integer, ByVal TabSpace As Integer) As String
        Dim ThisModuleName As String = MethodBase.GetCurrentMethod.Name

        If TargetPathName = "" Then
            DialogMessage = "FuncFolderResolution が引数無しで呼び出されました。" & vbCrLf & vbCrLf &
                "呼び出し元モジュール名" & vbCrLf & CallModule & vbCrLf & vbCrLf &
                "無視して継続します。"
            DialogAnswer = MsgBox(DialogMessage, MsgBoxStyle.Critical Or MsgBoxStyle.YesNo Or MsgBoxStyle.Question, DialogTitle)
            If DialogAnswer = vbYes Then
                Return ""
            Else
                End

            End If
        Else
            ' A name without any backslash is returned at once, prefixed by HeadTitle.
            If InStr(TargetPathName, "\") = 0 Then
                Return HeadTitle & TargetPathName
            End If
        End If

        Dim PathName As String = TargetPathName

        Dim ReturnName As String
        Dim Level As Integer = 0

        ' For a UNC path such as "\\srv\share\x", the first line is "\\srv" and PathName keeps
        ' "\share\x" with its leading backslash.
        If Left(PathName, 2) = "\\" And InStr(3, PathName, "\") <> 0 Then
            ReturnName = HeadTitle & Left(PathName, InStr(3, PathName, "\") - 1) & vbCrLf
            PathName = Right(PathName, Len(PathName) - InStr(3, PathName, "\") + 1)
        Else
            If InStr(4, PathName, "\") = 0 Then
                ReturnName = HeadTitle & PathName & vbCrLf
                PathName = ""
            Else
                ' The search starts at 4 to step past a drive prefix. For "C:\A\B", the first line
                ' is "C:\A" and PathName becomes "\B".
                ReturnName = HeadTitle & Left(PathName, InStr(4, PathName, "\") - 1) & vbCrLf
                PathName = Right(PathName, Len(PathName) - InStr(4, PathName, "\") + 1)

            End If
        End If

        ' Each pass moves one segment, with its leading backslash, onto its own line one level
        ' deeper. "\share\x" yields "\share" at level 1 and leaves "\x".
        Do While InStr(2, PathName, "\") <> 0
            Level = Level + 1
            ReturnName = ReturnName & Space(Level * TabSpace + HeadSpace) & Left(PathName, InStr(2, PathName, "\") - 1) & vbCrLf
            PathName = Right(PathName, Len(PathName) - InStr(2, PathName, "\") + 1)

        Loop
        ' The last segment is indented one level deeper than the last line added by the loop.
        Return ReturnName & Space((Level + 1) * TabSpace + HeadSpace) & PathName

    End Function
End Module
