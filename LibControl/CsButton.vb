''' <summary>
''' ボタン
''' </summary>
Public Class CsButton
    Inherits Button
End Class
