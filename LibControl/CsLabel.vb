''' <summary>
''' ラベル
''' </summary>
Public Class CsLabel
    Inherits Label
End Class
