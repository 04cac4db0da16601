Imports LibCommon

''' <summary>
''' This postcard message layout is filled from ReportSetting and the Tok row selected by SeqNo.
''' </summary>
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Public Class RptNaiyoTmpCar03
    Inherits HagakiReportBase

#Region " Windows フォーム デザイナで生成されたコード "

    ''' <summary>
    ''' Builds every control in InitializeComponent before any report event runs, so SetControlColor
    ''' and the Tenken branch in ReportStart can use the shape, label and text-box fields without
    ''' Nothing checks.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub
    'レポートは Dispose をオーバーライドして、コンポーネント一覧をクリーンアップします。
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Nothing is released here; all disposal is left to the base report.
        MyBase.Dispose(disposing)
    End Sub
    ''' <summary>
    ''' Page header and footer are given zero height in InitializeComponent, so everything printed
    ''' sits in Detail, which is fixed at 5.433071 inches with CanGrow off and KeepTogether on.
    ''' </summary>
    Private WithEvents PageHeader As DataDynamics.ActiveReports.PageHeader
    Private WithEvents Detail As DataDynamics.ActiveReports.Detail
    Private WithEvents PageFooter As DataDynamics.ActiveReports.PageFooter

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナで変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(RptNaiyoTmpCar03))
        Me.PageHeader = New DataDynamics.ActiveReports.PageHeader
        Me.Detail = New DataDynamics.ActiveReports.Detail
        Me.shpRowTitle1 = New DataDynamics.ActiveReports.Shape
        Me.shpRowTitle2 = New DataDynamics.ActiveReports.Shape
        Me.shpRowTitle3 = New DataDynamics.ActiveReports.Shape
        Me.shpRowTitle4 = New DataDynamics.ActiveReports.Shape
        Me.shpRowTitle5 = New DataDynamics.ActiveReports.Shape
        Me.shpRowTitle6 = New DataDynamics.ActiveReports.Shape
        Me.txtMsgTitle = New DataDynamics.ActiveReports.TextBox
        Me.txtMsgNaiyo = New DataDynamics.ActiveReports.TextBox
        Me.txtMsgTenkenTitle = New DataDynamics.ActiveReports.TextBox
        Me.txtKyotsuMsg = New DataDynamics.ActiveReports.TextBox
        Me.Label1 = New DataDynamics.ActiveReports.Label
        Me.Label2 = New DataDynamics.ActiveReports.Label
        Me.Label3 = New DataDynamics.ActiveReports.Label
        Me.Label4 = New DataDynamics.ActiveReports.Label
        Me.Label5 = New DataDynamics.ActiveReports.Label
        Me.Label6 = New DataDynamics.ActiveReports.Label
        Me.txtKishu = New DataDynamics.ActiveReports.TextBox
        Me.txtSharyoNo = New DataDynamics.ActiveReports.TextBox
        Me.txtShataiNo = New DataDynamics.ActiveReports.TextBox
        Me.txtShonendoTorokuDate = New DataDynamics.ActiveReports.TextBox
        Me.txtShakenKigen = New DataDynamics.ActiveReports.TextBox
        Me.txtJibaisekiKigen = New DataDynamics.ActiveReports.TextBox
        Me.shpRowBorder1 = New DataDynamics.ActiveReports.Shape
        Me.shpRowBorder2 = New DataDynamics.ActiveReports.Shape
        Me.shpRowBorder3 = New DataDynamics.ActiveReports.Shape
        Me.shpRowBorder4 = New DataDynamics.ActiveReports.Shape
        Me.shpRowBorder5 = New DataDynamics.ActiveReports.Shape
        Me.shpRowBorder6 = New DataDynamics.ActiveReports.Shape
        Me.linDot = New DataDynamics.ActiveReports.Line
        Me.PageFooter = New DataDynamics.ActiveReports.PageFooter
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
        Me.PageHeader.Height = 0.0!
        Me.PageHeader.Name = "PageHeader"
        '
        'Detail
        '
        Me.Detail.CanGrow = False
        Me.Detail.ColumnSpacing = 0.0!
        Me.Detail.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.shpRowTitle1, Me.shpRowTitle2, Me.shpRowTitle3, Me.shpRowTitle4, Me.shpRowTitle5, Me.shpRowTitle6, Me.txtMsgTitle, Me.txtMsgNaiyo, Me.txtMsgTenkenTitle, Me.txtKyotsuMsg, Me.Label1, Me.Label2, Me.Label3, Me.Label4, Me.Label5, Me.Label6, Me.txtKishu, Me.txtSharyoNo, Me.txtShataiNo, Me.txtShonendoTorokuDate, Me.txtShakenKigen, Me.txtJibaisekiKigen, Me.shpRowBorder1, Me.shpRowBorder2, Me.shpRowBorder3, Me.shpRowBorder4, Me.shpRowBorder5, Me.shpRowBorder6, Me.linDot})
        Me.Detail.Height = 5.433071!
        Me.Detail.KeepTogether = True
        Me.Detail.Name = "Detail"
        '
        'shpRowTitle1
        '
        Me.shpRowTitle1.BackColor = System.Drawing.Color.DimGray
        Me.shpRowTitle1.Height = 0.1968504!
        Me.shpRowTitle1.Left = 0.5118111!
        Me.shpRowTitle1.LineStyle = DataDynamics.ActiveReports.LineStyle.Transparent
        Me.shpRowTitle1.LineWeight = 0.0!
        Me.shpRowTitle1.Name = "shpRowTitle1"
        Me.shpRowTitle1.RoundingRadius = 0.0!
        Me.shpRowTitle1.Top = 1.653543!
        Me.shpRowTitle1.Width = 1.338583!
        '
        'shpRowTitle2
        '
        Me.shpRowTitle2.BackColor = System.Drawing.Color.DarkGray
        Me.shpRowTitle2.Height = 0.1968504!
        Me.shpRowTitle2.Left = 0.5118111!
        Me.shpRowTitle2.LineStyle = DataDynamics.ActiveReports.LineStyle.Transparent
        Me.shpRowTitle2.LineWeight = 0.0!
        Me.shpRowTitle2.Name = "shpRowTitle2"
        Me.shpRowTitle2.RoundingRadius = 0.0!
        Me.shpRowTitle2.Top = 1.968504!
        Me.shpRowTitle2.Width = 1.338583!
        '
        'shpRowTitle3
        '
        Me.shpRowTitle3.BackColor = System.Drawing.Color.DimGray
        Me.shpRowTitle3.Height = 0.1968504!
        Me.shpRowTitle3.Left = 0.5118111!
        Me.shpRowTitle3.LineStyle = DataDynamics.ActiveReports.LineStyle.Transparent
        Me.shpRowTitle3.LineWeight = 0.0!
        Me.shpRowTitle3.Name = "shpRowTitle3"
        Me.shpRowTitle3.RoundingRadius = 0.0!
        Me.shpRowTitle3.Top = 2.283465!
        Me.shpRowTitle3.Width = 1.338583!
        '
        'shpRowTitle4
        '
        Me.shpRowTitle4.BackColor = System.Drawing.Color.DarkGray
        Me.shpRowTitle4.Height = 0.1968504!
        Me.shpRowTitle4.Left = 0.5118111!
        Me.shpRowTitle4.LineStyle = DataDynamics.ActiveReports.LineStyle.Transparent
        Me.shpRowTitle4.LineWeight = 0.0!
        Me.shpRowTitle4.Name = "shpRowTitle4"
        Me.shpRowTitle4.RoundingRadius = 0.0!
        Me.shpRowTitle4.Top = 2.598425!
        Me.shpRowTitle4.Width = 1.338583!
        '
        'shpRowTitle5
        '
        Me.shpRowTitle5.BackColor = System.Drawing.Color.DimGray
        Me.shpRowTitle5.Height = 0.1968504!
        Me.shpRowTitle5.Left = 0.511811!
        Me.shpRowTitle5.LineStyle = DataDynamics.ActiveReports.LineStyle.Transparent
        Me.shpRowTitle5.LineWeight = 0.0!
        Me.shpRowTitle5.Name = "shpRowTitle5"
        Me.shpRowTitle5.RoundingRadius = 0.0!
        Me.shpRowTitle5.Top = 2.913386!
        Me.shpRowTitle5.Width = 1.338583!
        '
        'shpRowTitle6
        '
        Me.shpRowTitle6.BackColor = System.Drawing.Color.DarkGray
        Me.shpRowTitle6.Height = 0.1968504!
        Me.shpRowTitle6.Left = 0.511811!
        Me.shpRowTitle6.LineStyle = DataDynamics.ActiveReports.LineStyle.Transparent
        Me.shpRowTitle6.LineWeight = 0.0!
        Me.shpRowTitle6.Name = "shpRowTitle6"
        Me.shpRowTitle6.RoundingRadius = 0.0!
        Me.shpRowTitle6.Top = 3.228346!
        Me.shpRowTitle6.Width = 1.338583!
        '
        'txtMsgTitle
        '
        Me.txtMsgTitle.CanGrow = False
        Me.txtMsgTitle.DataField = "MsgTitle"
        Me.txtMsgTitle.Height = 0.3937008!
        Me.txtMsgTitle.Left = 4.409449!
        Me.txtMsgTitle.Name = "txtMsgTitle"
        Me.txtMsgTitle.Style = "font-family: ＭＳ ゴシック; font-size: 20.25pt; text-align: center; vertical-align: middle;" & _
            " white-space: nowrap"
        Me.txtMsgTitle.Text = "車検案内５６７８９０"
        Me.txtMsgTitle.Top = 0.8661417!
        Me.txtMsgTitle.Width = 2.874016!
        '
        'txtMsgNaiyo
        '
        Me.txtMsgNaiyo.CanGrow = False
        Me.txtMsgNaiyo.DataField = "MsgNaiyo"
        Me.txtMsgNaiyo.Height = 1.496063!
        Me.txtMsgNaiyo.Left = 4.448819!
        Me.txtMsgNaiyo.LineSpacing = 3.0!
        Me.txtMsgNaiyo.Name = "txtMsgNaiyo"
        Me.txtMsgNaiyo.Style = "font-family: ＭＳ ゴシック; font-size: 9pt"
        Me.txtMsgNaiyo.Text = "切替メッセージ８９０１２３４５６７８９０１２３４５６７８９" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "１２３４５６７８" & _
            "９０１２３４５６７８９０１２３４５６７８９" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "１２３４５６７８９０１２３４５６７８９０１２３４" & _
            "５６７８９" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "１２３４５６７８９０１２３４５６７８９０１２３４５６７８９" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "１" & _
            "２３４５６７８９０１２３４５６７８９０１２３４５６７８９" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "１２３４５６７８９０" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "１" & _
            "２３４５６７８９０" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "１２３４５６７８９０"
        Me.txtMsgNaiyo.Top = 1.653543!
        Me.txtMsgNaiyo.Width = 2.795276!
        '
        'txtMsgTenkenTitle
        '
        Me.txtMsgTenkenTitle.DataField = "MsgTenkenTitle"
        Me.txtMsgTenkenTitle.Height = 0.1968504!
        Me.txtMsgTenkenTitle.Left = 5.393701!
        Me.txtMsgTenkenTitle.Name = "txtMsgTenkenTitle"
        Me.txtMsgTenkenTitle.Style = "background-color: Gainsboro"
        Me.txtMsgTenkenTitle.Text = "MsgTenkenTitle"
        Me.txtMsgTenkenTitle.Top = 3.188977!
        Me.txtMsgTenkenTitle.Visible = False
        Me.txtMsgTenkenTitle.Width = 0.984252!
        '
        'txtKyotsuMsg
        '
        Me.txtKyotsuMsg.CanGrow = False
        Me.txtKyotsuMsg.DataField = "KyotsuMsg"
        Me.txtKyotsuMsg.Height = 1.023622!
        Me.txtKyotsuMsg.Left = 4.527559!
        Me.txtKyotsuMsg.LineSpacing = 3.0!
        Me.txtKyotsuMsg.Name = "txtKyotsuMsg"
        Me.txtKyotsuMsg.Style = "font-family: ＭＳ ゴシック; font-size: 9pt"
        Me.txtKyotsuMsg.Text = "共通案内メッセージ０１２３４５６７８９０１２３４５６７８９０１２３４５６７８９０１２３４５６７８９０１２３４５６７８９０１２３４５６７８９０１２３４５６７８９０１２３４５６７８９０１２３４５６７８９０１２３４５６７８９０１２３４５６７８９０１２３４５６７８９０１２３４５６７８９０"
        Me.txtKyotsuMsg.Top = 3.503937!
        Me.txtKyotsuMsg.Width = 2.677166!
        '
        'Label1
        '
        Me.Label1.Height = 0.1968504!
        Me.Label1.HyperLink = Nothing
        Me.Label1.Left = 0.5905512!
        Me.Label1.Name = "Label1"
        Me.Label1.Style = "color: White; font-family: ＭＳ ゴシック; font-size: 9.75pt; vertical-align: bottom"
        Me.Label1.Text = "車種"
        Me.Label1.Top = 1.653543!
        Me.Label1.Width = 0.7874016!
        '
        'Label2
        '
        Me.Label2.Height = 0.1968504!
        Me.Label2.HyperLink = Nothing
        Me.Label2.Left = 0.5905512!
        Me.Label2.Name = "Label2"
        Me.Label2.Style = "color: White; font-family: ＭＳ ゴシック; font-size: 9.75pt; vertical-align: bottom"
        Me.Label2.Text = "車両番号"
        Me.Label2.Top = 1.968504!
        Me.Label2.Width = 0.7874016!
        '
        'Label3
        '
        Me.Label3.Height = 0.1968504!
        Me.Label3.HyperLink = Nothing
        Me.Label3.Left = 0.5905512!
        Me.Label3.Name = "Label3"
        Me.Label3.Style = "color: White; font-family: ＭＳ ゴシック; font-size: 9.75pt; vertical-align: bottom"
        Me.Label3.Text = "車体番号"
        Me.Label3.Top = 2.283465!
        Me.Label3.Width = 0.7874016!
        '
        'Label4
        '
        Me.Label4.Height = 0.1968504!
        Me.Label4.HyperLink = Nothing
        Me.Label4.Left = 0.5905512!
        Me.Label4.Name = "Label4"
        Me.Label4.Style = "color: White; font-family: ＭＳ ゴシック; font-size: 9.75pt; vertical-align: bottom"
        Me.Label4.Text = "初年度登録年月日"
        Me.Label4.Top = 2.598425!
        Me.Label4.Width = 1.181102!
        '
        'Label5
        '
        Me.Label5.Height = 0.1968504!
        Me.Label5.HyperLink = Nothing
        Me.Label5.Left = 0.5905512!
        Me.Label5.Name = "Label5"
        Me.Label5.Style = "color: White; font-family: ＭＳ ゴシック; font-size: 9.75pt; vertical-align: bottom"
        Me.Label5.Text = "車検満了日"
        Me.Label5.Top = 2.913386!
        Me.Label5.Width = 0.7874016!
        '
        'Label6
        '
        Me.Label6.Height = 0.1968504!
        Me.Label6.HyperLink = Nothing
        Me.Label6.Left = 0.5905512!
        Me.Label6.Name = "Label6"
        Me.Label6.Style = "color: White; font-family: ＭＳ ゴシック; font-size: 9.75pt; vertical-align: bottom"
        Me.Label6.Text = "自賠責保険満了日"
        Me.Label6.Top = 3.228346!
        Me.Label6.Width = 1.181102!
        '
        'txtKishu
        '
        Me.txtKishu.CanGrow = False
        Me.txtKishu.DataField = "Kishu"
        Me.txtKishu.Height = 0.1968504!
        Me.txtKishu.Left = 1.929134!
        Me.txtKishu.Name = "txtKishu"
        Me.txtKishu.Style = "font-family: ＭＳ ゴシック; font-size: 9.75pt; vertical-align: bottom; white-space: no" & _
            "wrap"
        Me.txtKishu.Text = "機種名４５６７８９０１２３４"
        Me.txtKishu.Top = 1.653543!
        Me.txtKishu.Width = 1.771654!
        '
        'txtSharyoNo
        '
        Me.txtSharyoNo.CanGrow = False
        Me.txtSharyoNo.DataField = "SharyoNo"
        Me.txtSharyoNo.Height = 0.1968504!
        Me.txtSharyoNo.Left = 1.929134!
        Me.txtSharyoNo.Name = "txtSharyoNo"
        Me.txtSharyoNo.Style = "font-family: ＭＳ ゴシック; font-size: 9.75pt; vertical-align: bottom; white-space: no" & _
            "wrap"
        Me.txtSharyoNo.Text = "SharyoNo"
        Me.txtSharyoNo.Top = 1.968504!
        Me.txtSharyoNo.Width = 1.771654!
        '
        'txtShataiNo
        '
        Me.txtShataiNo.CanGrow = False
        Me.txtShataiNo.DataField = "ShataiNo"
        Me.txtShataiNo.Height = 0.1968504!
        Me.txtShataiNo.Left = 1.929134!
        Me.txtShataiNo.Name = "txtShataiNo"
        Me.txtShataiNo.Style = "font-family: ＭＳ ゴシック; font-size: 9.75pt; vertical-align: bottom; white-space: no" & _
            "wrap"
        Me.txtShataiNo.Text = "ShataiNo"
        Me.txtShataiNo.Top = 2.283465!
        Me.txtShataiNo.Width = 1.771654!
        '
        'txtShonendoTorokuDate
        '
        Me.txtShonendoTorokuDate.CanGrow = False
        Me.txtShonendoTorokuDate.DataField = "ShonendoTorokuDate"
        Me.txtShonendoTorokuDate.Height = 0.1968504!
        Me.txtShonendoTorokuDate.Left = 1.929134!
        Me.txtShonendoTorokuDate.Name = "txtShonendoTorokuDate"
        Me.txtShonendoTorokuDate.Style = "font-family: ＭＳ ゴシック; font-size: 9.75pt; vertical-align: bottom; white-space: no" & _
            "wrap"
        Me.txtShonendoTorokuDate.Text = "2013年01月01日"
        Me.txtShonendoTorokuDate.Top = 2.598425!
        Me.txtShonendoTorokuDate.Width = 1.771654!
        '
        'txtShakenKigen
        '
        Me.txtShakenKigen.CanGrow = False
        Me.txtShakenKigen.DataField = "ShakenKigen"
        Me.txtShakenKigen.Height = 0.1968504!
        Me.txtShakenKigen.Left = 1.929134!
        Me.txtShakenKigen.Name = "txtShakenKigen"
        Me.txtShakenKigen.Style = "font-family: ＭＳ ゴシック; font-size: 9.75pt; vertical-align: bottom; white-space: no" & _
            "wrap"
        Me.txtShakenKigen.Text = "ShakenKigen"
        Me.txtShakenKigen.Top = 2.913386!
        Me.txtShakenKigen.Width = 1.771654!
        '
        'txtJibaisekiKigen
        '
        Me.txtJibaisekiKigen.CanGrow = False
        Me.txtJibaisekiKigen.DataField = "JibaisekiKigen"
        Me.txtJibaisekiKigen.Height = 0.1968504!
        Me.txtJibaisekiKigen.Left = 1.929134!
        Me.txtJibaisekiKigen.Name = "txtJibaisekiKigen"
        Me.txtJibaisekiKigen.Style = "font-family: ＭＳ ゴシック; font-size: 9.75pt; vertical-align: bottom; white-space: no" & _
            "wrap"
        Me.txtJibaisekiKigen.Text = "JibaisekiKigen"
        Me.txtJibaisekiKigen.Top = 3.228346!
        Me.txtJibaisekiKigen.Width = 1.771654!
        '
        'shpRowBorder1
        '
        Me.shpRowBorder1.Height = 0.2047244!
        Me.shpRowBorder1.Left = 0.511811!
        Me.shpRowBorder1.LineWeight = 2.0!
        Me.shpRowBorder1.Name = "shpRowBorder1"
        Me.shpRowBorder1.RoundingRadius = 0.0!
        Me.shpRowBorder1.Top = 1.649606!
        Me.shpRowBorder1.Width = 3.188977!
        '
        'shpRowBorder2
        '
        Me.shpRowBorder2.Height = 0.2047244!
        Me.shpRowBorder2.Left = 0.511811!
        Me.shpRowBorder2.LineWeight = 2.0!
        Me.shpRowBorder2.Name = "shpRowBorder2"
        Me.shpRowBorder2.RoundingRadius = 0.0!
        Me.shpRowBorder2.Top = 1.964567!
        Me.shpRowBorder2.Width = 3.188977!
        '
        'shpRowBorder3
        '
        Me.shpRowBorder3.Height = 0.2047244!
        Me.shpRowBorder3.Left = 0.511811!
        Me.shpRowBorder3.LineWeight = 2.0!
        Me.shpRowBorder3.Name = "shpRowBorder3"
        Me.shpRowBorder3.RoundingRadius = 0.0!
        Me.shpRowBorder3.Top = 2.279528!
        Me.shpRowBorder3.Width = 3.188977!
        '
        'shpRowBorder4
        '
        Me.shpRowBorder4.Height = 0.2047244!
        Me.shpRowBorder4.Left = 0.511811!
        Me.shpRowBorder4.LineWeight = 2.0!
        Me.shpRowBorder4.Name = "shpRowBorder4"
        Me.shpRowBorder4.RoundingRadius = 0.0!
        Me.shpRowBorder4.Top = 2.594488!
        Me.shpRowBorder4.Width = 3.188977!
        '
        'shpRowBorder5
        '
        Me.shpRowBorder5.Height = 0.2047244!
        Me.shpRowBorder5.Left = 0.511811!
        Me.shpRowBorder5.LineWeight = 2.0!
        Me.shpRowBorder5.Name = "shpRowBorder5"
        Me.shpRowBorder5.RoundingRadius = 0.0!
        Me.shpRowBorder5.Top = 2.909449!
        Me.shpRowBorder5.Width = 3.188977!
        '
        'shpRowBorder6
        '
        Me.shpRowBorder6.Height = 0.2047244!
        Me.shpRowBorder6.Left = 0.511811!
        Me.shpRowBorder6.LineWeight = 2.0!
        Me.shpRowBorder6.Name = "shpRowBorder6"
        Me.shpRowBorder6.RoundingRadius = 0.0!
        Me.shpRowBorder6.Top = 3.224409!
        Me.shpRowBorder6.Width = 3.188977!
        '
        'linDot
        '
        Me.linDot.Height = 5.433071!
        Me.linDot.Left = 4.015748!
        Me.linDot.LineStyle = DataDynamics.ActiveReports.LineStyle.DashDotDot
        Me.linDot.LineWeight = 1.0!
        Me.linDot.Name = "linDot"
        Me.linDot.Top = 0.0!
        Me.linDot.Visible = False
        Me.linDot.Width = 0.0!
        Me.linDot.X1 = 4.015748!
        Me.linDot.X2 = 4.015748!
        Me.linDot.Y1 = 0.0!
        Me.linDot.Y2 = 5.433071!
        '
        'PageFooter
        '
        Me.PageFooter.Height = 0.0!
        Me.PageFooter.Name = "PageFooter"
        '
        'RptNaiyoTmpCar03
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
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-style: normal; text-decoration: none; font-weight: normal; font-size: 10pt; color: Bl" & _
                    "ack; font-family: MS UI Gothic; ddo-char-set: 128", "Normal"))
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

#End Region

    ''' <summary>
    ''' Each TextBox below is bound through its DataField to a field name registered in
    ''' DataInitialize and filled in FetchData; the text set in InitializeComponent only shows at
    ''' design time.
    ''' </summary>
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
    ''' <summary>
    ''' Each of the six rows has one title shape (the coloured bar behind the white label) and one
    ''' border shape (a 2-point outline slightly larger than the bar); SetControlColor recolours
    ''' both sets.
    ''' </summary>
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
    ''' <summary>
    ''' The dash-dot-dot line is created hidden at x = 4.015748 and runs the full Detail height;
    ''' nothing in this class shows it.
    ''' </summary>
    Private WithEvents linDot As DataDynamics.ActiveReports.Line

    ''' <summary>レイアウト作成用ImageReportクラスを生成する時のReportName</summary>
    Public Overrides ReadOnly Property ImageReportName() As String
        Get
            ' The name comes from the RptNaiyoA6Tate type rather than this class, so renaming that
            ' class changes the value returned here.
            Return GetType(RptNaiyoA6Tate).Name
        End Get
    End Property

    ''' <summary>
    ''' Runs once at report start, so the colours and any hidden rows apply to every record printed
    ''' in the run.
    ''' </summary>
    Private Sub Report_ReportStart(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.ReportStart

        ' 色設定
        SetControlColor()

        ' Check-up cards hide rows 5 and 6, the inspection and insurance expiry rows. The data is
        ' still filled in FetchData, but it is not printed.
        If LayoutAtena.HagakiKbn = Constant.HagakiKbnType.Tenken Then

            ' All eight controls for rows 5 and 6 are hidden together; hiding only the text boxes
            ' would still print the coloured bars and outlines.
            txtShakenKigen.Visible = False
            txtJibaisekiKigen.Visible = False
            Label5.Visible = False
            Label6.Visible = False
            shpRowBorder5.Visible = False
            shpRowBorder6.Visible = False
            shpRowTitle5.Visible = False
            shpRowTitle6.Visible = False

        End If

    End Sub

    ''' <summary>
    ''' These names must match each TextBox DataField exactly. The report is unbound, so FetchData
    ''' supplies every value.
    ''' </summary>
    Private Sub Report_DataInitialize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.DataInitialize
        ' Registers each unbound field once per run; adding a new bound TextBox needs a matching
        ' name here and an assignment in FetchData.
        With Fields
            .Add("MsgTitle")
            .Add("MsgNaiyo")
            .Add("MsgTenkenTitle")
            .Add("KyotsuMsg")
            .Add("Kishu")
            .Add("SharyoNo")
            .Add("ShataiNo")
            .Add("ShonendoTorokuDate")
            .Add("ShakenKigen")
            .Add("JibaisekiKigen")
        End With
    End Sub

    ''' <summary>
    ''' Called for each record; SeqNo and ReportData come from the base class and choose which Tok
    ''' row supplies the vehicle values.
    ''' </summary>
    Private Sub Report_FetchData(ByVal sender As Object, ByVal eArgs As DataDynamics.ActiveReports.ActiveReport.FetchEventArgs) Handles Me.FetchData
        ' Past the last record nothing is assigned, and the report ends.
        If eArgs.EOF Then
            Exit Sub
        End If

        ' 帳票わたし
        Me.Fields("MsgTitle").Value = ReportSetting.MessageTitle
        ' These four values are read from ReportSetting, not from the Tok row, so every record
        ' gets the same message text.
        Me.Fields("MsgNaiyo").Value = ReportSetting.MessageNaiyo
        Me.Fields("MsgTenkenTitle").Value = ReportSetting.MessageTenkenTitle
        Me.Fields("KyotsuMsg").Value = ReportSetting.MessageBottomMsg

        ' A Tok row for this SeqNo is expected to exist, because its members are read below
        ' without a Nothing check.
        Dim row As LibCommon.Report.DsReport.TokRow = ReportData.Tok.FindBySeqNo(SeqNo)

        ' 車種(メーカー+車種+機種)
        Dim kishu As String = String.Empty
        ' Parts are joined with single spaces, and a space is added only after a non-empty prefix.
        ' For example, Maker "X", Shashu "Y" and TypeName "Z" give "X Y Z", and an empty Maker
        ' gives "Y Z".
        kishu = row.Maker
        ' The test is on the text built so far, not on Maker alone; with Maker "X" and a null
        ' Shashu no space is added after "X".
        If Not String.IsNullOrEmpty(kishu) AndAlso Not row.IsShashuNull Then
            kishu += " "
        End If
        kishu += row.Shashu
        ' Here kishu already holds Maker and Shashu, so a space goes before TypeName when either
        ' of them was non-empty.
        If Not String.IsNullOrEmpty(kishu) AndAlso Not row.IsTypeNameNull Then
            kishu += " "
        End If
        kishu += row.TypeName
        Fields("Kishu").Value = kishu

        ' Unlike the three dates below, these two columns are assigned without a null test.
        Fields("SharyoNo").Value = row.SharyoNo
        Fields("ShataiNo").Value = row.ShataiNo

        ' 車検有効期限用
        If Not row.IsShonendoTorokuDateNull Then
            ' A null date column is skipped, so no value is assigned to that field in this call.
            Fields("ShonendoTorokuDate").Value = row.ShonendoTorokuDate
        End If
        If Not row.IsShakenKigenNull Then
            Fields("ShakenKigen").Value = row.ShakenKigen
        End If
        If Not row.IsJibaisekiKigenNull Then
            Fields("JibaisekiKigen").Value = row.JibaisekiKigen
        End If

    End Sub

    ''' <summary>
    ''' テンプレートの色設定
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub SetControlColor()

        ' Only BackColor of the title bars and LineColor of the borders are set from these two
        ' values.
        Dim borderColor As Color
        Dim rowColor As Color

        ' A code other than these four leaves both colours at the default Color value, and the
        ' loop below still assigns that to all six rows, replacing the designer colours.
        If ReportSetting.TemplateDesign.Cd = 10301 Then
            ' For example, code 10302 sets both variables to RGB(34, 172, 56), so bars and
            ' outlines share one green.
            rowColor = Color.FromArgb(3, 110, 184)
            borderColor = rowColor
        ElseIf ReportSetting.TemplateDesign.Cd = 10302 Then
            rowColor = Color.FromArgb(34, 172, 56)
            borderColor = rowColor
        ElseIf ReportSetting.TemplateDesign.Cd = 10303 Then
            rowColor = Color.FromArgb(234, 85, 20)
            borderColor = rowColor
        ElseIf ReportSetting.TemplateDesign.Cd = 10304 Then
            rowColor = Color.FromArgb(179, 18, 25)
            ' Only this design uses a border colour that differs from the row fill.
            borderColor = Color.FromArgb(92, 55, 44)
        End If

        ' Row 5 and 6 shapes are included even when ReportStart hides them, so they are recoloured
        ' either way.
        Dim titles As DataDynamics.ActiveReports.Shape() = New DataDynamics.ActiveReports.Shape() {shpRowTitle1, shpRowTitle2, shpRowTitle3, shpRowTitle4, shpRowTitle5, shpRowTitle6}
        Dim borders As DataDynamics.ActiveReports.Shape() = New DataDynamics.ActiveReports.Shape() {shpRowBorder1, shpRowBorder2, shpRowBorder3, shpRowBorder4, shpRowBorder5, shpRowBorder6}

        ' The titles and borders arrays are indexed together, so both must list the same number of
        ' shapes, in row order.
        For i As Integer = 0 To titles.Length - 1
            ' Titles get a fill colour and borders get a line colour; the borders' fill is left as
            ' the designer set it.
            titles(i).BackColor = rowColor
            borders(i).LineColor = borderColor
        Next

    End Sub

End Class
