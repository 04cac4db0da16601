Imports System.Text.RegularExpressions

Namespace Tool
Public Class Character
    ''' <summary>
    ''' The length in Shift-JIS bytes: half-width characters count 1, full-width 2.
    ''' </summary>
    Public Shared Function GetBytes(value As String) As Integer
        If value Is Nothing Then Return 0
        Return Constant.Enc.ShiftJis.GetByteCount(value)
    End Function

    Public Shared Function IsMatchRegexPattern(value As String, pattern As String) As Boolean
        Return Regex.IsMatch(If(value, String.Empty), pattern)
    End Function
End Class
End Namespace
