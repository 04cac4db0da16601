' Describes one mapping between a report field name and a data-source field position, together
' with its menu label, key and required flags, visibility, and fixed positions for the Yayoi,
' Bugyo and Pca systems. Only Name, SelectField, DispName and Visible are written as XML
' attributes. The flags and per-system positions are XmlIgnore and are set only by the
' constructors. Name is the identity: Equals, GetHashCode and the = and <> operators compare
' nothing else. Two entries with the same Name but different selections therefore count as equal.
Namespace Relation
    ''' <summary>
    ''' 列名とテーブルフィールド位置のリレーションを保持するクラス
    ''' </summary>
    ''' <remarks></remarks>
    <Serializable()> _
    Public Class RelationItem

        ''' <summary>
        ''' 列名
        ''' </summary>
        ''' <remarks>レポートでのフィールド名</remarks>
        <Xml.Serialization.XmlAttribute("Name")> _
        Public Property Name() As String
            Get
                Return _sName
            End Get
            Set(ByVal value As String)
                _sName = value
            End Set
        End Property
        Private _sName As String

        ''' <summary>
        ''' 選択されたデータソース位置
        ''' </summary>
        ''' <remarks>データソースフィールドの位置</remarks>
        <Xml.Serialization.XmlAttribute("SelectField")> _
        Public Property SelectField() As Integer
            Get
                Return _iSelectField
            End Get
            Set(ByVal value As Integer)
                _iSelectField = value
            End Set
        End Property
        ''' <summary>
        ''' Holds -1 when nothing is selected, as both public constructors set; a value of 0 or more
        ''' is a field position.
        ''' </summary>
        Private _iSelectField As Integer

        ''' <summary>
        ''' 選択メニューの表示名
        ''' </summary>
        ''' <remarks></remarks>
        <Xml.Serialization.XmlAttribute("DispName")> _
        Public Property DispName() As String
            Get
                Return _sDispName
            End Get
            Set(ByVal value As String)
                _sDispName = value
            End Set
        End Property
        Private _sDispName As String

        ''' <summary>
        ''' キーフィールドであるかの設定
        ''' </summary>
        ''' <value></value>
        ''' <returns></returns>
        ''' <remarks></remarks>
        <Xml.Serialization.XmlIgnore()> _
        Public Property isKey() As Boolean
            Get
                Return _isKey
            End Get
            Set(ByVal value As Boolean)
                _isKey = value
            End Set
        End Property
        Private _isKey As Boolean

        ''' <summary>
        ''' 必須項目かの設定
        ''' </summary>
        ''' <value></value>
        ''' <returns></returns>
        ''' <remarks></remarks>
        <Xml.Serialization.XmlIgnore()> _
        Public Property IsRequire() As Boolean
            Get
                Return _isRequire
            End Get
            Set(ByVal value As Boolean)
                _isRequire = value
            End Set
        End Property
        Private _isRequire As Boolean

        ''' <summary>
        ''' 選択対象とするか
        ''' </summary>
        ''' <remarks></remarks>
        <Xml.Serialization.XmlAttribute("Visible")> _
        Public Property Visible() As Boolean
            Get
                Return _isVisible
            End Get
            Set(ByVal value As Boolean)
                _isVisible = value
            End Set
        End Property
        ''' <summary>
        ''' Defaults to True, so entries built with the seven-argument constructor are visible.
        ''' </summary>
        Private _isVisible As Boolean = True

        ''' <summary>
        ''' 弥生システムでのテーブルフィールド位置
        ''' </summary>
        ''' <remarks></remarks>
        <Xml.Serialization.XmlIgnore()> _
        Public Property YayoiField() As Integer
            Get
                Return _iYayoiField
            End Get
            Set(ByVal value As Integer)
                _iYayoiField = value
            End Set
        End Property
        Private _iYayoiField As Integer

        ''' <summary>
        ''' 奉行システムでのテーブルフィールド位置
        ''' </summary>
        ''' <remarks></remarks>
        <Xml.Serialization.XmlIgnore()> _
        Public Property BugyoField() As Integer
            Get
                Return _iBugyoField
            End Get
            Set(ByVal value As Integer)
                _iBugyoField = value
            End Set
        End Property
        Private _iBugyoField As Integer

        ''' <summary>
        ''' PCAシステムでのテーブルフィールド位置
        ''' </summary>
        ''' <remarks></remarks>
        <Xml.Serialization.XmlIgnore()> _
        Public Property PcaField() As Integer
            Get
                Return _iPcaField
            End Get
            Set(ByVal value As Integer)
                _iPcaField = value
            End Set
        End Property
        Private _iPcaField As Integer

        ''' <summary>
        ''' 無引数のコンストラクタはオーバーライドしたものを使用する
        ''' </summary>
        Protected Sub New()
        End Sub

        ''' <summary>
        ''' The seven-argument form leaves Visible at its True default; Tok uses it for every entry
        ''' except SeqNo.
        ''' </summary>
        Public Sub New(ByVal sName As String, ByVal sDispName As String, ByVal isKey As Boolean, ByVal isRequire As Boolean, _
                       ByVal iYayoiField As Integer, ByVal iBugyoField As Integer, ByVal iPcaField As Integer)
            ' Starts with no selection; the parameterless constructor sets nothing and so leaves
            ' SelectField at 0 rather than -1.
            Me._iSelectField = -1
            Me._sName = sName
            Me._sDispName = sDispName
            Me._isKey = isKey
            Me._isRequire = isRequire
            Me._iYayoiField = iYayoiField
            Me._iBugyoField = iBugyoField
            Me._iPcaField = iPcaField
        End Sub

        ''' <summary>
        ''' Same as the seven-argument form, but it also sets visibility; Tok passes False here to
        ''' hide SeqNo.
        ''' </summary>
        Public Sub New(ByVal sName As String, ByVal sDispName As String, ByVal isKey As Boolean, ByVal isRequire As Boolean, ByVal isVisible As Boolean, _
                       ByVal iYayoiField As Integer, ByVal iBugyoField As Integer, ByVal iPcaField As Integer)
            Me._iSelectField = -1
            Me._sName = sName
            Me._sDispName = sDispName
            Me._isKey = isKey
            Me._isRequire = isRequire
            Me._isVisible = isVisible
            Me._iYayoiField = iYayoiField
            Me._iBugyoField = iBugyoField
            Me._iPcaField = iPcaField
        End Sub


#Region " IEquatable-Implementation code "
        'VB とは別の方法で、アルゴリズムを実装できます
        '（たとえば、比較に使用されていないオブジェクトの 
        '属性は無視されます）

        Public Overloads Overrides Function Equals(ByVal obj As Object) As Boolean

            ' Requires the exact same runtime type, so an instance of a derived class never equals
            ' a plain RelationItem, even with the same Name.
            If obj Is Nothing OrElse Me.GetType() IsNot obj.GetType() Then
                Return False
            End If

            Dim other As RelationItem = DirectCast(obj, RelationItem)

            ' Compares only Name, so List methods such as Contains, IndexOf and Remove on a
            ' RelationCollection also match by name.
            Return _sName = other.Name

        End Function
        Public Overloads Overrides Function GetHashCode() As Integer
            ' Hashes Name alone to stay consistent with Equals; Name must be set, because a
            ' Nothing name would make this call throw.
            Return _sName.GetHashCode()
        End Function

        Public Shared Operator =(ByVal left As RelationItem, _
                                         ByVal right As RelationItem) As Boolean
            ' Is checks references, so the null test does not recurse into this operator; two
            ' Nothing values give True, and exactly one gives False.
            If left Is Nothing OrElse right Is Nothing Then
                Return left Is Nothing And right Is Nothing
            End If
            Return left.Name = right.Name

        End Operator
        Public Shared Operator <>(ByVal left As RelationItem, _
                                         ByVal right As RelationItem) As Boolean
            ' Mirrors =: exactly one Nothing operand gives True, two give False, and otherwise the
            ' Names are compared.
            If left Is Nothing OrElse right Is Nothing Then
                Return Not (left Is Nothing And right Is Nothing)
            End If
            Return Not (left.Name = right.Name)

        End Operator
#End Region
    End Class

End Namespace
