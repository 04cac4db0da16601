Imports LibCommon

''' <summary>
''' Lays out an A5 landscape page whose Detail band holds a message title, message body, inspection
''' title, vehicle table and common message, all inside a 3.74-inch-wide block at x = 0.
''' Report_ReportStart may compress the table and move the block right. Report_DataInitialize
''' declares the bound fields. Report_FetchData fills them from ReportSetting and the Tok row for
''' SeqNo.
''' </summary>
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Public Class RptNaiyoAnnai
    Inherits LibReport.HagakiReportBase

    'レポート デザイナーで必要です。
    Private WithEvents PageHeader As DataDynamics.ActiveReports.PageHeader
    ''' <summary>
    ''' Detail is 5.433071 high and cannot grow, so each record prints one fixed block. 5.433071
    ''' plus the top and bottom margins of 0.1968504 gives 5.826772, the full paper height.
    ''' </summary>
    Private WithEvents Detail As DataDynamics.ActiveReports.Detail
    Private WithEvents PageFooter As DataDynamics.ActiveReports.PageFooter

    ''' <summary>
    ''' Added to the X of every Detail control when the image goes on the left. The block spans 0 to
    ''' 3.74 inches, and after the shift it spans 4.13 to 7.87, just inside the 7.874-inch
    ''' PrintWidth.
    ''' </summary>
    Private Const MovePosition As Single = 4.13

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        ' InitializeComponent must run after the base constructor so every control exists before
        ' ReportStart reads it.
        MyBase.New()
        InitializeComponent()
    End Sub

    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Nothing of its own is released here; all disposal is left to the base class.
        MyBase.Dispose(disposing)
    End Sub

    'メモ: 以下のプロシージャは ActiveReports デザイナーで必要です。
    'ActiveReports デザイナーを使用して変更できます。
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(RptNaiyoAnnai))
        Me.PageHeader = New DataDynamics.ActiveReports.PageHeader
        Me.Detail = New DataDynamics.ActiveReports.Detail
        Me.shpKyotsuMsg = New DataDynamics.ActiveReports.Shape
        Me.shpMeiBack3 = New DataDynamics.ActiveReports.Shape
        Me.shpMeiBack2 = New DataDynamics.ActiveReports.Shape
        Me.shpMeiBack1 = New DataDynamics.ActiveReports.Shape
        Me.shpMeiOutline = New DataDynamics.ActiveReports.Shape
        Me.shpMsgTenkenTitle = New DataDynamics.ActiveReports.Shape
        Me.txtMsgTitle = New DataDynamics.ActiveReports.TextBox
        Me.txtMsgNaiyo = New DataDynamics.ActiveReports.TextBox
        Me.txtMsgTenkenTitle = New DataDynamics.ActiveReports.TextBox
        Me.Label1 = New DataDynamics.ActiveReports.Label
        Me.txtKishu = New DataDynamics.ActiveReports.TextBox
        Me.Label2 = New DataDynamics.ActiveReports.Label
        Me.txtSharyoNo = New DataDynamics.ActiveReports.TextBox
        Me.Label3 = New DataDynamics.ActiveReports.Label
        Me.txtShataiNo = New DataDynamics.ActiveReports.TextBox
        Me.Label4 = New DataDynamics.ActiveReports.Label
        Me.txtShakenKigen = New DataDynamics.ActiveReports.TextBox
        Me.Label5 = New DataDynamics.ActiveReports.Label
        Me.txtJibaisekiKigen = New DataDynamics.ActiveReports.TextBox
        Me.txtKyotsuMsg = New DataDynamics.ActiveReports.TextBox
        Me.linDot = New DataDynamics.ActiveReports.Line
        Me.linMsgTitle = New DataDynamics.ActiveReports.Line
        Me.linRow1 = New DataDynamics.ActiveReports.Line
        Me.linRow2 = New DataDynamics.ActiveReports.Line
        Me.linRow3 = New DataDynamics.ActiveReports.Line
        Me.linRow5 = New DataDynamics.ActiveReports.Line
        Me.Label6 = New DataDynamics.ActiveReports.Label
        Me.txtShonendoTorokuDate = New DataDynamics.ActiveReports.TextBox
        Me.linRow4 = New DataDynamics.ActiveReports.Line
        Me.linCol = New DataDynamics.ActiveReports.Line
        Me.PageFooter = New DataDynamics.ActiveReports.PageFooter
        CType(Me.txtMsgTitle, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMsgNaiyo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMsgTenkenTitle, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtKishu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSharyoNo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtShataiNo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtShakenKigen, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtJibaisekiKigen, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtKyotsuMsg, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtShonendoTorokuDate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'PageHeader
        '
        Me.PageHeader.Height = 0.0!
        Me.PageHeader.Name = "PageHeader"
        '
        'Detail
        '
        Me.Detail.CanGrow = False
        Me.Detail.ColumnSpacing = 0.0!
        Me.Detail.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.shpKyotsuMsg, Me.shpMeiBack3, Me.shpMeiBack2, Me.shpMeiBack1, Me.shpMeiOutline, Me.shpMsgTenkenTitle, Me.txtMsgTitle, Me.txtMsgNaiyo, Me.txtMsgTenkenTitle, Me.Label1, Me.txtKishu, Me.Label2, Me.txtSharyoNo, Me.Label3, Me.txtShataiNo, Me.Label4, Me.txtShakenKigen, Me.Label5, Me.txtJibaisekiKigen, Me.txtKyotsuMsg, Me.linDot, Me.linMsgTitle, Me.linRow1, Me.linRow2, Me.linRow3, Me.linRow5, Me.Label6, Me.txtShonendoTorokuDate, Me.linRow4, Me.linCol})
        Me.Detail.Height = 5.433071!
        Me.Detail.KeepTogether = True
        Me.Detail.Name = "Detail"
        '
        'shpKyotsuMsg
        '
        Me.shpKyotsuMsg.BackColor = System.Drawing.Color.WhiteSmoke
        Me.shpKyotsuMsg.Height = 1.338583!
        Me.shpKyotsuMsg.Left = 0.0!
        Me.shpKyotsuMsg.LineWeight = 2.0!
        Me.shpKyotsuMsg.Name = "shpKyotsuMsg"
        Me.shpKyotsuMsg.RoundingRadius = 0.0!
        Me.shpKyotsuMsg.Top = 3.897638!
        Me.shpKyotsuMsg.Width = 3.740158!
        '
        'shpMeiBack3
        '
        Me.shpMeiBack3.BackColor = System.Drawing.Color.FromArgb(CType(CType(245, Byte), Integer), CType(CType(245, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.shpMeiBack3.Height = 0.2362205!
        Me.shpMeiBack3.Left = 0.0!
        Me.shpMeiBack3.LineStyle = DataDynamics.ActiveReports.LineStyle.Transparent
        Me.shpMeiBack3.LineWeight = 0.0!
        Me.shpMeiBack3.Name = "shpMeiBack3"
        Me.shpMeiBack3.RoundingRadius = 0.0!
        Me.shpMeiBack3.Top = 3.346457!
        Me.shpMeiBack3.Width = 3.740158!
        '
        'shpMeiBack2
        '
        Me.shpMeiBack2.BackColor = System.Drawing.Color.FromArgb(CType(CType(245, Byte), Integer), CType(CType(245, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.shpMeiBack2.Height = 0.2362205!
        Me.shpMeiBack2.Left = 0.0!
        Me.shpMeiBack2.LineStyle = DataDynamics.ActiveReports.LineStyle.Transparent
        Me.shpMeiBack2.LineWeight = 0.0!
        Me.shpMeiBack2.Name = "shpMeiBack2"
        Me.shpMeiBack2.RoundingRadius = 0.0!
        Me.shpMeiBack2.Top = 2.874016!
        Me.shpMeiBack2.Width = 3.740158!
        '
        'shpMeiBack1
        '
        Me.shpMeiBack1.BackColor = System.Drawing.Color.FromArgb(CType(CType(245, Byte), Integer), CType(CType(245, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.shpMeiBack1.Height = 0.2362205!
        Me.shpMeiBack1.Left = 0.0!
        Me.shpMeiBack1.LineStyle = DataDynamics.ActiveReports.LineStyle.Transparent
        Me.shpMeiBack1.LineWeight = 0.0!
        Me.shpMeiBack1.Name = "shpMeiBack1"
        Me.shpMeiBack1.RoundingRadius = 0.0!
        Me.shpMeiBack1.Top = 2.401575!
        Me.shpMeiBack1.Width = 3.740158!
        '
        'shpMeiOutline
        '
        Me.shpMeiOutline.Height = 1.417323!
        Me.shpMeiOutline.Left = 0.0!
        Me.shpMeiOutline.LineWeight = 2.0!
        Me.shpMeiOutline.Name = "shpMeiOutline"
        Me.shpMeiOutline.RoundingRadius = 0.0!
        Me.shpMeiOutline.Top = 2.401575!
        Me.shpMeiOutline.Width = 3.740158!
        '
        'shpMsgTenkenTitle
        '
        Me.shpMsgTenkenTitle.BackColor = System.Drawing.Color.Gainsboro
        Me.shpMsgTenkenTitle.Height = 0.3937007!
        Me.shpMsgTenkenTitle.Left = 0.8267717!
        Me.shpMsgTenkenTitle.LineWeight = 2.0!
        Me.shpMsgTenkenTitle.Name = "shpMsgTenkenTitle"
        Me.shpMsgTenkenTitle.RoundingRadius = 0.0!
        Me.shpMsgTenkenTitle.Top = 1.889764!
        Me.shpMsgTenkenTitle.Width = 2.086614!
        '
        'txtMsgTitle
        '
        Me.txtMsgTitle.CanGrow = False
        Me.txtMsgTitle.DataField = "MsgTitle"
        Me.txtMsgTitle.Height = 0.3149606!
        Me.txtMsgTitle.Left = 0.0!
        Me.txtMsgTitle.Name = "txtMsgTitle"
        Me.txtMsgTitle.Style = "font-family: ＭＳ ゴシック; font-size: 12pt; text-align: center; vertical-align: middl" & _
            "e; white-space: nowrap"
        Me.txtMsgTitle.Text = "この度はお買い上げありがとうございました１２"
        Me.txtMsgTitle.Top = 0.07874016!
        Me.txtMsgTitle.Width = 3.740158!
        '
        'txtMsgNaiyo
        '
        Me.txtMsgNaiyo.CanGrow = False
        Me.txtMsgNaiyo.DataField = "MsgNaiyo"
        Me.txtMsgNaiyo.Height = 1.299213!
        Me.txtMsgNaiyo.Left = 0.03937008!
        Me.txtMsgNaiyo.LineSpacing = 5.0!
        Me.txtMsgNaiyo.Name = "txtMsgNaiyo"
        Me.txtMsgNaiyo.Style = "font-family: ＭＳ ゴシック; font-size: 9pt"
        Me.txtMsgNaiyo.Text = "切替メッセージ８９０１２３４５６７８９０１２３４５６７８９" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "１２３４５６７８９０１２３４５６７８９０１２３４５６７８９" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "１２３４５６７８９０１２３４５６７８９０１２" & _
            "３４５６７８９" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "１２３４５６７８９０１２３４５６７８９０１２３４５６７８９" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "１２３４５６７８９０１２３４５６７８９０１２" & _
            "３４５６７８９"
        Me.txtMsgNaiyo.Top = 0.511811!
        Me.txtMsgNaiyo.Width = 3.661417!
        '
        'txtMsgTenkenTitle
        '
        Me.txtMsgTenkenTitle.CanGrow = False
        Me.txtMsgTenkenTitle.DataField = "MsgTenkenTitle"
        Me.txtMsgTenkenTitle.Height = 0.3937007!
        Me.txtMsgTenkenTitle.Left = 0.8661417!
        Me.txtMsgTenkenTitle.Name = "txtMsgTenkenTitle"
        Me.txtMsgTenkenTitle.Style = "font-family: ＭＳ ゴシック; font-size: 12pt; text-align: center; vertical-align: middl" & _
            "e; white-space: nowrap"
        Me.txtMsgTenkenTitle.Text = "車検案内タイトル９０１"
        Me.txtMsgTenkenTitle.Top = 1.889764!
        Me.txtMsgTenkenTitle.Width = 2.007874!
        '
        'Label1
        '
        Me.Label1.Height = 0.1968504!
        Me.Label1.HyperLink = Nothing
        Me.Label1.Left = 0.03937008!
        Me.Label1.Name = "Label1"
        Me.Label1.Style = "font-family: ＭＳ ゴシック; font-size: 9pt; vertical-align: middle"
        Me.Label1.Text = "車種"
        Me.Label1.Top = 2.440945!
        Me.Label1.Width = 0.984252!
        '
        'txtKishu
        '
        Me.txtKishu.CanGrow = False
        Me.txtKishu.DataField = "Kishu"
        Me.txtKishu.Height = 0.1968504!
        Me.txtKishu.Left = 1.181102!
        Me.txtKishu.Name = "txtKishu"
        Me.txtKishu.Style = "font-family: ＭＳ 明朝; font-size: 9pt; vertical-align: middle; white-space: nowrap"
        Me.txtKishu.Text = "Kishu"
        Me.txtKishu.Top = 2.440945!
        Me.txtKishu.Width = 2.559055!
        '
        'Label2
        '
        Me.Label2.Height = 0.1968504!
        Me.Label2.HyperLink = Nothing
        Me.Label2.Left = 0.03937008!
        Me.Label2.Name = "Label2"
        Me.Label2.Style = "font-family: ＭＳ ゴシック; font-size: 9pt; vertical-align: middle"
        Me.Label2.Text = "車両番号"
        Me.Label2.Top = 2.677166!
        Me.Label2.Width = 0.984252!
        '
        'txtSharyoNo
        '
        Me.txtSharyoNo.CanGrow = False
        Me.txtSharyoNo.DataField = "SharyoNo"
        Me.txtSharyoNo.Height = 0.1968504!
        Me.txtSharyoNo.Left = 1.181102!
        Me.txtSharyoNo.Name = "txtSharyoNo"
        Me.txtSharyoNo.Style = "font-family: ＭＳ 明朝; font-size: 9pt; vertical-align: middle; white-space: nowrap"
        Me.txtSharyoNo.Text = "SharyoNo"
        Me.txtSharyoNo.Top = 2.677166!
        Me.txtSharyoNo.Width = 2.559055!
        '
        'Label3
        '
        Me.Label3.Height = 0.1968504!
        Me.Label3.HyperLink = Nothing
        Me.Label3.Left = 0.03937008!
        Me.Label3.Name = "Label3"
        Me.Label3.Style = "font-family: ＭＳ ゴシック; font-size: 9pt; vertical-align: middle"
        Me.Label3.Text = "車体番号"
        Me.Label3.Top = 2.913386!
        Me.Label3.Width = 0.984252!
        '
        'txtShataiNo
        '
        Me.txtShataiNo.CanGrow = False
        Me.txtShataiNo.DataField = "ShataiNo"
        Me.txtShataiNo.Height = 0.1968504!
        Me.txtShataiNo.Left = 1.181102!
        Me.txtShataiNo.Name = "txtShataiNo"
        Me.txtShataiNo.Style = "font-family: ＭＳ 明朝; font-size: 9pt; vertical-align: middle; white-space: nowrap"
        Me.txtShataiNo.Text = "ShataiNo"
        Me.txtShataiNo.Top = 2.913386!
        Me.txtShataiNo.Width = 2.559055!
        '
        'Label4
        '
        Me.Label4.Height = 0.1968504!
        Me.Label4.HyperLink = Nothing
        Me.Label4.Left = 0.03937008!
        Me.Label4.Name = "Label4"
        Me.Label4.Style = "font-family: ＭＳ ゴシック; font-size: 9pt; vertical-align: middle"
        Me.Label4.Text = "車検満了日"
        Me.Label4.Top = 3.385827!
        Me.Label4.Width = 0.984252!
        '
        'txtShakenKigen
        '
        Me.txtShakenKigen.CanGrow = False
        Me.txtShakenKigen.DataField = "ShakenKigen"
        Me.txtShakenKigen.Height = 0.1968504!
        Me.txtShakenKigen.Left = 1.181102!
        Me.txtShakenKigen.Name = "txtShakenKigen"
        Me.txtShakenKigen.Style = "font-family: ＭＳ 明朝; font-size: 9pt; vertical-align: middle; white-space: nowrap"
        Me.txtShakenKigen.Text = "ShakenKigen"
        Me.txtShakenKigen.Top = 3.385827!
        Me.txtShakenKigen.Width = 2.559055!
        '
        'Label5
        '
        Me.Label5.Height = 0.1968504!
        Me.Label5.HyperLink = Nothing
        Me.Label5.Left = 0.03937008!
        Me.Label5.Name = "Label5"
        Me.Label5.Style = "font-family: ＭＳ ゴシック; font-size: 9pt; vertical-align: middle"
        Me.Label5.Text = "自賠責保険満了日"
        Me.Label5.Top = 3.622047!
        Me.Label5.Width = 1.102362!
        '
        'txtJibaisekiKigen
        '
        Me.txtJibaisekiKigen.CanGrow = False
        Me.txtJibaisekiKigen.DataField = "JibaisekiKigen"
        Me.txtJibaisekiKigen.Height = 0.1968504!
        Me.txtJibaisekiKigen.Left = 1.181102!
        Me.txtJibaisekiKigen.Name = "txtJibaisekiKigen"
        Me.txtJibaisekiKigen.Style = "font-family: ＭＳ 明朝; font-size: 9pt; vertical-align: middle; white-space: nowrap"
        Me.txtJibaisekiKigen.Text = "JibaisekiKigen"
        Me.txtJibaisekiKigen.Top = 3.622047!
        Me.txtJibaisekiKigen.Width = 2.559055!
        '
        'txtKyotsuMsg
        '
        Me.txtKyotsuMsg.CanGrow = False
        Me.txtKyotsuMsg.DataField = "KyotsuMsg"
        Me.txtKyotsuMsg.Height = 1.102362!
        Me.txtKyotsuMsg.Left = 0.1574803!
        Me.txtKyotsuMsg.LineSpacing = 5.0!
        Me.txtKyotsuMsg.Name = "txtKyotsuMsg"
        Me.txtKyotsuMsg.Style = "font-family: ＭＳ ゴシック; font-size: 9pt"
        Me.txtKyotsuMsg.Text = "共通案内メッセージ０１２３４５６７８９０１２３４５６７８９０１２３４５６７８９０１２３４５６７８９０１２３４５６７８９０１２３４５６７８９０１２３４５６７８９０１２３４５６７８９０１２３４５６７８９０１２３４５６７８９０１２３４５６７８９０１２３４５６７８９０１２３４５６７８９０"
        Me.txtKyotsuMsg.Top = 4.015748!
        Me.txtKyotsuMsg.Width = 3.425197!
        '
        'linDot
        '
        Me.linDot.Height = 5.433072!
        Me.linDot.Left = 3.937008!
        Me.linDot.LineStyle = DataDynamics.ActiveReports.LineStyle.DashDotDot
        Me.linDot.LineWeight = 1.0!
        Me.linDot.Name = "linDot"
        Me.linDot.Top = 0.0!
        Me.linDot.Visible = False
        Me.linDot.Width = 0.0!
        Me.linDot.X1 = 3.937008!
        Me.linDot.X2 = 3.937008!
        Me.linDot.Y1 = 0.0!
        Me.linDot.Y2 = 5.433072!
        '
        'linMsgTitle
        '
        Me.linMsgTitle.Height = 0.0!
        Me.linMsgTitle.Left = 0.0!
        Me.linMsgTitle.LineWeight = 2.0!
        Me.linMsgTitle.Name = "linMsgTitle"
        Me.linMsgTitle.Top = 0.3937008!
        Me.linMsgTitle.Width = 3.740158!
        Me.linMsgTitle.X1 = 0.0!
        Me.linMsgTitle.X2 = 3.740158!
        Me.linMsgTitle.Y1 = 0.3937008!
        Me.linMsgTitle.Y2 = 0.3937008!
        '
        'linRow1
        '
        Me.linRow1.Height = 0.0!
        Me.linRow1.Left = 0.0!
        Me.linRow1.LineWeight = 1.0!
        Me.linRow1.Name = "linRow1"
        Me.linRow1.Top = 2.637795!
        Me.linRow1.Width = 3.740158!
        Me.linRow1.X1 = 0.0!
        Me.linRow1.X2 = 3.740158!
        Me.linRow1.Y1 = 2.637795!
        Me.linRow1.Y2 = 2.637795!
        '
        'linRow2
        '
        Me.linRow2.Height = 0.0!
        Me.linRow2.Left = 0.0!
        Me.linRow2.LineWeight = 1.0!
        Me.linRow2.Name = "linRow2"
        Me.linRow2.Top = 2.874016!
        Me.linRow2.Width = 3.740158!
        Me.linRow2.X1 = 0.0!
        Me.linRow2.X2 = 3.740158!
        Me.linRow2.Y1 = 2.874016!
        Me.linRow2.Y2 = 2.874016!
        '
        'linRow3
        '
        Me.linRow3.Height = 0.0!
        Me.linRow3.Left = 0.0!
        Me.linRow3.LineWeight = 1.0!
        Me.linRow3.Name = "linRow3"
        Me.linRow3.Top = 3.110236!
        Me.linRow3.Width = 3.740158!
        Me.linRow3.X1 = 0.0!
        Me.linRow3.X2 = 3.740158!
        Me.linRow3.Y1 = 3.110236!
        Me.linRow3.Y2 = 3.110236!
        '
        'linRow5
        '
        Me.linRow5.Height = 0.0!
        Me.linRow5.Left = 0.0!
        Me.linRow5.LineWeight = 1.0!
        Me.linRow5.Name = "linRow5"
        Me.linRow5.Top = 3.582677!
        Me.linRow5.Width = 3.740158!
        Me.linRow5.X1 = 0.0!
        Me.linRow5.X2 = 3.740158!
        Me.linRow5.Y1 = 3.582677!
        Me.linRow5.Y2 = 3.582677!
        '
        'Label6
        '
        Me.Label6.Height = 0.1968504!
        Me.Label6.HyperLink = Nothing
        Me.Label6.Left = 0.03937008!
        Me.Label6.Name = "Label6"
        Me.Label6.Style = "font-family: ＭＳ ゴシック; font-size: 9pt; vertical-align: middle"
        Me.Label6.Text = "初年度登録年月日"
        Me.Label6.Top = 3.149606!
        Me.Label6.Width = 1.102362!
        '
        'txtShonendoTorokuDate
        '
        Me.txtShonendoTorokuDate.CanGrow = False
        Me.txtShonendoTorokuDate.DataField = "ShonendoTorokuDate"
        Me.txtShonendoTorokuDate.Height = 0.1968504!
        Me.txtShonendoTorokuDate.Left = 1.181102!
        Me.txtShonendoTorokuDate.Name = "txtShonendoTorokuDate"
        Me.txtShonendoTorokuDate.Style = "font-family: ＭＳ 明朝; font-size: 9pt; vertical-align: middle; white-space: nowrap"
        Me.txtShonendoTorokuDate.Text = "2012年01月01日"
        Me.txtShonendoTorokuDate.Top = 3.149606!
        Me.txtShonendoTorokuDate.Width = 2.559055!
        '
        'linRow4
        '
        Me.linRow4.Height = 0.0!
        Me.linRow4.Left = 0.0!
        Me.linRow4.LineWeight = 1.0!
        Me.linRow4.Name = "linRow4"
        Me.linRow4.Top = 3.346457!
        Me.linRow4.Width = 3.740158!
        Me.linRow4.X1 = 0.0!
        Me.linRow4.X2 = 3.740158!
        Me.linRow4.Y1 = 3.346457!
        Me.linRow4.Y2 = 3.346457!
        '
        'linCol
        '
        Me.linCol.Height = 1.417323!
        Me.linCol.Left = 1.141732!
        Me.linCol.LineWeight = 1.0!
        Me.linCol.Name = "linCol"
        Me.linCol.Top = 2.401575!
        Me.linCol.Width = 0.0!
        Me.linCol.X1 = 1.141732!
        Me.linCol.X2 = 1.141732!
        Me.linCol.Y1 = 2.401575!
        Me.linCol.Y2 = 3.818898!
        '
        'PageFooter
        '
        Me.PageFooter.Height = 0.0!
        Me.PageFooter.Name = "PageFooter"
        '
        'RptNaiyoAnnai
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
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-style: normal; text-decoration: none; font-weight: normal; font-size" & _
                    ": 10pt; color: Black; font-family: MS UI Gothic; ddo-char-set: 128", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-size: 16pt; font-weight: bold", "Heading1", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-size: 14pt; font-weight: bold", "Heading2", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-size: 13pt; font-weight: bold", "Heading3", "Normal"))
        CType(Me.txtMsgTitle, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMsgNaiyo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMsgTenkenTitle, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKishu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSharyoNo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtShataiNo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtShakenKigen, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtJibaisekiKigen, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKyotsuMsg, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtShonendoTorokuDate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub
    Private WithEvents txtMsgTitle As DataDynamics.ActiveReports.TextBox
    Private WithEvents txtMsgNaiyo As DataDynamics.ActiveReports.TextBox
    Private WithEvents txtMsgTenkenTitle As DataDynamics.ActiveReports.TextBox
    Private WithEvents Label1 As DataDynamics.ActiveReports.Label
    Private WithEvents txtKishu As DataDynamics.ActiveReports.TextBox
    Private WithEvents Label2 As DataDynamics.ActiveReports.Label
    Private WithEvents txtSharyoNo As DataDynamics.ActiveReports.TextBox
    Private WithEvents Label3 As DataDynamics.ActiveReports.Label
    Private WithEvents txtShataiNo As DataDynamics.ActiveReports.TextBox
    Private WithEvents Label4 As DataDynamics.ActiveReports.Label
    Private WithEvents txtShakenKigen As DataDynamics.ActiveReports.TextBox
    Private WithEvents Label5 As DataDynamics.ActiveReports.Label
    Private WithEvents txtJibaisekiKigen As DataDynamics.ActiveReports.TextBox
    Private WithEvents txtKyotsuMsg As DataDynamics.ActiveReports.TextBox
    Private WithEvents linDot As DataDynamics.ActiveReports.Line
    Private WithEvents linMsgTitle As DataDynamics.ActiveReports.Line
    Private WithEvents linRow1 As DataDynamics.ActiveReports.Line
    Private WithEvents linRow2 As DataDynamics.ActiveReports.Line
    Private WithEvents linRow3 As DataDynamics.ActiveReports.Line
    Private WithEvents linRow5 As DataDynamics.ActiveReports.Line
    Private WithEvents linCol As DataDynamics.ActiveReports.Line
    Private WithEvents shpMsgTenkenTitle As DataDynamics.ActiveReports.Shape
    Private WithEvents shpMeiBack1 As DataDynamics.ActiveReports.Shape
    Private WithEvents shpMeiBack2 As DataDynamics.ActiveReports.Shape
    Private WithEvents shpMeiBack3 As DataDynamics.ActiveReports.Shape
    Private WithEvents shpMeiOutline As DataDynamics.ActiveReports.Shape
    Private WithEvents shpKyotsuMsg As DataDynamics.ActiveReports.Shape
    Private WithEvents Label6 As DataDynamics.ActiveReports.Label
    Private WithEvents txtShonendoTorokuDate As DataDynamics.ActiveReports.TextBox
    Private WithEvents linRow4 As DataDynamics.ActiveReports.Line


    Public Overrides ReadOnly Property ImageReportName() As String
        Get
            ' This must test the same setting as Report_ReportStart, so the image report chosen
            ' here sits on the side this report leaves free.
            If ReportSetting.ImageNaiyoMsgPosition.Cd = Constant.ImageNaiyoPositionType.Left.Cd Then

                ' With the Left setting, this report shifts its own block right by MovePosition in
                ' Report_ReportStart.
                Return GetType(LibReport.RptNaiyoImageAnnaiLeft).Name

            Else

                Return GetType(LibReport.RptNaiyoImageAnnaiRight).Name

            End If
        End Get
    End Property

    ''' <summary>
    ''' Runs before any data is fetched, so layout changes made here apply to every record.
    ''' </summary>
    Private Sub Report_ReportStart(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.ReportStart

        '帳票レイアウト条件設定
        If LayoutAtena.HagakiKbn Is Constant.HagakiKbnType.Tenken Then
            ' SetControlCondition changes only heights, tops and visibility, so the horizontal
            ' shift below still applies to the inspection layout.
            Call SetControlCondition()
        End If

        ' The position is compared by its Cd value rather than by object identity, matching
        ' ImageReportName.
        If ReportSetting.ImageNaiyoMsgPosition.Cd = Constant.ImageNaiyoPositionType.Left.Cd Then
            Dim control As DataDynamics.ActiveReports.ARControl

            ' Every control moves, hidden ones included, so they stay aligned if they are shown
            ' later.
            For Each control In Me.Detail.Controls
                ' Only X changes. For example, txtKishu at Left 1.181102 moves to 5.311102, and
                ' every Top is kept.
                control.Location = New PointF(control.Location.X + MovePosition, control.Location.Y)
            Next
        End If

    End Sub

    Private Sub Report_DataInitialize(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.DataInitialize

        ' These names must match the DataField of each text box, or the box prints its design-time
        ' text.
        With Me.Fields
            ' Report_FetchData writes to these same ten names.
            .Add("MsgTitle")
            .Add("MsgNaiyo")                    '切替後メッセージ
            .Add("MsgTenkenTitle")
            .Add("Kishu")
            .Add("SharyoNo")
            .Add("ShataiNo")
            .Add("ShonendoTorokuDate")          '初年度登録年月日
            .Add("ShakenKigen")                 '車検切れ日
            .Add("JibaisekiKigen")              '自賠責保険切れ日
            .Add("KyotsuMsg")
        End With

    End Sub


    Private Sub Report_FetchData(ByVal sender As Object, ByVal eArgs As DataDynamics.ActiveReports.ActiveReport.FetchEventArgs) Handles MyBase.FetchData

        ' Values are assigned only while a record is available; at EOF nothing is set.
        If eArgs.EOF = False Then

            ' These three come from settings, not from the Tok row, so every record gets the same
            ' title, body and inspection title.
            Me.Fields("MsgTitle").Value = ReportSetting.MessageTitle
            Me.Fields("MsgNaiyo").Value = ReportSetting.MessageNaiyo
            Me.Fields("MsgTenkenTitle").Value = ReportSetting.MessageTenkenTitle

            ' The row is found by this report's SeqNo. Only vehicle data comes from it, and the
            ' messages come from ReportSetting.
            Dim dr As LibCommon.Report.DsReport.TokRow = ReportData.Tok.FindBySeqNo(Me.SeqNo)
            ' A Tok row with this SeqNo must exist, since dr is used without a Nothing check.
            Dim kishu As String = String.Empty

            ' A space is added only when some text has already been built and the next part is not
            ' null, so no leading space appears. For example, maker "A", model "B", type "C" give
            ' "A B C", and an empty maker with model "B" gives "B".
            kishu = dr.Maker
            If (Not String.IsNullOrEmpty(kishu)) AndAlso (Not dr.IsShashuNull) Then kishu &= " "
            kishu &= dr.Shashu
            If (Not String.IsNullOrEmpty(kishu)) AndAlso (Not dr.IsTypeNameNull) Then kishu &= " "
            kishu &= dr.TypeName

            ' Kishu receives the joined maker, model and type text built above, not a single
            ' column.
            Me.Fields("Kishu").Value = kishu
            Me.Fields("SharyoNo").Value = dr.SharyoNo
            Me.Fields("ShataiNo").Value = dr.ShataiNo
            ' Null dates are skipped rather than assigned.
            If Not dr.IsShonendoTorokuDateNull Then Me.Fields("ShonendoTorokuDate").Value = dr.ShonendoTorokuDate '初年度登録年月日

            If Not dr.IsShakenKigenNull Then Me.Fields("ShakenKigen").Value = dr.ShakenKigen

            If Not dr.IsJibaisekiKigenNull Then Me.Fields("JibaisekiKigen").Value = dr.JibaisekiKigen

            ' The bottom message fills the shaded box drawn from 3.897638 to 5.236221.
            Me.Fields("KyotsuMsg").Value = ReportSetting.MessageBottomMsg

        End If
    End Sub

    ''' <summary>
    ''' レイアウト条件用の設定を行います。
    ''' </summary>
    Private Sub SetControlCondition()

        ' The inspection table has four rows of 0.2755905 each from 2.519685, ending at 3.622047,
        ' so the outline height equals 4 × 0.2755905.
        Me.shpMeiOutline.Height = 1.102362!
        ' The table now starts 0.11811 lower than the default 2.401575.
        Me.shpMeiOutline.Top = 2.519685!

        Me.shpMeiBack1.Height = 0.2755905!
        ' The shading falls on rows 1 and 3, giving alternate bands.
        Me.shpMeiBack1.Top = 2.519686!

        Me.shpMeiBack2.Height = 0.2755905!
        ' 3.070866 = 2.519685 + 2 × 0.2755905, the top of row 3.
        Me.shpMeiBack2.Top = 3.070866!

        ' Only four rows remain, so the third band would fall outside the table.
        Me.shpMeiBack3.Visible = False

        ' Each label sits 0.03937 below its row's top, for example 2.519685 + 0.03937 = 2.559055.
        ' The next label is one row of 0.2755905 lower, at 2.834646.
        Me.Label1.Height = 0.2362205!
        Me.Label1.Top = 2.559055!

        Me.Label2.Height = 0.2362205!
        Me.Label2.Top = 2.834646!

        Me.Label3.Height = 0.2362205!
        Me.Label3.Top = 3.110236!

        Me.Label6.Height = 0.2362205!
        ' The first-registration date takes row 4, at the Top where the inspection expiry label
        ' sat in the default layout.
        Me.Label6.Top = 3.385827!

        '初年度登録年月日をテーブルから編集したため、項目を廃止
        Me.Label5.Visible = False
        ' With both expiry rows hidden, only four items remain, which matches the four rows.
        Me.Label4.Visible = False


        ' The text boxes use the same Top and Height as their labels, so each value stays on its
        ' label's row.
        Me.txtKishu.Height = 0.2362205!
        Me.txtKishu.Top = 2.559055!

        Me.txtSharyoNo.Height = 0.2362205!
        Me.txtSharyoNo.Top = 2.834646!

        Me.txtShataiNo.Height = 0.2362205!
        Me.txtShataiNo.Top = 3.110236!

        Me.txtShonendoTorokuDate.Height = 0.2362205!
        Me.txtShonendoTorokuDate.Top = 3.385827!

        '初年度登録年月日をテーブルから編集したため、項目を廃止
        Me.txtShakenKigen.Visible = False
        ' Their fields are still filled in Report_FetchData but do not print in this layout.
        Me.txtJibaisekiKigen.Visible = False


        '行を結ぶ線を再整列
        Me.linRow1.Top = 2.795276!
        ' Y1 and Y2 move with Top so each divider lands on a row boundary: 2.795, 3.071 and 3.346.
        Me.linRow1.Y1 = 2.795276!
        Me.linRow1.Y2 = 2.795276!

        ' This divider lies at the top edge of the second shaded band, 3.070866.
        Me.linRow2.Top = 3.070866!
        Me.linRow2.Y1 = 3.070866!
        Me.linRow2.Y2 = 3.070866!

        Me.linRow3.Top = 3.346457!
        Me.linRow3.Y1 = 3.346457!
        ' 3.346457 equals the value this line had in the default layout; it is set again so all
        ' three dividers are defined together.
        Me.linRow3.Y2 = 3.346457!

        '行を結ぶ線を表示しない
        Me.linRow4.Visible = False

        '行を結ぶ線を表示しない
        Me.linRow5.Visible = False

        '列を結ぶ線を再整列
        Me.linCol.Height = 1.102361!
        ' The column line spans the same 2.519686 to 3.622047 as the outline.
        Me.linCol.Top = 2.519686!
        Me.linCol.Y1 = 2.519686!
        ' 3.622047 − 2.519686 = 1.102361, the Height set just above, so the column line ends at
        ' the outline's bottom.
        Me.linCol.Y2 = 3.622047!


    End Sub

End Class
