Imports LibCommon.Constant

''' <summary>
''' The program's own code tables, in the pattern of LibCommon.Constant.
''' </summary>
Public Class LocalConstant

    '連携対象システム
    Public Class ReadSystemType
        Inherits CodeItem
        ''' <summary>
        ''' Shared fields are initialized in declaration order, so Items must stay above the
        ''' entries; if it were moved below them, each Add would run on Nothing.
        ''' </summary>
        Public Shared ReadOnly Items As New CodeItems(Of ReadSystemType)
        ''' <summary>
        ''' Each Add registers a new item with a code and a display name, and the field holds what
        ''' Add returns; the codes here run from 0 to 3.
        ''' </summary>
        Public Shared ReadOnly Yayoi As ReadSystemType = Items.Add(New ReadSystemType, 0, "弥生")
        Public Shared ReadOnly Bugyo As ReadSystemType = Items.Add(New ReadSystemType, 1, "奉行")
        Public Shared ReadOnly Pca As ReadSystemType = Items.Add(New ReadSystemType, 2, "日本ＰＣＡ")
        Public Shared ReadOnly Other As ReadSystemType = Items.Add(New ReadSystemType, 3, "その他")
    End Class

    '読込ファイル種別: AliasName's first character is the separator
    Public Class ReadFileType
        Inherits CodeItem
        Public Shared ReadOnly Items As New CodeItems(Of ReadFileType)
        ''' <summary>
        ''' The With initializer sets AliasName before Add is called, so the separator is already in
        ''' place when the item is registered; Tab uses the tab character.
        ''' </summary>
        Public Shared ReadOnly Comma As ReadFileType = Items.Add(New ReadFileType With {.AliasName = ","}, 0, "カンマ区切り (CSV)")
        Public Shared ReadOnly Tab As ReadFileType = Items.Add(New ReadFileType With {.AliasName = vbTab}, 1, "タブ区切り")
        Public Shared ReadOnly Other As ReadFileType = Items.Add(New ReadFileType With {.AliasName = String.Empty}, 2, "その他")

        Public Property AliasName As String
    End Class

End Class
