''' <summary>
''' リストボックス
''' </summary>
Public Class CsListBox
    Inherits ListBox
End Class
