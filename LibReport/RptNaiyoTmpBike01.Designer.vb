<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class RptNaiyoTmpBike01
    Inherits LibReport.HagakiReportBase

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        MyBase.Dispose(disposing)
    End Sub

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    Private WithEvents PageHeader As DataDynamics.ActiveReports.PageHeader
    Private WithEvents Detail As DataDynamics.ActiveReports.Detail
    Private WithEvents PageFooter As DataDynamics.ActiveReports.PageFooter
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(RptNaiyoTmpBike01))
        Me.PageHeader = New DataDynamics.ActiveReports.PageHeader()
        Me.Detail = New DataDynamics.ActiveReports.Detail()
        Me.shpRowTitle1 = New DataDynamics.ActiveReports.Shape()
        Me.shpRowTitle2 = New DataDynamics.ActiveReports.Shape()
        Me.shpRowTitle3 = New DataDynamics.ActiveReports.Shape()
        Me.shpRowTitle4 = New DataDynamics.ActiveReports.Shape()
        Me.shpRowTitle5 = New DataDynamics.ActiveReports.Shape()
        Me.shpRowTitle6 = New DataDynamics.ActiveReports.Shape()
        Me.linDot = New DataDynamics.ActiveReports.Line()
        Me.txtMsgTitle = New DataDynamics.ActiveReports.TextBox()
        Me.txtMsgNaiyo = New DataDynamics.ActiveReports.TextBox()
        Me.txtMsgTenkenTitle = New DataDynamics.ActiveReports.TextBox()
        Me.txtKyotsuMsg = New DataDynamics.ActiveReports.TextBox()
        Me.Label1 = New DataDynamics.ActiveReports.Label()
        Me.Label2 = New DataDynamics.ActiveReports.Label()
        Me.Label3 = New DataDynamics.ActiveReports.Label()
        Me.Label4 = New DataDynamics.ActiveReports.Label()
        Me.Label5 = New DataDynamics.ActiveReports.Label()
        Me.Label6 = New DataDynamics.ActiveReports.Label()
        Me.txtKishu = New DataDynamics.ActiveReports.TextBox()
        Me.txtSharyoNo = New DataDynamics.ActiveReports.TextBox()
        Me.txtShataiNo = New DataDynamics.ActiveReports.TextBox()
        Me.txtShonendoTorokuDate = New DataDynamics.ActiveReports.TextBox()
        Me.txtShakenKigen = New DataDynamics.ActiveReports.TextBox()
        Me.txtJibaisekiKigen = New DataDynamics.ActiveReports.TextBox()
        Me.linMsgTitleTop = New DataDynamics.ActiveReports.Line()
        Me.linMsgTitleBottom = New DataDynamics.ActiveReports.Line()
        Me.linMsgTenkenTitleTop = New DataDynamics.ActiveReports.Line()
        Me.linMsgTenkenTitleBottom = New DataDynamics.ActiveReports.Line()
        Me.shpRowBorder1 = New DataDynamics.ActiveReports.Shape()
        Me.shpRowBorder2 = New DataDynamics.ActiveReports.Shape()
        Me.shpRowBorder3 = New DataDynamics.ActiveReports.Shape()
        Me.shpRowBorder4 = New DataDynamics.ActiveReports.Shape()
        Me.shpRowBorder5 = New DataDynamics.ActiveReports.Shape()
        Me.shpRowBorder6 = New DataDynamics.ActiveReports.Shape()
        Me.PageFooter = New DataDynamics.ActiveReports.PageFooter()
        CType(Me.txtMsgTitle, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMsgNaiyo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMsgTenkenTitle, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtKyotsuMsg, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtKishu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSharyoNo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtShataiNo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtShonendoTorokuDate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtShakenKigen, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtJibaisekiKigen, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'PageHeader
        '
        Me.PageHeader.Height = 0!
        Me.PageHeader.Name = "PageHeader"
        '
        'Detail
        '
        Me.Detail.CanGrow = False
        Me.Detail.ColumnSpacing = 0!
        Me.Detail.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.shpRowTitle1, Me.shpRowTitle2, Me.shpRowTitle3, Me.shpRowTitle4, Me.shpRowTitle5, Me.shpRowTitle6, Me.linDot, Me.txtMsgTitle, Me.txtMsgNaiyo, Me.txtMsgTenkenTitle, Me.txtKyotsuMsg, Me.Label1, Me.Label2, Me.Label3, Me.Label4, Me.Label5, Me.Label6, Me.txtKishu, Me.txtSharyoNo, Me.txtShataiNo, Me.txtShonendoTorokuDate, Me.txtShakenKigen, Me.txtJibaisekiKigen, Me.linMsgTitleTop, Me.linMsgTitleBottom, Me.linMsgTenkenTitleTop, Me.linMsgTenkenTitleBottom, Me.shpRowBorder1, Me.shpRowBorder2, Me.shpRowBorder3, Me.shpRowBorder4, Me.shpRowBorder5, Me.shpRowBorder6})
        Me.Detail.Height = 5.433071!
        Me.Detail.KeepTogether = True
        Me.Detail.Name = "Detail"
        '
        'shpRowTitle1
        '
        Me.shpRowTitle1.BackColor = System.Drawing.Color.DimGray
        Me.shpRowTitle1.Height = 0.1968504!
        Me.shpRowTitle1.Left = 4.448819!
        Me.shpRowTitle1.LineStyle = DataDynamics.ActiveReports.LineStyle.Transparent
        Me.shpRowTitle1.LineWeight = 0!
        Me.shpRowTitle1.Name = "shpRowTitle1"
        Me.shpRowTitle1.RoundingRadius = 0!
        Me.shpRowTitle1.Top = 3.425197!
        Me.shpRowTitle1.Width = 1.102362!
        '
        'shpRowTitle2
        '
        Me.shpRowTitle2.BackColor = System.Drawing.Color.DarkGray
        Me.shpRowTitle2.Height = 0.1968504!
        Me.shpRowTitle2.Left = 4.448819!
        Me.shpRowTitle2.LineStyle = DataDynamics.ActiveReports.LineStyle.Transparent
        Me.shpRowTitle2.LineWeight = 0!
        Me.shpRowTitle2.Name = "shpRowTitle2"
        Me.shpRowTitle2.RoundingRadius = 0!
        Me.shpRowTitle2.Top = 3.700788!
        Me.shpRowTitle2.Width = 1.102362!
        '
        'shpRowTitle3
        '
        Me.shpRowTitle3.BackColor = System.Drawing.Color.DimGray
        Me.shpRowTitle3.Height = 0.1968504!
        Me.shpRowTitle3.Left = 4.448819!
        Me.shpRowTitle3.LineStyle = DataDynamics.ActiveReports.LineStyle.Transparent
        Me.shpRowTitle3.LineWeight = 0!
        Me.shpRowTitle3.Name = "shpRowTitle3"
        Me.shpRowTitle3.RoundingRadius = 0!
        Me.shpRowTitle3.Top = 3.976378!
        Me.shpRowTitle3.Width = 1.102362!
        '
        'shpRowTitle4
        '
        Me.shpRowTitle4.BackColor = System.Drawing.Color.DarkGray
        Me.shpRowTitle4.Height = 0.1968504!
        Me.shpRowTitle4.Left = 4.448819!
        Me.shpRowTitle4.LineStyle = DataDynamics.ActiveReports.LineStyle.Transparent
        Me.shpRowTitle4.LineWeight = 0!
        Me.shpRowTitle4.Name = "shpRowTitle4"
        Me.shpRowTitle4.RoundingRadius = 0!
        Me.shpRowTitle4.Top = 4.251969!
        Me.shpRowTitle4.Width = 1.102362!
        '
        'shpRowTitle5
        '
        Me.shpRowTitle5.BackColor = System.Drawing.Color.DimGray
        Me.shpRowTitle5.Height = 0.1968504!
        Me.shpRowTitle5.Left = 4.448819!
        Me.shpRowTitle5.LineStyle = DataDynamics.ActiveReports.LineStyle.Transparent
        Me.shpRowTitle5.LineWeight = 0!
        Me.shpRowTitle5.Name = "shpRowTitle5"
        Me.shpRowTitle5.RoundingRadius = 0!
        Me.shpRowTitle5.Top = 4.527559!
        Me.shpRowTitle5.Width = 1.102362!
        '
        'shpRowTitle6
        '
        Me.shpRowTitle6.BackColor = System.Drawing.Color.DarkGray
        Me.shpRowTitle6.Height = 0.1968504!
        Me.shpRowTitle6.Left = 4.448819!
        Me.shpRowTitle6.LineStyle = DataDynamics.ActiveReports.LineStyle.Transparent
        Me.shpRowTitle6.LineWeight = 0!
        Me.shpRowTitle6.Name = "shpRowTitle6"
        Me.shpRowTitle6.RoundingRadius = 0!
        Me.shpRowTitle6.Top = 4.80315!
        Me.shpRowTitle6.Width = 1.102362!
        '
        'linDot
        '
        Me.linDot.Height = 5.433072!
        Me.linDot.Left = 4.015749!
        Me.linDot.LineStyle = DataDynamics.ActiveReports.LineStyle.DashDotDot
        Me.linDot.LineWeight = 1.0!
        Me.linDot.Name = "linDot"
        Me.linDot.Top = 0!
        Me.linDot.Visible = False
        Me.linDot.Width = 0!
        Me.linDot.X1 = 4.015749!
        Me.linDot.X2 = 4.015749!
        Me.linDot.Y1 = 0!
        Me.linDot.Y2 = 5.433072!
        '
        'txtMsgTitle
        '
        Me.txtMsgTitle.CanGrow = False
        Me.txtMsgTitle.DataField = "MsgTitle"
        Me.txtMsgTitle.Height = 0.4330709!
        Me.txtMsgTitle.Left = 4.448819!
        Me.txtMsgTitle.Name = "txtMsgTitle"
        Me.txtMsgTitle.Style = "font-family: ＭＳ ゴシック; font-size: 20.25pt; text-align: center; vertical-align: mi" & _
            "ddle; white-space: nowrap"
        Me.txtMsgTitle.Text = "車検案内５６７８９０"
        Me.txtMsgTitle.Top = 1.023622!
        Me.txtMsgTitle.Width = 2.834646!
        '
        'txtMsgNaiyo
        '
        Me.txtMsgNaiyo.CanGrow = False
        Me.txtMsgNaiyo.DataField = "MsgNaiyo"
        Me.txtMsgNaiyo.Height = 1.299213!
        Me.txtMsgNaiyo.Left = 4.488189!
        Me.txtMsgNaiyo.LineSpacing = 3.0!
        Me.txtMsgNaiyo.Name = "txtMsgNaiyo"
        Me.txtMsgNaiyo.Style = "font-family: ＭＳ ゴシック; font-size: 9pt"
        Me.txtMsgNaiyo.Text = "切替メッセージ８９０１２３４５６７８９０１２３４５６７８９" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
            "１２３４５６７８９０１２３４５６７８９０１２３４５６７８９" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
            "１２３４５６７８９０１２３４５６７８９０１２３４５６７８９" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
            "１２３４５６７８９０１２３４５６７８９０１２３４５６７８９" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
            "１２３４５６７８９０１２３４５６７８９０１２３４５６７８９" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
            "１２３４５６７８９０" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
            "１２３４５６７８９０" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
            "１２３４５６７８９０"
        Me.txtMsgNaiyo.Top = 1.535433!
        Me.txtMsgNaiyo.Width = 2.795276!
        '
        'txtMsgTenkenTitle
        '
        Me.txtMsgTenkenTitle.CanGrow = False
        Me.txtMsgTenkenTitle.DataField = "MsgTenkenTitle"
        Me.txtMsgTenkenTitle.Height = 0.2755904!
        Me.txtMsgTenkenTitle.Left = 4.448819!
        Me.txtMsgTenkenTitle.Name = "txtMsgTenkenTitle"
        Me.txtMsgTenkenTitle.Style = "font-family: ＭＳ ゴシック; font-size: 12pt; text-align: center; vertical-align: midd" & _
            "le; white-space: nowrap"
        Me.txtMsgTenkenTitle.Text = "車検案内タイトル９０１"
        Me.txtMsgTenkenTitle.Top = 2.952756!
        Me.txtMsgTenkenTitle.Width = 2.834646!
        '
        'txtKyotsuMsg
        '
        Me.txtKyotsuMsg.CanGrow = False
        Me.txtKyotsuMsg.DataField = "KyotsuMsg"
        Me.txtKyotsuMsg.Height = 0.984252!
        Me.txtKyotsuMsg.Left = 0.5905512!
        Me.txtKyotsuMsg.LineSpacing = 3.0!
        Me.txtKyotsuMsg.Name = "txtKyotsuMsg"
        Me.txtKyotsuMsg.Style = "font-family: ＭＳ ゴシック; font-size: 9pt"
        Me.txtKyotsuMsg.Text = "共通案内メッセージ０１２３４５６７８９０１２３４５６７８９０１２３４５６７８９０１２３４５６７８９０" & _
            "１２３４５６７８９０１２３４５６７８９０１２３４５６７８９０１２３４５６７８９０" & _
            "１２３４５６７８９０１２３４５６７８９０１２３４５６７８９０１２３４５６７８９０" & _
            "１２３４５６７８９０"
        Me.txtKyotsuMsg.Top = 4.015749!
        Me.txtKyotsuMsg.Width = 3.031496!
        '
        'Label1
        '
        Me.Label1.Height = 0.1574803!
        Me.Label1.HyperLink = Nothing
        Me.Label1.Left = 4.488189!
        Me.Label1.Name = "Label1"
        Me.Label1.Style = "color: White; font-family: ＭＳ ゴシック; font-size: 9pt; vertical-align: middle"
        Me.Label1.Text = "車種"
        Me.Label1.Top = 3.464567!
        Me.Label1.Width = 0.7874016!
        '
        'Label2
        '
        Me.Label2.Height = 0.1574803!
        Me.Label2.HyperLink = Nothing
        Me.Label2.Left = 4.488189!
        Me.Label2.Name = "Label2"
        Me.Label2.Style = "color: White; font-family: ＭＳ ゴシック; font-size: 9pt; vertical-align: middle"
        Me.Label2.Text = "車両番号"
        Me.Label2.Top = 3.740158!
        Me.Label2.Width = 0.7874016!
        '
        'Label3
        '
        Me.Label3.Height = 0.1574803!
        Me.Label3.HyperLink = Nothing
        Me.Label3.Left = 4.488189!
        Me.Label3.Name = "Label3"
        Me.Label3.Style = "color: White; font-family: ＭＳ ゴシック; font-size: 9pt; vertical-align: middle"
        Me.Label3.Text = "車体番号"
        Me.Label3.Top = 4.015748!
        Me.Label3.Width = 0.7874016!
        '
        'Label4
        '
        Me.Label4.Height = 0.1574803!
        Me.Label4.HyperLink = Nothing
        Me.Label4.Left = 4.488189!
        Me.Label4.Name = "Label4"
        Me.Label4.Style = "color: White; font-family: ＭＳ ゴシック; font-size: 9pt; vertical-align: middle"
        Me.Label4.Text = "初年度登録年月日"
        Me.Label4.Top = 4.291339!
        Me.Label4.Width = 1.062992!
        '
        'Label5
        '
        Me.Label5.Height = 0.1574803!
        Me.Label5.HyperLink = Nothing
        Me.Label5.Left = 4.488189!
        Me.Label5.Name = "Label5"
        Me.Label5.Style = "color: White; font-family: ＭＳ ゴシック; font-size: 9pt; vertical-align: middle"
        Me.Label5.Text = "車検満了日"
        Me.Label5.Top = 4.566929!
        Me.Label5.Width = 0.7874016!
        '
        'Label6
        '
        Me.Label6.Height = 0.1574803!
        Me.Label6.HyperLink = Nothing
        Me.Label6.Left = 4.488189!
        Me.Label6.Name = "Label6"
        Me.Label6.Style = "color: White; font-family: ＭＳ ゴシック; font-size: 9pt; vertical-align: middle"
        Me.Label6.Text = "自賠責保険満了日"
        Me.Label6.Top = 4.84252!
        Me.Label6.Width = 1.062992!
        '
        'txtKishu
        '
        Me.txtKishu.CanGrow = False
        Me.txtKishu.DataField = "Kishu"
        Me.txtKishu.Height = 0.1574803!
        Me.txtKishu.Left = 5.629921!
        Me.txtKishu.Name = "txtKishu"
        Me.txtKishu.Style = "font-family: ＭＳ ゴシック; font-size: 9pt; vertical-align: middle; white-space: nowra" & _
            "p"
        Me.txtKishu.Text = "機種名４５６７８９０１２３"
        Me.txtKishu.Top = 3.464567!
        Me.txtKishu.Width = 1.653543!
        '
        'txtSharyoNo
        '
        Me.txtSharyoNo.CanGrow = False
        Me.txtSharyoNo.DataField = "SharyoNo"
        Me.txtSharyoNo.Height = 0.1574803!
        Me.txtSharyoNo.Left = 5.629921!
        Me.txtSharyoNo.Name = "txtSharyoNo"
        Me.txtSharyoNo.Style = "font-family: ＭＳ ゴシック; font-size: 9pt; vertical-align: middle; white-space: nowra" & _
            "p"
        Me.txtSharyoNo.Text = "SharyoNo"
        Me.txtSharyoNo.Top = 3.740158!
        Me.txtSharyoNo.Width = 1.653543!
        '
        'txtShataiNo
        '
        Me.txtShataiNo.CanGrow = False
        Me.txtShataiNo.DataField = "ShataiNo"
        Me.txtShataiNo.Height = 0.1574803!
        Me.txtShataiNo.Left = 5.629921!
        Me.txtShataiNo.Name = "txtShataiNo"
        Me.txtShataiNo.Style = "font-family: ＭＳ ゴシック; font-size: 9pt; vertical-align: middle; white-space: nowra" & _
            "p"
        Me.txtShataiNo.Text = "ShataiNo"
        Me.txtShataiNo.Top = 4.015748!
        Me.txtShataiNo.Width = 1.653543!
        '
        'txtShonendoTorokuDate
        '
        Me.txtShonendoTorokuDate.CanGrow = False
        Me.txtShonendoTorokuDate.DataField = "ShonendoTorokuDate"
        Me.txtShonendoTorokuDate.Height = 0.1574803!
        Me.txtShonendoTorokuDate.Left = 5.629921!
        Me.txtShonendoTorokuDate.Name = "txtShonendoTorokuDate"
        Me.txtShonendoTorokuDate.Style = "font-family: ＭＳ ゴシック; font-size: 9pt; vertical-align: middle; white-space: nowra" & _
            "p"
        Me.txtShonendoTorokuDate.Text = "2013年01月01日"
        Me.txtShonendoTorokuDate.Top = 4.291339!
        Me.txtShonendoTorokuDate.Width = 1.653543!
        '
        'txtShakenKigen
        '
        Me.txtShakenKigen.CanGrow = False
        Me.txtShakenKigen.DataField = "ShakenKigen"
        Me.txtShakenKigen.Height = 0.1574803!
        Me.txtShakenKigen.Left = 5.629921!
        Me.txtShakenKigen.Name = "txtShakenKigen"
        Me.txtShakenKigen.Style = "font-family: ＭＳ ゴシック; font-size: 9pt; vertical-align: middle; white-space: nowra" & _
            "p"
        Me.txtShakenKigen.Text = "ShakenKigen"
        Me.txtShakenKigen.Top = 4.566929!
        Me.txtShakenKigen.Width = 1.653543!
        '
        'txtJibaisekiKigen
        '
        Me.txtJibaisekiKigen.CanGrow = False
        Me.txtJibaisekiKigen.DataField = "JibaisekiKigen"
        Me.txtJibaisekiKigen.Height = 0.1574803!
        Me.txtJibaisekiKigen.Left = 5.629921!
        Me.txtJibaisekiKigen.Name = "txtJibaisekiKigen"
        Me.txtJibaisekiKigen.Style = "font-family: ＭＳ ゴシック; font-size: 9pt; vertical-align: middle; white-space: nowra" & _
            "p"
        Me.txtJibaisekiKigen.Text = "JibaisekiKigen"
        Me.txtJibaisekiKigen.Top = 4.84252!
        Me.txtJibaisekiKigen.Width = 1.653543!
        '
        'linMsgTitleTop
        '
        Me.linMsgTitleTop.Height = 0!
        Me.linMsgTitleTop.Left = 4.448819!
        Me.linMsgTitleTop.LineWeight = 3.0!
        Me.linMsgTitleTop.Name = "linMsgTitleTop"
        Me.linMsgTitleTop.Top = 0.984252!
        Me.linMsgTitleTop.Width = 2.834646!
        Me.linMsgTitleTop.X1 = 4.448819!
        Me.linMsgTitleTop.X2 = 7.283465!
        Me.linMsgTitleTop.Y1 = 0.984252!
        Me.linMsgTitleTop.Y2 = 0.984252!
        '
        'linMsgTitleBottom
        '
        Me.linMsgTitleBottom.Height = 0!
        Me.linMsgTitleBottom.Left = 4.448819!
        Me.linMsgTitleBottom.LineWeight = 3.0!
        Me.linMsgTitleBottom.Name = "linMsgTitleBottom"
        Me.linMsgTitleBottom.Top = 1.456693!
        Me.linMsgTitleBottom.Width = 2.834646!
        Me.linMsgTitleBottom.X1 = 4.448819!
        Me.linMsgTitleBottom.X2 = 7.283465!
        Me.linMsgTitleBottom.Y1 = 1.456693!
        Me.linMsgTitleBottom.Y2 = 1.456693!
        '
        'linMsgTenkenTitleTop
        '
        Me.linMsgTenkenTitleTop.Height = 0!
        Me.linMsgTenkenTitleTop.Left = 4.448819!
        Me.linMsgTenkenTitleTop.LineWeight = 3.0!
        Me.linMsgTenkenTitleTop.Name = "linMsgTenkenTitleTop"
        Me.linMsgTenkenTitleTop.Top = 2.913386!
        Me.linMsgTenkenTitleTop.Width = 2.834646!
        Me.linMsgTenkenTitleTop.X1 = 4.448819!
        Me.linMsgTenkenTitleTop.X2 = 7.283465!
        Me.linMsgTenkenTitleTop.Y1 = 2.913386!
        Me.linMsgTenkenTitleTop.Y2 = 2.913386!
        '
        'linMsgTenkenTitleBottom
        '
        Me.linMsgTenkenTitleBottom.Height = 0!
        Me.linMsgTenkenTitleBottom.Left = 4.448819!
        Me.linMsgTenkenTitleBottom.LineWeight = 3.0!
        Me.linMsgTenkenTitleBottom.Name = "linMsgTenkenTitleBottom"
        Me.linMsgTenkenTitleBottom.Top = 3.228347!
        Me.linMsgTenkenTitleBottom.Width = 2.834646!
        Me.linMsgTenkenTitleBottom.X1 = 4.448819!
        Me.linMsgTenkenTitleBottom.X2 = 7.283465!
        Me.linMsgTenkenTitleBottom.Y1 = 3.228347!
        Me.linMsgTenkenTitleBottom.Y2 = 3.228347!
        '
        'shpRowBorder1
        '
        Me.shpRowBorder1.Height = 0.2047244!
        Me.shpRowBorder1.Left = 4.448819!
        Me.shpRowBorder1.LineWeight = 2.0!
        Me.shpRowBorder1.Name = "shpRowBorder1"
        Me.shpRowBorder1.RoundingRadius = 0!
        Me.shpRowBorder1.Top = 3.42126!
        Me.shpRowBorder1.Width = 2.834646!
        '
        'shpRowBorder2
        '
        Me.shpRowBorder2.Height = 0.2047244!
        Me.shpRowBorder2.Left = 4.448819!
        Me.shpRowBorder2.LineWeight = 2.0!
        Me.shpRowBorder2.Name = "shpRowBorder2"
        Me.shpRowBorder2.RoundingRadius = 0!
        Me.shpRowBorder2.Top = 3.696851!
        Me.shpRowBorder2.Width = 2.834646!
        '
        'shpRowBorder3
        '
        Me.shpRowBorder3.Height = 0.2047244!
        Me.shpRowBorder3.Left = 4.448819!
        Me.shpRowBorder3.LineWeight = 2.0!
        Me.shpRowBorder3.Name = "shpRowBorder3"
        Me.shpRowBorder3.RoundingRadius = 0!
        Me.shpRowBorder3.Top = 3.972441!
        Me.shpRowBorder3.Width = 2.834646!
        '
        'shpRowBorder4
        '
        Me.shpRowBorder4.Height = 0.2047244!
        Me.shpRowBorder4.Left = 4.448819!
        Me.shpRowBorder4.LineWeight = 2.0!
        Me.shpRowBorder4.Name = "shpRowBorder4"
        Me.shpRowBorder4.RoundingRadius = 0!
        Me.shpRowBorder4.Top = 4.248032!
        Me.shpRowBorder4.Width = 2.834646!
        '
        'shpRowBorder5
        '
        Me.shpRowBorder5.Height = 0.2047244!
        Me.shpRowBorder5.Left = 4.448819!
        Me.shpRowBorder5.LineWeight = 2.0!
        Me.shpRowBorder5.Name = "shpRowBorder5"
        Me.shpRowBorder5.RoundingRadius = 0!
        Me.shpRowBorder5.Top = 4.523622!
        Me.shpRowBorder5.Width = 2.834646!
        '
        'shpRowBorder6
        '
        Me.shpRowBorder6.Height = 0.2047244!
        Me.shpRowBorder6.Left = 4.448819!
        Me.shpRowBorder6.LineWeight = 2.0!
        Me.shpRowBorder6.Name = "shpRowBorder6"
        Me.shpRowBorder6.RoundingRadius = 0!
        Me.shpRowBorder6.Top = 4.799212!
        Me.shpRowBorder6.Width = 2.834646!
        '
        'PageFooter
        '
        Me.PageFooter.Height = 0!
        Me.PageFooter.Name = "PageFooter"
        '
        'RptNaiyoTmpBike01
        '
        Me.MasterReport = False
        Me.PageSettings.DefaultPaperSize = False
        Me.PageSettings.Margins.Bottom = 0.1968504!
        Me.PageSettings.Margins.Left = 0.1968504!
        Me.PageSettings.Margins.Right = 0.1968504!
        Me.PageSettings.Margins.Top = 0.1968504!
        Me.PageSettings.Orientation = DataDynamics.ActiveReports.Document.PageOrientation.Landscape
        Me.PageSettings.PaperHeight = 8.267716!
        Me.PageSettings.PaperKind = System.Drawing.Printing.PaperKind.A5
        Me.PageSettings.PaperWidth = 5.826772!
        Me.PrintWidth = 7.874016!
        Me.Sections.Add(Me.PageHeader)
        Me.Sections.Add(Me.Detail)
        Me.Sections.Add(Me.PageFooter)
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-style: normal; text-decoration: none; font-weight: normal; font-size: 10pt; color" & _
                    ": Black; font-family: MS UI Gothic; ddo-char-set: 128", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-size: 16pt; font-weight: bold", "Heading1", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-size: 14pt; font-weight: bold", "Heading2", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-size: 13pt; font-weight: bold", "Heading3", "Normal"))
        CType(Me.txtMsgTitle, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMsgNaiyo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMsgTenkenTitle, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKyotsuMsg, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKishu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSharyoNo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtShataiNo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtShonendoTorokuDate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtShakenKigen, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtJibaisekiKigen, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub
    Private WithEvents linDot As DataDynamics.ActiveReports.Line
    Private WithEvents txtMsgTitle As DataDynamics.ActiveReports.TextBox
    Private WithEvents txtMsgNaiyo As DataDynamics.ActiveReports.TextBox
    Private WithEvents txtMsgTenkenTitle As DataDynamics.ActiveReports.TextBox
    Private WithEvents txtKyotsuMsg As DataDynamics.ActiveReports.TextBox
    Private WithEvents Label1 As DataDynamics.ActiveReports.Label
    Private WithEvents Label2 As DataDynamics.ActiveReports.Label
    Private WithEvents Label3 As DataDynamics.ActiveReports.Label
    Private WithEvents Label4 As DataDynamics.ActiveReports.Label
    Private WithEvents Label5 As DataDynamics.ActiveReports.Label
    Private WithEvents Label6 As DataDynamics.ActiveReports.Label
    Private WithEvents txtKishu As DataDynamics.ActiveReports.TextBox
    Private WithEvents txtSharyoNo As DataDynamics.ActiveReports.TextBox
    Private WithEvents txtShataiNo As DataDynamics.ActiveReports.TextBox
    Private WithEvents txtShonendoTorokuDate As DataDynamics.ActiveReports.TextBox
    Private WithEvents txtShakenKigen As DataDynamics.ActiveReports.TextBox
    Private WithEvents txtJibaisekiKigen As DataDynamics.ActiveReports.TextBox
    Private WithEvents linMsgTitleTop As DataDynamics.ActiveReports.Line
    Private WithEvents linMsgTitleBottom As DataDynamics.ActiveReports.Line
    Private WithEvents linMsgTenkenTitleTop As DataDynamics.ActiveReports.Line
    Private WithEvents linMsgTenkenTitleBottom As DataDynamics.ActiveReports.Line
    Private WithEvents shpRowTitle1 As DataDynamics.ActiveReports.Shape
    Private WithEvents shpRowTitle2 As DataDynamics.ActiveReports.Shape
    Private WithEvents shpRowTitle3 As DataDynamics.ActiveReports.Shape
    Private WithEvents shpRowTitle4 As DataDynamics.ActiveReports.Shape
    Private WithEvents shpRowTitle5 As DataDynamics.ActiveReports.Shape
    Private WithEvents shpRowTitle6 As DataDynamics.ActiveReports.Shape
    Private WithEvents shpRowBorder1 As DataDynamics.ActiveReports.Shape
    Private WithEvents shpRowBorder2 As DataDynamics.ActiveReports.Shape
    Private WithEvents shpRowBorder3 As DataDynamics.ActiveReports.Shape
    Private WithEvents shpRowBorder4 As DataDynamics.ActiveReports.Shape
    Private WithEvents shpRowBorder5 As DataDynamics.ActiveReports.Shape
    Private WithEvents shpRowBorder6 As DataDynamics.ActiveReports.Shape

End Class
