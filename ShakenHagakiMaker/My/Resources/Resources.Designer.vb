Option Strict On
Option Explicit On

Imports System

Namespace My.Resources
    
    '''<summary>
    '''  ローカライズされた文字列などを検索するための、厳密に型指定されたリソース クラスです。
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "2.0.0.0"),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute(),  _
     Global.Microsoft.VisualBasic.HideModuleNameAttribute()>  _
    Friend Module Resources
        
        Private resourceMan As Global.System.Resources.ResourceManager
        
        Private resourceCulture As Global.System.Globalization.CultureInfo
        
        '''<summary>
        '''  このクラスで使用されているキャッシュされた ResourceManager インスタンスを返します。
        '''</summary>
        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    Dim temp As Global.System.Resources.ResourceManager = New Global.System.Resources.ResourceManager("ShakenHagakiMaker.Resources", GetType(Resources).Assembly)
                    resourceMan = temp
                End If
                Return resourceMan
            End Get
        End Property
        
        '''<summary>
        '''  すべてについて、現在のスレッドの CurrentUICulture プロパティをオーバーライドします
        '''  現在のスレッドの CurrentUICulture プロパティをオーバーライドします。
        '''</summary>
        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Friend Property Culture() As Global.System.Globalization.CultureInfo
            Get
                Return resourceCulture
            End Get
            Set
                resourceCulture = value
            End Set
        End Property
        
        '''<summary>
        '''  System.Drawing.Bitmap 型のローカライズされたリソースを検索します。
        '''</summary>
        Friend ReadOnly Property _select() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_select", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  System.Drawing.Bitmap 型のローカライズされたリソースを検索します。
        '''</summary>
        Friend ReadOnly Property allow_right_blue() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("allow_right_blue", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  System.Drawing.Bitmap 型のローカライズされたリソースを検索します。
        '''</summary>
        Friend ReadOnly Property allow_small_bottom() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("allow_small_bottom", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  System.Drawing.Bitmap 型のローカライズされたリソースを検索します。
        '''</summary>
        Friend ReadOnly Property allow_small_left() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("allow_small_left", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  System.Drawing.Bitmap 型のローカライズされたリソースを検索します。
        '''</summary>
        Friend ReadOnly Property allow_small_right() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("allow_small_right", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  System.Drawing.Bitmap 型のローカライズされたリソースを検索します。
        '''</summary>
        Friend ReadOnly Property allow2_small_left() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("allow2_small_left", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  System.Drawing.Bitmap 型のローカライズされたリソースを検索します。
        '''</summary>
        Friend ReadOnly Property allow2_small_right() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("allow2_small_right", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  System.Drawing.Icon 型のローカライズされたリソースを検索します。
        '''</summary>
        Friend ReadOnly Property AppShortCut() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("AppShortCut", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        '''<summary>
        '''  System.Drawing.Bitmap 型のローカライズされたリソースを検索します。
        '''</summary>
        Friend ReadOnly Property background() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("background", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  System.Drawing.Bitmap 型のローカライズされたリソースを検索します。
        '''</summary>
        Friend ReadOnly Property blocktitle() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("blocktitle", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  System.Drawing.Bitmap 型のローカライズされたリソースを検索します。
        '''</summary>
        Friend ReadOnly Property bnr_Chumon() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bnr_Chumon", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  System.Drawing.Bitmap 型のローカライズされたリソースを検索します。
        '''</summary>
        Friend ReadOnly Property bnr_newuser() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bnr_newuser", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  System.Drawing.Bitmap 型のローカライズされたリソースを検索します。
        '''</summary>
        Friend ReadOnly Property bnr_shop() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bnr_shop", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  System.Drawing.Bitmap 型のローカライズされたリソースを検索します。
        '''</summary>
        Friend ReadOnly Property btn_blue() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("btn_blue", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  System.Drawing.Bitmap 型のローカライズされたリソースを検索します。
        '''</summary>
        Friend ReadOnly Property btn_close() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("btn_close", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  System.Drawing.Bitmap 型のローカライズされたリソースを検索します。
        '''</summary>
        Friend ReadOnly Property btn_file() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("btn_file", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  System.Drawing.Bitmap 型のローカライズされたリソースを検索します。
        '''</summary>
        Friend ReadOnly Property btn_gray() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("btn_gray", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  System.Drawing.Bitmap 型のローカライズされたリソースを検索します。
        '''</summary>
        Friend ReadOnly Property btn_green() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("btn_green", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  System.Drawing.Bitmap 型のローカライズされたリソースを検索します。
        '''</summary>
        Friend ReadOnly Property btn_orange() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("btn_orange", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  System.Drawing.Bitmap 型のローカライズされたリソースを検索します。
        '''</summary>
        Friend ReadOnly Property btn_preview() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("btn_preview", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  System.Drawing.Bitmap 型のローカライズされたリソースを検索します。
        '''</summary>
        Friend ReadOnly Property btn_print() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("btn_print", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  System.Drawing.Bitmap 型のローカライズされたリソースを検索します。
        '''</summary>
        Friend ReadOnly Property btn_red() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("btn_red", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  System.Drawing.Bitmap 型のローカライズされたリソースを検索します。
        '''</summary>
        Friend ReadOnly Property btn_white() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("btn_white", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  System.Drawing.Bitmap 型のローカライズされたリソースを検索します。
        '''</summary>
        Friend ReadOnly Property check() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("check", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  System.Drawing.Bitmap 型のローカライズされたリソースを検索します。
        '''</summary>
        Friend ReadOnly Property clear() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("clear", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  System.Drawing.Bitmap 型のローカライズされたリソースを検索します。
        '''</summary>
        Friend ReadOnly Property imgOpenTate_Left() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("imgOpenTate_Left", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  System.Drawing.Bitmap 型のローカライズされたリソースを検索します。
        '''</summary>
        Friend ReadOnly Property imgOpenTate_Right() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("imgOpenTate_Right", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  System.Drawing.Bitmap 型のローカライズされたリソースを検索します。
        '''</summary>
        Friend ReadOnly Property imgOpenYoko_Bottom() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("imgOpenYoko_Bottom", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  System.Drawing.Bitmap 型のローカライズされたリソースを検索します。
        '''</summary>
        Friend ReadOnly Property imgOpenYoko_Top() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("imgOpenYoko_Top", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  System.Drawing.Bitmap 型のローカライズされたリソースを検索します。
        '''</summary>
        Friend ReadOnly Property key() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("key", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  System.Drawing.Bitmap 型のローカライズされたリソースを検索します。
        '''</summary>
        Friend ReadOnly Property logo_AcchakuHagaki() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("logo_AcchakuHagaki", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  System.Drawing.Bitmap 型のローカライズされたリソースを検索します。
        '''</summary>
        Friend ReadOnly Property logo_HagakiSeikyusho() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("logo_HagakiSeikyusho", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  System.Drawing.Bitmap 型のローカライズされたリソースを検索します。
        '''</summary>
        Friend ReadOnly Property logo_ShakenHagaki() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("logo_ShakenHagaki", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  System.Drawing.Bitmap 型のローカライズされたリソースを検索します。
        '''</summary>
        Friend ReadOnly Property search() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("search", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  System.Drawing.Bitmap 型のローカライズされたリソースを検索します。
        '''</summary>
        Friend ReadOnly Property search_minus() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("search_minus", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  System.Drawing.Bitmap 型のローカライズされたリソースを検索します。
        '''</summary>
        Friend ReadOnly Property search_plus() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("search_plus", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  System.Drawing.Bitmap 型のローカライズされたリソースを検索します。
        '''</summary>
        Friend ReadOnly Property sort() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("sort", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  System.Drawing.Bitmap 型のローカライズされたリソースを検索します。
        '''</summary>
        Friend ReadOnly Property tab_act() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("tab_act", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  System.Drawing.Bitmap 型のローカライズされたリソースを検索します。
        '''</summary>
        Friend ReadOnly Property tab_def() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("tab_def", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  System.Drawing.Bitmap 型のローカライズされたリソースを検索します。
        '''</summary>
        Friend ReadOnly Property tonext() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("tonext", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  System.Drawing.Bitmap 型のローカライズされたリソースを検索します。
        '''</summary>
        Friend ReadOnly Property view() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("view", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  System.Drawing.Bitmap 型のローカライズされたリソースを検索します。
        '''</summary>
        Friend ReadOnly Property wakaba() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("wakaba", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
    End Module
End Namespace
