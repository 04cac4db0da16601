' Remembers the login mail address and password in a lazily created shared instance saved as
' UserLogin.xml in the version-independent user data folder. Save opens the file with
' FileMode.Create, so an existing file is overwritten. Load keeps the current instance when the
' file is missing or its XML cannot be deserialized. LoginPassword holds the encrypted text that
' is serialized. LoginPasswordCryptography gives the plain-text view, encrypting on set and
' decrypting on get with the key from AppConfig, and is not serialized.
Namespace Setting
<Serializable()> _
Public Class UserLogin
    Private Shared _Instance As UserLogin

    Private Shared ReadOnly XMLPATH As String = IO.Path.Combine(IO.Path.GetDirectoryName(Application.UserAppDataPath), "UserLogin.xml")

    Public Shared ReadOnly Property Instance() As UserLogin
        Get
            If _Instance Is Nothing Then
                _Instance = New UserLogin
            End If

            Return _Instance
        End Get
    End Property

    ''' <summary>
    ''' XMLファイルに保存します
    ''' </summary>
    ''' <remarks></remarks>
    Public Shared Sub Save()
        'XMLファイルの書き込み
        Using stream As New IO.FileStream(XMLPATH, IO.FileMode.Create, IO.FileAccess.Write)
            'シリアル化し、XMLファイルに保存する
            Dim xsl As New Xml.Serialization.XmlSerializer(GetType(UserLogin))
            ' Serializing Instance creates an empty UserLogin if none exists, so Save always
            ' writes a file.
            xsl.Serialize(stream, Instance)

            stream.Close()
        End Using
    End Sub

    Public Shared Sub Load()
        '設定ファイルが無ければ処理終了
        If Not IO.File.Exists(XMLPATH) Then
            Return
        End If

        Using stream As New IO.FileStream(XMLPATH, IO.FileMode.Open, IO.FileAccess.Read)
            Try
                'シリアル化されたユーザー情報読み込み
                Dim xsl As New Xml.Serialization.XmlSerializer(GetType(UserLogin))

                'デシリアライズし、読み込む
                ' Only InvalidOperationException, the serializer's error for bad XML, is caught,
                ' and other exceptions reach the caller. On failure the previous Instance stays.
                'ユーザの内容を反映
                _Instance = CType(xsl.Deserialize(stream), UserLogin)

            Catch ex As InvalidOperationException
                'エラーが起こった場合ログイン情報は記憶しない

            Finally
                stream.Close()
            End Try
        End Using
    End Sub

    ''' <summary>
    ''' The private constructor keeps creation inside Instance and Load.
    ''' </summary>
    Private Sub New()

    End Sub

    Private _LoginMailAddress As String
    Public Property LoginMailAddress() As String
        Get
            Return _LoginMailAddress
        End Get
        Set(ByVal value As String)
            _LoginMailAddress = value
        End Set
    End Property

    ''' <summary>
    ''' Holds the encrypted form. Assign it directly only with text that is already encrypted; plain
    ''' text goes through LoginPasswordCryptography.
    ''' </summary>
    Private _LoginPassword As String
    Public Property LoginPassword() As String
        Get
            Return _LoginPassword
        End Get
        Set(ByVal value As String)
            _LoginPassword = value
        End Set
    End Property


    ''' <summary>
    ''' LoginPasswordをバイナリデータから復号化/暗号化したものを返す
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    <Xml.Serialization.XmlIgnore()> _
    Public Property LoginPasswordCryptography() As String
        Get
            Dim ret As String = String.Empty

            Try
                ' Any decryption failure is caught and yields an empty string, for example when
                ' the stored value cannot be decrypted with the current key.
                ret = LibCommon.Tool.Cryptography.Decrypt(Me._LoginPassword, AppConfig.PswdEncKey_Setting)
            Catch ex As Exception

            End Try
            Return ret
        End Get
        Set(ByVal value As String)
            ' Every assignment replaces the stored value with a freshly encrypted one; Save must
            ' still be called to persist it.
            Me._LoginPassword = LibCommon.Tool.Cryptography.Encrypt(value, AppConfig.PswdEncKey_Setting)
        End Set
    End Property
End Class
End Namespace
