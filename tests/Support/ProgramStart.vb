Imports ShakenHagakiMaker

''' <summary>
''' Reads the settings as Main does before the login, once for the whole run.
''' </summary>
Friend Class ProgramStart
    Private Shared _IsRun As Boolean

    Public Shared Sub Run()
        If _IsRun Then Return
        _IsRun = True
        Setting.Ini.Load()
        Setting.UserLogin.Load()
        Setting.User.Load()
        KirikaeMessage.Initialize()
        KirikaeMessage.Load()
    End Sub
End Class
