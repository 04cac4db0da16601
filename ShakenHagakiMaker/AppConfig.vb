''' <summary>
''' Fixed values of the program.
''' </summary>
Public Class AppConfig
    ''' <summary>The key that encrypts the remembered login password in UserLogin.xml.</summary>
    Public Const PswdEncKey_Setting As String = "ShakenHagakiMaker.UserLogin"
End Class
