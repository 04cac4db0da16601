''' <summary>
''' 項目変更チェック部品。Items のコントロールの値を SetOriginalValue で元の値として覚え、
''' それから変わったかどうかを IsOriginalValueChanged で返します。
''' 値は テキストボックス: Text、ラジオボタン: Checked、
''' コンボボックス: SelectedValue (ValueMember があるとき) か SelectedIndex です。
''' </summary>
Public Class ModifiedCheckControls

    ''' <summary>元の値 (SetOriginalValue の時点の値)</summary>
    Private ReadOnly _OriginalValues As New Dictionary(Of Control, Object)

    ''' <summary>チェックするコントロール (テキストボックス、ラジオボタン、コンボボックス)</summary>
    Public ReadOnly Property Items As New List(Of Control)

    ''' <summary>
    ''' Items の今の値を元の値にします。
    ''' </summary>
    Public Sub SetOriginalValue()
        _OriginalValues.Clear()
        For Each ctrl As Control In Items
            _OriginalValues(ctrl) = GetValue(ctrl)
        Next
    End Sub

    ''' <summary>
    ''' どれかの値が元の値と違えば True。元の値に戻したものは変更に数えません。
    ''' SetOriginalValue の後に追加したコントロールは、次の SetOriginalValue まで数えません。
    ''' </summary>
    Public ReadOnly Property IsOriginalValueChanged As Boolean
        Get
            Return Items.Any(Function(ctrl) _OriginalValues.ContainsKey(ctrl) AndAlso
                                 Not Object.Equals(_OriginalValues(ctrl), GetValue(ctrl)))
        End Get
    End Property

    Private Shared Function GetValue(ctrl As Control) As Object
        If TypeOf ctrl Is RadioButton Then Return DirectCast(ctrl, RadioButton).Checked
        If TypeOf ctrl Is ComboBox Then
            Dim cbo As ComboBox = DirectCast(ctrl, ComboBox)
            If String.IsNullOrEmpty(cbo.ValueMember) Then Return cbo.SelectedIndex
            Return cbo.SelectedValue
        End If
        If TypeOf ctrl Is TextBoxBase Then Return ctrl.Text
        Throw New NotSupportedException("値の変更をチェックできないコントロールです: " & ctrl.GetType.Name)
    End Function
End Class
