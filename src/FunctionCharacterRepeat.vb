' Builds a string of RepeatCount copies of the first character of RepeatCharacter. CallModule is
' not used.
Imports System.Reflection

Module FunctionCharacterRepeat

    Public Function FuncCharacterRepeat(ByVal CallModule As String, ByVal RepeatCharacter As String, ByVal RepeatCount As Integer) As String
        Dim ThisModuleName As String = MethodBase.GetCurrentMethod.Name

        Return New String(CType(RepeatCharacter, Char), RepeatCount)

    End Function
End Module
