Imports System.Xml.Serialization

Namespace Constant
''' <summary>
''' The base of the code tables: a Cd and a Name, as ReportPaperType has them. Two items are equal
''' when their types and Cd agree, so an item read back from XML selects its list entry again.
''' </summary>
<Serializable()> _
Public MustInherit Class CodeItem
    ''' <summary>
    ''' Cd is what Equals, GetHashCode and CodeItems.GetItem compare, while Name is only shown,
    ''' through ToString and the DisplayMember "Name" of the lists.
    ''' </summary>
    Public Property Cd As Integer
    Public Property Name As String

    ''' <summary>
    ''' Items are equal only when their runtime types match exactly and their Cd agrees; Name is
    ''' ignored. So ImageNaiyoPositionType.Left and HorizontalTextAlignType.Left are unequal
    ''' although both have Cd 0.
    ''' </summary>
    Public Overrides Function Equals(obj As Object) As Boolean
        Return obj IsNot Nothing AndAlso obj.GetType Is Me.GetType AndAlso CType(obj, CodeItem).Cd = Me.Cd
    End Function

    Public Overrides Function GetHashCode() As Integer
        ' The hash is Cd alone. Equal items always share a Cd, so this agrees with Equals, and
        ' same-Cd items of other types only collide in a hash table.
        Return Me.Cd
    End Function

    Public Overrides Function ToString() As String
        ' A list control bound without a DisplayMember shows Name through this.
        Return Me.Name
    End Function

    Public Shared Operator =(left As CodeItem, right As CodeItem) As Boolean
        ' This null check comes first so Equals is never called on Nothing: two Nothing values
        ' compare equal, and one Nothing against an item compares unequal.
        If left Is Nothing OrElse right Is Nothing Then
            Return left Is Nothing And right Is Nothing
        End If
        ' This compares values, not references, so an item read back from XML as a new instance
        ' equals the shared item with the same Cd. Use Is only where the same instance is needed.
        Return left.Equals(right)
    End Operator

    Public Shared Operator <>(left As CodeItem, right As CodeItem) As Boolean
        Return Not (left = right)
    End Operator
End Class

''' <summary>
''' The shared instances of one code table, in Cd order.
''' </summary>
Public Class CodeItems(Of T As CodeItem)
    Inherits List(Of T)

    ''' <summary>A new list of the same items, for a combo box DataSource.</summary>
    Public Function Copy() As List(Of T)
        ' The new list holds the same item instances as Items, so Is and = comparisons with the
        ' shared fields still hold. Adding or removing on the copy leaves Items unchanged.
        Return New List(Of T)(Me)
    End Function

    ''' <summary>The item whose Cd matches, or Nothing.</summary>
    Public Function GetItem(cd As Integer) As T
        ' Find returns the first item with that Cd, or Nothing when none matches; for example,
        ' GetItem(3) on HagakiKbnType.Items is Nothing.
        Return Me.Find(Function(item) item.Cd = cd)
    End Function

    ''' <summary>
    ''' Overloads keeps the inherited List.Add(item) usable; this form fills Cd and Name and returns
    ''' the same item, so one shared field initializer both registers and holds it.
    ''' </summary>
    Public Overloads Function Add(item As T, cd As Integer, name As String) As T
        item.Cd = cd
        item.Name = name
        ' The list order is the call order; each table here adds in rising Cd from 0, so Items(n)
        ' has Cd n.
        MyBase.Add(item)
        Return item
    End Function
End Class

'画像の拡大・縮小方法 (Cd is the position in Items)
<Serializable()> _
Public Class ImageZoomType
    Inherits CodeItem
    ''' <summary>
    ''' Items must stay declared above the fields that add into it: shared fields initialize in
    ''' textual order, so if Items were moved below, it would still be Nothing when Kotei's
    ''' initializer runs.
    ''' </summary>
    Public Shared ReadOnly Items As New CodeItems(Of ImageZoomType)
    ''' <summary>
    ''' ReportTool.ConvertZoom maps Kotei, and an unset Nothing, to SizeModes.Zoom; only Stretch and
    ''' None get their own modes.
    ''' </summary>
    Public Shared ReadOnly Kotei As ImageZoomType = Items.Add(New ImageZoomType, 0, "縦横比固定")
    Public Shared ReadOnly Stretch As ImageZoomType = Items.Add(New ImageZoomType, 1, "引き伸ばし")
    Public Shared ReadOnly None As ImageZoomType = Items.Add(New ImageZoomType, 2, "なし")
End Class

'内容メッセージ画像の配置場所
<Serializable()> _
Public Class ImageNaiyoPositionType
    Inherits CodeItem
    Public Shared ReadOnly Items As New CodeItems(Of ImageNaiyoPositionType)
    Public Shared ReadOnly Left As ImageNaiyoPositionType = Items.Add(New ImageNaiyoPositionType, 0, "左")
    Public Shared ReadOnly Right As ImageNaiyoPositionType = Items.Add(New ImageNaiyoPositionType, 1, "右")
End Class

'切手枠の表示
<Serializable()> _
Public Class KitteWakuKbn
    Inherits CodeItem
    Public Shared ReadOnly Items As New CodeItems(Of KitteWakuKbn)
    ''' <summary>
    ''' None has Cd 0, so it is Items(0), the entry a list shows first.
    ''' </summary>
    Public Shared ReadOnly None As KitteWakuKbn = Items.Add(New KitteWakuKbn, 0, "なし")
    Public Shared ReadOnly Waku As KitteWakuKbn = Items.Add(New KitteWakuKbn, 1, "切手枠")
    Public Shared ReadOnly Kounou As KitteWakuKbn = Items.Add(New KitteWakuKbn, 2, "料金後納")
End Class

'文字の位置合わせ
<Serializable()> _
Public Class HorizontalTextAlignType
    Inherits CodeItem
    Public Shared ReadOnly Items As New CodeItems(Of HorizontalTextAlignType)
    Public Shared ReadOnly Left As HorizontalTextAlignType = Items.Add(New HorizontalTextAlignType, 0, "左揃え")
    Public Shared ReadOnly Center As HorizontalTextAlignType = Items.Add(New HorizontalTextAlignType, 1, "中央揃え")
    Public Shared ReadOnly Right As HorizontalTextAlignType = Items.Add(New HorizontalTextAlignType, 2, "右揃え")
End Class

'ハガキ区分
<Serializable()> _
Public Class HagakiKbnType
    Inherits CodeItem
    Public Shared ReadOnly Items As New CodeItems(Of HagakiKbnType)
    ''' <summary>
    ''' DM is Items(0), the first entry FrmNaviLayout's list offers.
    ''' </summary>
    Public Shared ReadOnly DM As HagakiKbnType = Items.Add(New HagakiKbnType, 0, "DM")
    Public Shared ReadOnly Shaken As HagakiKbnType = Items.Add(New HagakiKbnType, 1, "車検案内")
    Public Shared ReadOnly Tenken As HagakiKbnType = Items.Add(New HagakiKbnType, 2, "定期点検案内")
End Class

'ハガキの向き
<Serializable()> _
Public Class DirectionType
    Inherits CodeItem
    Public Shared ReadOnly Items As New CodeItems(Of DirectionType)
    ''' <summary>
    ''' Four directions, Cd 0 to 3, each pairing a postcard kind with portrait or landscape.
    ''' </summary>
    Public Shared ReadOnly TsujoTate As DirectionType = Items.Add(New DirectionType, 0, "通常ハガキ 縦")
    Public Shared ReadOnly TsujoYoko As DirectionType = Items.Add(New DirectionType, 1, "通常ハガキ 横")
    Public Shared ReadOnly AcchakuTate As DirectionType = Items.Add(New DirectionType, 2, "圧着ハガキ 縦")
    Public Shared ReadOnly AcchakuYoko As DirectionType = Items.Add(New DirectionType, 3, "圧着ハガキ 横")
End Class

'自社・秘密
Public Enum JishaKbn
    ''' <summary>
    ''' Implicit enum values: Text is 0 and Image is 1.
    ''' </summary>
    Text
    Image
End Enum

'発行日の表示
Public Enum DateDispKbn
    Seireki
    Wareki
End Enum

'郵便番号・住所等の表示
Public Enum OpenKbn
    Left
    Right
End Enum

Public Class Enc
    ''' <summary>
    ''' Code page 932 is Shift-JIS; Character.GetBytes counts with it, so half-width characters take
    ''' one byte and full-width take two.
    ''' </summary>
    Public Shared ReadOnly ShiftJis As Text.Encoding = Text.Encoding.GetEncoding(932)
    ''' <summary>
    ''' The False argument means this encoding writes no byte order mark.
    ''' </summary>
    Public Shared ReadOnly UTF8 As Text.Encoding = New Text.UTF8Encoding(False)
End Class

Public Class TemplateDesign
    ''' <summary>The folder beside the exe that holds TemplateDesign.xml and its images.</summary>
    Public Shared ReadOnly DIR As String = IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "TemplateDesign")
End Class

Public Class ReportImage
    ''' <summary>
    ''' IsPictureFile and IsOleFile compare the lowercased extension, so entries must stay lowercase
    ''' and keep the leading dot; ".PNG" then matches.
    ''' </summary>
    Private Shared ReadOnly PictureExtensions As String() = {".bmp", ".jpg", ".jpeg", ".gif", ".png"}
    Private Shared ReadOnly OleExtensions As String() = {".emf", ".wmf"}

    Public Shared Function GetImageFilterString() As String
        ' The filter is description|patterns and offers only the PictureExtensions types.
        Return "画像ファイル (*.bmp;*.jpg;*.jpeg;*.gif;*.png)|*.bmp;*.jpg;*.jpeg;*.gif;*.png"
    End Function

    Public Shared Function GetImageFilterStringAll() As String
        ' This adds the OleExtensions types to the same filter.
        Return "画像ファイル (*.bmp;*.jpg;*.jpeg;*.gif;*.png;*.emf;*.wmf)|*.bmp;*.jpg;*.jpeg;*.gif;*.png;*.emf;*.wmf"
    End Function

    Public Shared Function IsPictureFile(path As String) As Boolean
        ' A path with no extension gives an empty string, so the result is False.
        Return PictureExtensions.Contains(IO.Path.GetExtension(path).ToLowerInvariant)
    End Function

    Public Shared Function IsOleFile(path As String) As Boolean
        Return OleExtensions.Contains(IO.Path.GetExtension(path).ToLowerInvariant)
    End Function
End Class
End Namespace
