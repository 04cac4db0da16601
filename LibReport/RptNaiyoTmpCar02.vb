' Fills a postcard content report for one vehicle record. DataInitialize registers the named
' fields. FetchData fills them with message texts from ReportSetting and with vehicle details from
' the Tok row that matches SeqNo. ReportStart sets colors and hides rows. Coloring runs before the
' visibility changes, so rows 5 and 6 are colored even when they are later hidden.
Option Explicit On
Imports LibCommon.Constant
Imports DataDynamics.ActiveReports

Public Class RptNaiyoTmpCar02
    Inherits HagakiReportBase

    ''' <summary>
    ''' Returns the type name of RptNaiyoA6Tate rather than this class's own name.
    ''' </summary>
    Public Overrides ReadOnly Property ImageReportName() As String
        Get
            '初回案内用定型
            Return GetType(RptNaiyoA6Tate).Name
        End Get
    End Property

    ''' <summary>
    ''' For the Tenken postcard kind, the controls, labels and shapes of rows 5 and 6 (the
    ''' inspection expiry and liability insurance expiry rows) are hidden, which leaves rows 1 to 4.
    ''' </summary>
    Private Sub Report_ReportStart(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.ReportStart
        ''文字色、背景色設定
        Call SetControlColor()

        '初回・迎え案内
        If LayoutAtena.HagakiKbn = LibCommon.Constant.HagakiKbnType.Tenken Then
            '車検関係の文言、項目の削除
            txtShakenKigen.Visible = False
            txtJibaisekiKigen.Visible = False
            Label5.Visible = False
            Label6.Visible = False
            shpRowBorder5.Visible = False
            shpRowBorder6.Visible = False
            shpRowTitle5.Visible = False
            shpRowTitle6.Visible = False
            shpRowBody5.Visible = False
            shpRowBody6.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Each field name that FetchData writes by name must be added here first.
    ''' </summary>
    Private Sub Report_DataInitialize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.DataInitialize
        With Me.Fields
            .Add("MsgTitle")            'メッセージタイトル
            .Add("MsgNaiyo")            'メッセージ内容
            .Add("MsgTenkenTitle")      '点検欄見出し
            .Add("KyotsuMsg")           '共通メッセージ
            .Add("Kishu")               '機種
            .Add("SharyoNo")            '車両No.
            .Add("ShataiNo")            '車体No.
            .Add("ShonendoTorokuDate")  '初年度登録年月日
            .Add("ShakenKigen")         '車検満了日
            .Add("JibaisekiKigen")      '自賠責保険満了日
        End With
    End Sub

    Private Sub Report_FetchData(ByVal sender As Object, ByVal eArgs As DataDynamics.ActiveReports.ActiveReport.FetchEventArgs) Handles Me.FetchData
        ' Fields are written only while the data source is not at its end, using the Tok row whose
        ' SeqNo equals this report's SeqNo.
        If eArgs.EOF = False Then
            'メッセージタイトル
            Fields("MsgTitle").Value = ReportSetting.MessageTitle
            'メッセージ内容
            Fields("MsgNaiyo").Value = ReportSetting.MessageNaiyo
            'メッセージ点検表タイトル
            Fields("MsgTenkenTitle").Value = ReportSetting.MessageTenkenTitle
            'メッセージ下余
            Fields("KyotsuMsg").Value = ReportSetting.MessageBottomMsg

            Dim row As LibCommon.Report.DsReport.TokRow = Me.ReportData.Tok.FindBySeqNo(SeqNo)

            ' Builds the model text from maker, vehicle kind and type name. A space is added only
            ' when some text already exists and the next part is not null. For example, maker "X",
            ' kind "Y" and type "Z" give "X Y Z", and an empty maker gives "Y Z" with no leading
            ' space.
            Dim kishu As String = String.Empty
            kishu = row.Maker
            If Not String.IsNullOrEmpty(kishu) AndAlso Not row.IsShashuNull Then kishu += " "
            kishu += row.Shashu
            If Not String.IsNullOrEmpty(kishu) AndAlso Not row.IsTypeNameNull Then kishu += " "
            kishu += row.TypeName
            '機種名
            Fields("Kishu").Value = kishu
            '車両No.
            Fields("SharyoNo").Value = row.SharyoNo
            '車体No.
            Fields("ShataiNo").Value = row.ShataiNo
            '初年度登録年月日
            If Not row.IsShonendoTorokuDateNull Then
                Fields("ShonendoTorokuDate").Value = row.ShonendoTorokuDate
            End If
            '車検満了日
            If Not row.IsShakenKigenNull Then
                Fields("ShakenKigen").Value = row.ShakenKigen
            End If
            '自賠責保険満了日
            If Not row.IsJibaisekiKigenNull Then
                Fields("JibaisekiKigen").Value = row.JibaisekiKigen
            End If

        End If
    End Sub
#Region "文字色、背景色設定"
    ''' <summary>文字色、背景色設定</summary>
    ''' <remarks></remarks>
    Private Sub SetControlColor()
        Dim colorSub As Color
        Dim colorStrip As Color

        '文字設定
        Dim colorText As Color
        Dim colorLine As Color

        ' The design code picks the text color, the line color and two alternating strip colors.
        ' Any other code leaves all four at the default Color value.
        If ReportSetting.TemplateDesign.Cd = 10201 Then
            '【弊社HP】ブルーグラデーション（約38％ロゴ）
            colorText = Color.FromArgb(29, 32, 136)
            colorLine = Color.FromArgb(0, 160, 233)
            colorSub = Color.FromArgb(24, 41, 135)
            colorStrip = Color.FromArgb(3, 110, 183)
        ElseIf ReportSetting.TemplateDesign.Cd = 10202 Then
            'グリーン（ロゴ通り）
            colorText = Color.FromArgb(0, 153, 68)
            colorLine = Color.FromArgb(207, 219, 0)
            colorSub = colorText
            colorStrip = Color.FromArgb(143, 195, 31)
        ElseIf ReportSetting.TemplateDesign.Cd = 10203 Then
            '赤オレンジ（ロゴ通り）
            colorText = Color.FromArgb(234, 85, 4)
            colorLine = Color.FromArgb(241, 141, 0)
            colorSub = colorText
            colorStrip = colorLine
        End If

        Me.txtMsgTitle.ForeColor = colorText
        Me.txtMsgTenkenTitle.ForeColor = colorText

        Me.linMsgTitleTop.LineColor = colorLine
        Me.linMsgTitleBottom.LineColor = colorLine
        Me.linMsgTenkenTitleTop.LineColor = colorLine
        Me.linMsgTenkenTitleBottom.LineColor = colorLine

        '交互に塗る色を変更させる
        Dim i As Integer
        Dim shpTitleRows As Shape() = {Me.shpRowTitle1, Me.shpRowTitle2, Me.shpRowTitle3, Me.shpRowTitle4, Me.shpRowTitle5, Me.shpRowTitle6}
        Dim shpBorderRows As Shape() = {Me.shpRowBorder1, Me.shpRowBorder2, Me.shpRowBorder3, Me.shpRowBorder4, Me.shpRowBorder5, Me.shpRowBorder6}

        ' The title and border arrays are paired by index. Even indexes (rows 1, 3 and 5) get
        ' colorSub and odd indexes (rows 2, 4 and 6) get colorStrip, so both arrays must keep the
        ' same length and order.
        For i = 0 To shpTitleRows.Length - 1
            If i Mod 2 = 0 Then
                shpTitleRows(i).BackColor = colorSub
                shpBorderRows(i).LineColor = colorSub
            Else
                shpTitleRows(i).BackColor = colorStrip
                shpBorderRows(i).LineColor = colorStrip
            End If
        Next

    End Sub
#End Region
End Class
