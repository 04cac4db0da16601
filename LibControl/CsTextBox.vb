Imports System.ComponentModel
Imports LibCommon.Tool

''' <summary>
''' テキストボックス。Enter キーでの移動と、Shift-JIS のバイト数による入力制限を持ちます。
''' </summary>
Public Class CsTextBox
    Inherits TextBox

    ''' <summary>直前の Text (今回入力された部分を求めるため)</summary>
    Private _LastText As String = String.Empty

    ''' <summary>
    ''' Enter キーでタブ順の次のコントロールへフォーカスを移すかどうか。
    ''' 改行を入力させる複数行のテキストボックスでは False のままにします。
    ''' </summary>
    <DefaultValue(False)>
    Public Property IsEnterToNextControl As Boolean

    ''' <summary>
    ''' 入力できる最大バイト数 (Shift-JIS: 半角=1、全角=2)。0 は制限なし。
    ''' 入力、貼り付け、IME の確定、Text の代入のどれで超えても、今回入った部分を上限で切ります。
    ''' </summary>
    <DefaultValue(0)>
    Public Property MaxByteLength As Integer

    Protected Overrides Function ProcessDialogKey(keyData As Keys) As Boolean
        ' A multiline box that should accept newlines keeps IsEnterToNextControl False, so Enter
        ' reaches the base class.
        If IsEnterToNextControl AndAlso EnterKey.MoveToNextControl(Me, keyData) Then Return True
        Return MyBase.ProcessDialogKey(keyData)
    End Function

    Protected Overrides Sub OnTextChanged(e As EventArgs)
        Dim text As String = Me.Text
        ' Text within the limit, or a limit of 0, skips to the end. There it is remembered as
        ' _LastText and TextChanged is raised.
        If MaxByteLength > 0 AndAlso Character.GetBytes(text) > MaxByteLength Then
            ' 直前の値と共通の先頭・末尾を除いた部分が、今回入った文字
            Dim head As Integer = 0
            ' head is the length of the prefix shared with the previous text.
            Do While head < _LastText.Length AndAlso head < text.Length AndAlso _LastText(head) = text(head)
                head += 1
            Loop
            Dim tail As Integer = 0
            ' tail is the shared suffix, bounded so it never overlaps the prefix in either string.
            Do While tail < _LastText.Length - head AndAlso tail < text.Length - head AndAlso
                    _LastText(_LastText.Length - 1 - tail) = text(text.Length - 1 - tail)
                tail += 1
            Loop
            ' For example, with MaxByteLength 4, "ab" becoming "abあい" gives head 2, tail 0 and
            ' inserted "あい".
            Dim inserted As String = text.Substring(head, text.Length - head - tail)
            ' rest is the number of bytes the inserted part may use after the untouched remainder.
            ' In the example, 4 - (6 - 4) = 2, so kept is "あ", the text becomes "abあ" and the
            ' caret goes to 3.
            Dim rest As Integer = MaxByteLength - (Character.GetBytes(text) - Character.GetBytes(inserted))
            Dim cut As String
            Dim caret As Integer
            If rest >= 0 Then
                Dim kept As String = CutBytes(inserted, rest)
                cut = text.Substring(0, head) & kept & text.Substring(text.Length - tail)
                caret = head + kept.Length
            Else
                ' 残りの部分だけで上限を超えている (制限前からの値など) ときは末尾を切る
                cut = CutBytes(text, MaxByteLength)
                caret = cut.Length
            End If
            ' 代入で再び OnTextChanged が呼ばれ、そこで _LastText の更新とイベントの発生が済む
            Me.Text = cut
            ' The caret is set after the assignment so it lands right after the kept input, at the
            ' cut end.
            Me.SelectionStart = caret
            ' Returning here keeps the oversized text from ever reaching TextChanged handlers.
            Return
        End If
        _LastText = text
        MyBase.OnTextChanged(e)
    End Sub

    ''' <summary>value の先頭から maxBytes バイトに収まるところまでを返します。</summary>
    Private Shared Function CutBytes(value As String, maxBytes As Integer) As String
        ' Characters are counted one at a time, and the loop stops before the first one that would
        ' go over. So "aあ" with maxBytes 2 gives "a": a full-width character never fits half.
        Dim length As Integer = 0
        Dim bytes As Integer = 0
        Do While length < value.Length
            bytes += Character.GetBytes(value(length))
            If bytes > maxBytes Then Exit Do
            length += 1
        Loop
        Return value.Substring(0, length)
    End Function
End Class
