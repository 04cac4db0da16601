' Keeps one shared table of switch-over message data for the whole process and stores it as
' KirikaeMessageData.xml. Initialize seeds that file by copying the same-named file from the
' program folder when no file exists yet. Load replaces the table with a new one and fills it from
' the file if the file is present. Save writes the current table back. Save uses the field
' directly, so Load or the Instance getter must have run first.
Imports System.IO
Imports LibCommon

''' <summary>
''' 切替文書のデータクラス
''' </summary>
''' <remarks></remarks>
Public Class KirikaeMessage
    Private Const FILENAME As String = "KirikaeMessageData.xml"
    ''' <summary>
    ''' GetDirectoryName drops the last segment of UserAppDataPath, which is the version folder, so
    ''' every version of the program reads and writes the same file.
    ''' </summary>
    Public Shared ReadOnly XMLPATH As String = Path.Combine(Path.GetDirectoryName(Application.UserAppDataPath), FILENAME)

    ''' <summary>実行時の文書データ</summary>
    ''' <remarks></remarks>
    Private Shared _Instance As DsKirikaeMessage.KirikaeMessageDataTable
    Public Shared Property Instance() As DsKirikaeMessage.KirikaeMessageDataTable
        Get
            If _Instance Is Nothing Then
                _Instance = New DsKirikaeMessage.KirikaeMessageDataTable
            End If
            Return _Instance
        End Get
        Set(ByVal value As DsKirikaeMessage.KirikaeMessageDataTable)
            _Instance = value
        End Set
    End Property


    Public Event CreateReportDataEvent(ByVal current As Integer, ByVal total As Integer)

    ''' <summary>
    ''' 初期データをコピーします
    ''' </summary>
    ''' <remarks></remarks>
    Public Shared Sub Initialize()
        If Not File.Exists(XMLPATH) Then
            Dim fromfile As String = Path.Combine(My.Application.Info.DirectoryPath, FILENAME)
            File.Copy(fromfile, XMLPATH)
        End If
    End Sub

    Public Shared Sub Save()
        _Instance.WriteXml(XMLPATH)
    End Sub

    ''' <summary>
    ''' XMLファイルを読み込みます
    ''' </summary>
    ''' <remarks></remarks>
    Public Shared Sub Load()
        ' A fresh table is created even when the file is absent, so after Load the old rows are
        ' always gone and the table may be empty.
        _Instance = New DsKirikaeMessage.KirikaeMessageDataTable

        If File.Exists(XMLPATH) Then
            _Instance.ReadXml(XMLPATH)
        End If
    End Sub

End Class
