' Application entry point. It permits a single running instance, installs a handler for UI-thread
' exceptions, loads the stored settings, shows the login form, and then runs the menu form until
' it closes.
Option Explicit On
Option Strict On

Imports System.Threading
Imports LibCommon

Public Class Main
    <STAThread()> _
    Public Shared Sub Main(ByVal args As String())
#Region "起動トラブル"

        Dim isCreatedNew As Boolean
        ' The mutex is named after the product and owned from creation. If isCreatedNew comes back
        ' False, another process already holds it, so this launch shows an error and exits.
        Dim mutex As New System.Threading.Mutex(True, Application.ProductName, isCreatedNew)
        If Not isCreatedNew Then
            MsgBox.ShowErr("多重起動はできません。")
            Exit Sub
        End If

#End Region

        AddHandler Application.ThreadException, New Threading.ThreadExceptionEventHandler(AddressOf Application_ThreadException)

        'Visual Styles を有効にする
        Application.EnableVisualStyles()

        ' 設定ファイル(Ini.XML)の中身を読む
        Setting.Ini.Load()

        ' ログイン情報取得
        Setting.UserLogin.Load()
        ' 設定読込
        Setting.User.Load()
        ' 切替メッセージ読み込み
        KirikaeMessage.Initialize()
        KirikaeMessage.Load()

        Dim isJump As Boolean
        Using frmLgn As New FrmLogin()
            ' If the login dialog ends with anything other than OK, the process exits without
            ' showing the menu.
            If frmLgn.ShowDialog <> DialogResult.OK Then
                Exit Sub
            End If
            isJump = frmLgn.IsJump
        End Using

        ' Only an exact, case-sensitive "-manu" as the first argument sets isManu, and no
        ' arguments at all gives False.
        Dim isManu As Boolean = args.Length > 0 AndAlso args(0) = "-manu"
        Application.Run(New FrmMenu(isJump, isManu))

        mutex.ReleaseMutex()
    End Sub

    ''' <summary>
    ''' 未処理の例外のガードに失敗した場合の例外に関するダイアログを表示し、事を通知します。
    ''' </summary>
    ''' <param name="sender">イベントの呼び出し元オブジェクト</param>
    ''' <param name="e">イベントの引数オブジェクト</param>
    Public Shared Sub Application_ThreadException(ByVal sender As Object, ByVal e As System.Threading.ThreadExceptionEventArgs)
        ' The handler reports the exception's type, message and stack trace, then returns, so the
        ' application keeps running.
        Dim ex As Exception = e.Exception

        MsgBox.ShowErr("予期しないエラーが発生しました。開発元にお知らせください。" & vbNewLine & vbNewLine _
                & "【エラー内容】" & vbNewLine _
                & ex.GetType.Name & vbNewLine _
                & ex.Message & vbNewLine _
                & "【スタックトレース】" & vbNewLine _
                & ex.StackTrace)
    End Sub

End Class
