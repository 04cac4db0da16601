Imports System.IO
Imports System.Text

Namespace Tool
Public Class CsvFile
    ''' <summary>
    ''' Reads a separated text file into a table of String columns. With isHeader the first line
    ''' names the columns; else they are Column1, Column2, ... Fields may be quoted with ", and
    ''' "" inside quotes stands for one quote. Short lines leave their last columns empty.
    ''' A read error surfaces as IOException.
    ''' </summary>
    Public Shared Function ReadToDataTable(path As String, enc As Encoding, separator As Char, isHeader As Boolean, tableName As String) As DataTable
        Dim table As New DataTable(tableName)
        Using reader As New StreamReader(path, enc)
            Dim fields As List(Of String) = ReadFields(reader, separator)
            If isHeader AndAlso fields IsNot Nothing Then
                For Each name As String In fields
                    table.Columns.Add(name)
                Next
                fields = ReadFields(reader, separator)
            End If
            Do While fields IsNot Nothing
                For i As Integer = table.Columns.Count To fields.Count - 1
                    table.Columns.Add("Column" & (i + 1))
                Next
                table.Rows.Add(fields.ToArray)
                fields = ReadFields(reader, separator)
            Loop
        End Using
        Return table
    End Function

    ''' <summary>The fields of the next record, or Nothing at the end of the file.</summary>
    Private Shared Function ReadFields(reader As StreamReader, separator As Char) As List(Of String)
        If reader.Peek < 0 Then Return Nothing
        Dim fields As New List(Of String)
        Dim field As New StringBuilder
        Dim inQuotes As Boolean = False
        Do
            Dim c As Integer = reader.Read
            If c < 0 Then Exit Do
            Dim ch As Char = ChrW(c)
            If inQuotes Then
                If ch = """"c Then
                    If reader.Peek = AscW(""""c) Then
                        field.Append(ChrW(reader.Read))
                    Else
                        inQuotes = False
                    End If
                Else
                    field.Append(ch)
                End If
            ElseIf ch = """"c AndAlso field.Length = 0 Then
                inQuotes = True
            ElseIf ch = separator Then
                fields.Add(field.ToString)
                field.Clear()
            ElseIf ch = vbCr Then
                If reader.Peek = AscW(vbLf) Then reader.Read()
                Exit Do
            ElseIf ch = vbLf Then
                Exit Do
            Else
                field.Append(ch)
            End If
        Loop
        fields.Add(field.ToString)
        Return fields
    End Function
End Class
End Namespace
