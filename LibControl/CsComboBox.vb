Imports System.ComponentModel

''' <summary>
''' コンボボックス。IsEnterToNextControl が True なら Enter キーで次のコントロールへ移ります。
''' ドロップダウンが開いている間の Enter は項目の確定に使われ、移動しません。
''' </summary>
Public Class CsComboBox
    Inherits ComboBox

    ''' <summary>Enter キーでタブ順の次のコントロールへフォーカスを移すかどうか</summary>
    <DefaultValue(False)>
    Public Property IsEnterToNextControl As Boolean

    Protected Overrides Function ProcessDialogKey(keyData As Keys) As Boolean
        If IsEnterToNextControl AndAlso EnterKey.MoveToNextControl(Me, keyData) Then Return True
        Return MyBase.ProcessDialogKey(keyData)
    End Function
End Class
