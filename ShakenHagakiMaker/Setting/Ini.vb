' Reads the program's ini file, named after the product and kept in the startup folder, into one
' shared instance that holds two settings. Load must run before Instance is used, because Instance
' never creates an object and returns Nothing until then. The file is parsed as Shift-JIS, and
' each required key that is missing raises a FormatException that names the file and the key.
Namespace Setting
Public Class Ini
    Private Shared ReadOnly IniFileName As String = System.Windows.Forms.Application.ProductName & ".ini"

    Private Shared ReadOnly IniFilePath As String = System.IO.Path.Combine(System.Windows.Forms.Application.StartupPath, IniFileName)
    Private Shared _Instance As Ini

    Public Shared ReadOnly Property Instance() As Ini
        Get
            Return _Instance
        End Get
    End Property

    Public Shared Sub Load()
        Dim KeyValue As Dictionary(Of String, String)
        Dim key As String


        '設定ファイルの読込み (フォルダにおいていないとエラー)
        KeyValue = LibCommon.Tool.IniFile.LoadIni(IniFilePath, LibCommon.Constant.Enc.ShiftJis)

        ' The new instance is published before the keys are checked, so a FormatException leaves a
        ' partly filled Instance in place.
        _Instance = New Ini
        '[UseCustom]取得
        key = "[UseCustom]"
        ' Keys are looked up with their brackets, the same form LoadIni uses as dictionary keys.
        If Not (KeyValue.ContainsKey(key)) Then
            Throw New FormatException(String.Format("{0}ファイルに{1}が設定されていません。", IniFileName, key))
        Else
            ' Only the exact text "1" turns the option on; "0", "true" or an empty value all give
            ' False.
            If KeyValue.Item(key) = "1" Then
                _Instance._UseCustom = True

            Else
                _Instance._UseCustom = False
            End If
        End If

        key = "[CustomLibraryName]"
        If Not (KeyValue.ContainsKey(key)) Then
            Throw New FormatException(String.Format("{0}ファイルに{1}が設定されていません。", IniFileName, key))
        Else
            _Instance._CustomLibraryName = KeyValue.Item(key)
        End If

    End Sub

    ''' <summary>
    ''' The private constructor means Load is the only place an instance is created.
    ''' </summary>
    Private Sub New()

    End Sub

    Private _UseCustom As Boolean
    Public ReadOnly Property UseCustom() As Boolean
        Get
            Return Me._UseCustom
        End Get
    End Property

    Private _CustomLibraryName As String
    Public ReadOnly Property CustomLibraryName() As String
        Get
            Return Me._CustomLibraryName
        End Get
    End Property
End Class
End Namespace
