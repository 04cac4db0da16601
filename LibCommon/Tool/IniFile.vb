Imports System.IO

Namespace Tool
Public Class IniFile
    ''' <summary>
    ''' Reads "key=value" lines. Keys are kept as written, brackets included ("[UseCustom]").
    ''' Blank lines and lines starting with ; are skipped. A missing file throws.
    ''' </summary>
    Public Shared Function LoadIni(path As String, enc As Text.Encoding) As Dictionary(Of String, String)
        Dim ret As New Dictionary(Of String, String)
        For Each line As String In File.ReadAllLines(path, enc)
            Dim pos As Integer = line.IndexOf("="c)
            If line.Trim.StartsWith(";") OrElse pos < 0 Then Continue For
            ret(line.Substring(0, pos).Trim) = line.Substring(pos + 1).Trim
        Next
        Return ret
    End Function
End Class
End Namespace
