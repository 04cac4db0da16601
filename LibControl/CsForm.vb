''' <summary>
''' 画面の基底フォーム。設定画面やダイアログはこのクラスを継承します。
''' </summary>
Public Class CsForm
    Inherits Form
End Class
