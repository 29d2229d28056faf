' Returns the line number of the calling statement, which the CallerLineNumber attribute supplies
' when the argument is omitted.
Imports System.Reflection
Imports System.Runtime.CompilerServices

Module FunctionCurrentLineNumberGet

    Public Function FuncCurrentLineNumberGet(<CallerLineNumber> Optional CallerLineNumber As Integer = 0) As Integer
        Dim thisModuleName As String = MethodBase.GetCurrentMethod().Name

        Return CallerLineNumber

    End Function

End Module
