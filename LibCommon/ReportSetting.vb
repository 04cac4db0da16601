' Holds the print settings for one report: sender name, postal code, address and contact lines
' with their display options, logo and content images with zoom modes, date display, the chosen
' template and the message texts. It has no logic of its own, so every value is only what callers
' assign.
Imports LibCommon.Constant
Imports LibCommon.TemplateDesign

''' <summary>
''' Marked Serializable so a whole setting can be serialized at once; the TemplateItem it references
''' is marked Serializable too.
''' </summary>
<Serializable()> _
Public Class ReportSetting
#Region "差出人情報"
    '形式に合わせて曖昧な表記をしてます
    Public Property UsrNm1 As String             '事業所/団体/上段名前
    Public Property UsrNm2 As String             '指名/氏名/部署/下段名前
    Public Property UsrYubin As String           '郵便番号
    Public Property UsrAddr1 As String           '住所１
    Public Property UsrAddr2 As String           '住所２
    Public Property UsrTel As String             '電話番号
    Public Property UsrFax As String             'FAX

    Public Property OpenKbnTate As OpenKbn       '郵便番号・住所等の表示（縦）
    Public Property OpenKbnYoko As OpenKbn       '郵便番号・住所等の表示（横）
    Public Property KitteWakuKbn As KitteWakuKbn '切手枠の表示
    Public Property PostStr As String            '郵便番号固定文字
    Public Property IsPrintBusho As Boolean      '部署名称の印字
    Public Property IsPrintYakushoku As Boolean  '役職名称の印字
#End Region

#Region "差出人画像"
    Public Property JishaKbn As JishaKbn         '自社・秘密（旧仕様）
    Public Property AtenaAnnaiStr As String      '宛名・案内文内容
    Public Property AtenaAnnaiStrAlignKbn As HorizontalTextAlignType '宛名・案内文の位置合わせ
    ''' <summary>
    ''' Images are kept as path strings, not image data, each paired with its own zoom mode.
    ''' </summary>
    Public Property ImageJishaPath As String     '自社ロゴ画像情報
    Public Property ImageJishaZoomKbn As ImageZoomType '自社ロゴ画像の拡大・縮小方法
    Public Property ImageSecretPath As String    '秘密ロゴ画像情報
    Public Property ImageSecretZoomKbn As ImageZoomType '秘密ロゴ画像の拡大・縮小方法
    Public Property ImageNaiyoDmPath As String   '内容文情報
    Public Property ImageNaiyoDmZoomKbn As ImageZoomType '内容文の拡大・縮小方法
#End Region

    Public Property DateDispKbn As DateDispKbn   '発行日の表示

#Region "テンプレート情報"
    ''' <summary>
    ''' Holds the whole TemplateItem object rather than just its code, so its name, print image and
    ''' thumbnail travel with the setting.
    ''' </summary>
    Public Property TemplateDesign As TemplateItem      ' レポートリソースファイル名
#End Region

#Region "メッセージ文情報"
    ''' <summary>
    ''' The message name, title and text are held here alongside the code, not looked up from it.
    ''' </summary>
    Public Property MessageCd As Integer          'メッセージCD
    Public Property MessageName As String         'メッセージ名
    Public Property MessageTitle As String        'メッセージタイトル
    Public Property MessageNaiyo As String        'メッセージ内容
    Public Property MessageTenkenTitle As String  '点検表タイトル
    Public Property MessageBottomMsg As String    '最終行文章

    Public Property ImageNaiyoMsgPosition As ImageNaiyoPositionType    '画像配置場所
    Public Property ImageNaiyoMsgPath As String        '内容メッセージ画像情報
    Public Property ImageNaiyoMsgZoomKbn As ImageZoomType '内容メッセージの拡大・縮小方法
#End Region
End Class
