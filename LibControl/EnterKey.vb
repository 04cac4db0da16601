''' <summary>
''' Enter キーで次のコントロールへ移る処理 (IsEnterToNextControl を持つコントロールの共通部分)
''' </summary>
Friend Module EnterKey
    ''' <summary>
    ''' keyData が修飾キーなしの Enter なら、ctrl のあるフォーム (フォームの外ならその親) の中で
    ''' タブ順の次のコントロールを選択します。移動できたとき True を返します。
    ''' </summary>
    Function MoveToNextControl(ctrl As Control, keyData As Keys) As Boolean
        If keyData <> Keys.Return Then Return False
        Dim container As Control = ctrl.FindForm()
        If container Is Nothing Then container = ctrl.Parent
        If container Is Nothing Then Return False
        Return container.SelectNextControl(ctrl, True, True, True, True)
    End Function
End Module
