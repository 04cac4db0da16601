' Bundles a User and a KirikaeMessage table into one object so they can be written to, or read
' from, a single XML settings file at a path the caller chooses. Save serializes the whole
' instance as UTF-8 with XmlSerializer. Load returns a new instance built from the file and leaves
' it to the caller to apply it. Any User member marked XmlIgnore is not carried in the file.
Imports System.Xml
Imports System.IO
Imports System.Xml.Serialization
Imports LibCommon
Imports LibReport

Namespace Setting
Public Class SettingFileIo

    ''' <summary>
    ''' Serialized as a nested element, so only the User members that are not XmlIgnore reach the
    ''' file.
    ''' </summary>
    Property user As User

    Private _tblKirikaeMessage As DsKirikaeMessage.KirikaeMessageDataTable
    Public Property KirikaeMessage() As DsKirikaeMessage.KirikaeMessageDataTable
        Get
            Return _tblKirikaeMessage
        End Get
        Set(ByVal value As DsKirikaeMessage.KirikaeMessageDataTable)
            _tblKirikaeMessage = value
        End Set
    End Property


#Region "Save"
    Public Sub Save(ByVal path As String)
        'XMLファイルの書き込み
        Using xtw As New XmlTextWriter(path, Constant.Enc.UTF8)
            Try
                Dim xsl As New XmlSerializer(GetType(SettingFileIo))

                'シリアル化し、XMLファイルに保存する
                xsl.Serialize(xtw, Me)
            Finally
                xtw.Close()
            End Try
        End Using
    End Sub
#End Region

#Region "Load"
    ''' <summary>
    ''' 設定を読む
    ''' </summary>
    ''' <param name="path"></param>
    ''' <remarks></remarks>
    Public Shared Function Load(ByVal path As String) As SettingFileIo
        Using xtr As New XmlTextReader(path)
            Try
                ' With no resolver, the reader does not fetch external DTDs or entities that the
                ' file refers to.
                xtr.XmlResolver = Nothing
                'シリアル化されたユーザー情報読み込み
                Dim xsl As New XmlSerializer(GetType(SettingFileIo))

                'デシリアライズし、読み込む
                ' Malformed or mismatched XML raises InvalidOperationException, which is left to
                ' the caller.
                'ユーザの内容を反映
                Return CType(xsl.Deserialize(xtr), SettingFileIo)
            Finally
                xtr.Close()
            End Try
        End Using

    End Function

#End Region

End Class
End Namespace
