Imports System.ComponentModel

''' <summary>
''' チェックボックス。IsEnterToNextControl が True なら Enter キーで次のコントロールへ移ります。
''' </summary>
Public Class CsCheckBox
    Inherits CheckBox

    ''' <summary>Enter キーでタブ順の次のコントロールへフォーカスを移すかどうか</summary>
    <DefaultValue(False)>
    Public Property IsEnterToNextControl As Boolean

    Protected Overrides Function ProcessDialogKey(keyData As Keys) As Boolean
        ' Returning True when EnterKey moved the focus consumes Enter, so the base class never
        ' sees it. Other keys, or the option off, fall through.
        If IsEnterToNextControl AndAlso EnterKey.MoveToNextControl(Me, keyData) Then Return True
        Return MyBase.ProcessDialogKey(keyData)
    End Function
End Class
