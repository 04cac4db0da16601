Option Explicit On
Option Strict On

Imports LibCommon

''' <summary>
''' レイアウト選択: the postcard kind and direction, kept in Setting.User.Layout.
''' </summary>
Public Class FrmNaviLayout

    Private Sub Form_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        ' Each list is bound to its own Copy, which still holds the shared instances, so
        ' SelectedItem can be set from a saved layout.
        With Me.lstHagakiKbn
            .DataSource = Constant.HagakiKbnType.Items.Copy
            .ValueMember = "Cd"
            .DisplayMember = "Name"
        End With
        With Me.lstDirectionKbn
            .DataSource = Constant.DirectionType.Items.Copy
            .ValueMember = "Cd"
            .DisplayMember = "Name"
        End With

        ' 保存済みのレイアウトを表示
        Dim layout As HagakiDesign.LayoutItem = Setting.User.Instance.Layout
        ' On first use Layout is Nothing, and the lists keep the selection their binding gave
        ' them.
        If layout IsNot Nothing Then
            ' LayoutItem's setters already swapped in the shared instances, so the saved kind and
            ' direction are found in the bound lists.
            Me.lstHagakiKbn.SelectedItem = layout.HagakiKbn
            Me.lstDirectionKbn.SelectedItem = layout.DirectionKbn
        End If
    End Sub

    ''' <summary>
    ''' 次へボタン: keeps the choice in User.xml and opens the settings step.
    ''' </summary>
    Private Sub cmdNext_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdNext.Click
        ' A new LayoutItem replaces the old one, and its setters map the selected items back to
        ' the shared instances.
        Setting.User.Instance.Layout = New HagakiDesign.LayoutItem With { _
            .HagakiKbn = CType(Me.lstHagakiKbn.SelectedItem, Constant.HagakiKbnType), _
            .DirectionKbn = CType(Me.lstDirectionKbn.SelectedItem, Constant.DirectionType)}
        Setting.User.Save()

        ' This form relies on being hosted by FrmMenu.ShowNaviForm, which makes FrmMenu its
        ' ParentForm.
        With CType(Me.ParentForm, FrmMenu)
            ' isNew True opens FrmNaviSetting anew, so it reads the layout just saved, and it
            ' enables and marks that step's button.
            .ShowNaviForm(.cmdNaviSetting, True)
        End With
    End Sub

End Class
