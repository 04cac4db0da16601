<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class RptNaiyoTmpBike02
    Inherits LibReport.HagakiReportBase

    'メモ: 以下のプロシージャは Active Reports デザイナーで必要です
    '変更するには、Active Reports デザイナーを使用してください。
    '他のメソッドを使って変更しないでください。
    ' コード エディタを使用した変更は修正できないことがあります。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()

        'この呼び出しは、Active Reports デザイナーで必要です。
        InitializeComponent()

    End Sub

    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        MyBase.Dispose(disposing)
    End Sub

    Private WithEvents PageHeader As DataDynamics.ActiveReports.PageHeader
    Private WithEvents Detail As DataDynamics.ActiveReports.Detail
    Private WithEvents PageFooter As DataDynamics.ActiveReports.PageFooter

    'メモ: 以下のプロシージャは Active Reports デザイナーで必要です
    'Active Reports デザイナーを使用して修正できます。
    ' コード エディタを使用した変更は修正できないことがあります。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()

        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(RptNaiyoTmpBike02))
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
        Me.shpRowBody1 = New DataDynamics.ActiveReports.Shape
        Me.shpRowBody2 = New DataDynamics.ActiveReports.Shape
        Me.shpRowBody3 = New DataDynamics.ActiveReports.Shape
        Me.shpRowBody4 = New DataDynamics.ActiveReports.Shape
        Me.shpRowBody5 = New DataDynamics.ActiveReports.Shape
        Me.shpRowBody6 = New DataDynamics.ActiveReports.Shape
        Me.shpRowBorder1 = New DataDynamics.ActiveReports.Shape
        Me.shpRowBorder2 = New DataDynamics.ActiveReports.Shape
        Me.shpRowBorder3 = New DataDynamics.ActiveReports.Shape
        Me.shpRowBorder4 = New DataDynamics.ActiveReports.Shape
        Me.shpRowBorder5 = New DataDynamics.ActiveReports.Shape
        Me.shpRowBorder6 = New DataDynamics.ActiveReports.Shape
        Me.linDot = New DataDynamics.ActiveReports.Line
        Me.linMsgTitleTop = New DataDynamics.ActiveReports.Line
        Me.linMsgTitleBottom = New DataDynamics.ActiveReports.Line
        Me.txtJibaisekiKigen = New DataDynamics.ActiveReports.TextBox
        Me.txtShakenKigen = New DataDynamics.ActiveReports.TextBox
        Me.txtShonendoTorokuDate = New DataDynamics.ActiveReports.TextBox
        Me.txtShataiNo = New DataDynamics.ActiveReports.TextBox
        Me.txtSharyoNo = New DataDynamics.ActiveReports.TextBox
        Me.txtKishu = New DataDynamics.ActiveReports.TextBox
        Me.linMsgTenkenTitleTop = New DataDynamics.ActiveReports.Line
        Me.linMsgTenkenTitleBottom = New DataDynamics.ActiveReports.Line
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
        CType(Me.txtJibaisekiKigen, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtShakenKigen, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtShonendoTorokuDate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtShataiNo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSharyoNo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtKishu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        'PageHeader
        Me.PageHeader.Height = 0.0!
        Me.PageHeader.Name = "PageHeader"
        'Detail
        Me.Detail.CanGrow = False
        Me.Detail.ColumnSpacing = 0.0!
        Me.Detail.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.shpRowTitle1, Me.shpRowTitle2, Me.shpRowTitle3, Me.shpRowTitle4, Me.shpRowTitle5, Me.shpRowTitle6, Me.txtMsgTitle, Me.txtMsgNaiyo, Me.txtMsgTenkenTitle, Me.txtKyotsuMsg, Me.Label1, Me.Label2, Me.Label3, Me.Label4, Me.Label5, Me.Label6, Me.shpRowBody1, Me.shpRowBody2, Me.shpRowBody3, Me.shpRowBody4, Me.shpRowBody5, Me.shpRowBody6, Me.shpRowBorder1, Me.shpRowBorder2, Me.shpRowBorder3, Me.shpRowBorder4, Me.shpRowBorder5, Me.shpRowBorder6, Me.linDot, Me.linMsgTitleTop, Me.linMsgTitleBottom, Me.txtJibaisekiKigen, Me.txtShakenKigen, Me.txtShonendoTorokuDate, Me.txtShataiNo, Me.txtSharyoNo, Me.txtKishu, Me.linMsgTenkenTitleTop, Me.linMsgTenkenTitleBottom})
        Me.Detail.Height = 5.433071!
        Me.Detail.KeepTogether = True
        Me.Detail.Name = "Detail"
        'shpRowTitle1
        Me.shpRowTitle1.BackColor = System.Drawing.Color.DimGray
        Me.shpRowTitle1.Height = 0.2362205!
        Me.shpRowTitle1.Left = 4.251969!
        Me.shpRowTitle1.LineStyle = DataDynamics.ActiveReports.LineStyle.Transparent
        Me.shpRowTitle1.LineWeight = 0.0!
        Me.shpRowTitle1.Name = "shpRowTitle1"
        Me.shpRowTitle1.RoundingRadius = 0.0!
        Me.shpRowTitle1.Top = 1.102362!
        Me.shpRowTitle1.Width = 1.338583!
        'shpRowTitle2
        Me.shpRowTitle2.BackColor = System.Drawing.Color.DarkGray
        Me.shpRowTitle2.Height = 0.2362205!
        Me.shpRowTitle2.Left = 4.251969!
        Me.shpRowTitle2.LineStyle = DataDynamics.ActiveReports.LineStyle.Transparent
        Me.shpRowTitle2.LineWeight = 0.0!
        Me.shpRowTitle2.Name = "shpRowTitle2"
        Me.shpRowTitle2.RoundingRadius = 0.0!
        Me.shpRowTitle2.Top = 1.456693!
        Me.shpRowTitle2.Width = 1.338583!
        'shpRowTitle3
        Me.shpRowTitle3.BackColor = System.Drawing.Color.DimGray
        Me.shpRowTitle3.Height = 0.2362205!
        Me.shpRowTitle3.Left = 4.251969!
        Me.shpRowTitle3.LineStyle = DataDynamics.ActiveReports.LineStyle.Transparent
        Me.shpRowTitle3.LineWeight = 0.0!
        Me.shpRowTitle3.Name = "shpRowTitle3"
        Me.shpRowTitle3.RoundingRadius = 0.0!
        Me.shpRowTitle3.Top = 1.811024!
        Me.shpRowTitle3.Width = 1.338583!
        'shpRowTitle4
        Me.shpRowTitle4.BackColor = System.Drawing.Color.DarkGray
        Me.shpRowTitle4.Height = 0.2362205!
        Me.shpRowTitle4.Left = 4.251969!
        Me.shpRowTitle4.LineStyle = DataDynamics.ActiveReports.LineStyle.Transparent
        Me.shpRowTitle4.LineWeight = 0.0!
        Me.shpRowTitle4.Name = "shpRowTitle4"
        Me.shpRowTitle4.RoundingRadius = 0.0!
        Me.shpRowTitle4.Top = 2.165354!
        Me.shpRowTitle4.Width = 1.338583!
        'shpRowTitle5
        Me.shpRowTitle5.BackColor = System.Drawing.Color.DimGray
        Me.shpRowTitle5.Height = 0.2362205!
        Me.shpRowTitle5.Left = 4.251969!
        Me.shpRowTitle5.LineStyle = DataDynamics.ActiveReports.LineStyle.Transparent
        Me.shpRowTitle5.LineWeight = 0.0!
        Me.shpRowTitle5.Name = "shpRowTitle5"
        Me.shpRowTitle5.RoundingRadius = 0.0!
        Me.shpRowTitle5.Top = 2.519685!
        Me.shpRowTitle5.Width = 1.338583!
        'shpRowTitle6
        Me.shpRowTitle6.BackColor = System.Drawing.Color.DarkGray
        Me.shpRowTitle6.Height = 0.2362205!
        Me.shpRowTitle6.Left = 4.251969!
        Me.shpRowTitle6.LineStyle = DataDynamics.ActiveReports.LineStyle.Transparent
        Me.shpRowTitle6.LineWeight = 0.0!
        Me.shpRowTitle6.Name = "shpRowTitle6"
        Me.shpRowTitle6.RoundingRadius = 0.0!
        Me.shpRowTitle6.Top = 2.874016!
        Me.shpRowTitle6.Width = 1.338583!
        'txtMsgTitle
        Me.txtMsgTitle.CanGrow = False
        Me.txtMsgTitle.DataField = "MsgTitle"
        Me.txtMsgTitle.Height = 0.5511811!
        Me.txtMsgTitle.Left = 0.472441!
        Me.txtMsgTitle.Name = "txtMsgTitle"
        Me.txtMsgTitle.Style = "font-family: ＭＳ ゴシック; font-size: 20.25pt; text-align: center; vertical-align: mid" & _
            "dle; white-space: nowrap"
        Me.txtMsgTitle.Text = "車検案内５６７８９０"
        Me.txtMsgTitle.Top = 1.141732!
        Me.txtMsgTitle.Width = 3.149606!
        'txtMsgNaiyo
        Me.txtMsgNaiyo.CanGrow = False
        Me.txtMsgNaiyo.DataField = "MsgNaiyo"
        Me.txtMsgNaiyo.Height = 1.299213!
        Me.txtMsgNaiyo.Left = 0.5118111!
        Me.txtMsgNaiyo.LineSpacing = 3.0!
        Me.txtMsgNaiyo.Name = "txtMsgNaiyo"
        Me.txtMsgNaiyo.Style = "font-family: ＭＳ ゴシック; font-size: 9pt"
        Me.txtMsgNaiyo.Text = "切替メッセージ８９０１２３４５６７８９０１２３４５６７８９" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "１２３４５６７８９０１２３４５６７８９０１２３４５６７８９" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "１２３４５６７８９０１" & _
            "２３４５６７８９０１２３４５６７８９" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "１２３４５６７８９０１２３４５６７８９０１２３４５６７" & _
            "８９" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "１２３４５６７８９０１２３４５６７８９０１２３４５６７８９" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "１２３４５６７８９０" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "１２３４５６７８９０" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "１２３４５６" & _
            "７８９０"
        Me.txtMsgNaiyo.Top = 1.811024!
        Me.txtMsgNaiyo.Width = 3.070866!
        'txtMsgTenkenTitle
        Me.txtMsgTenkenTitle.CanGrow = False
        Me.txtMsgTenkenTitle.DataField = "MsgTenkenTitle"
        Me.txtMsgTenkenTitle.Height = 0.2362205!
        Me.txtMsgTenkenTitle.Left = 4.251969!
        Me.txtMsgTenkenTitle.Name = "txtMsgTenkenTitle"
        Me.txtMsgTenkenTitle.Style = "font-family: ＭＳ ゴシック; font-size: 14.25pt; text-align: center; vertical-align: mid" & _
            "dle; white-space: nowrap"
        Me.txtMsgTenkenTitle.Text = "MsgTenkenTitle"
        Me.txtMsgTenkenTitle.Top = 0.7086615!
        Me.txtMsgTenkenTitle.Width = 3.307086!
        'txtKyotsuMsg
        Me.txtKyotsuMsg.CanGrow = False
        Me.txtKyotsuMsg.DataField = "KyotsuMsg"
        Me.txtKyotsuMsg.Height = 0.6692914!
        Me.txtKyotsuMsg.Left = 0.5118111!
        Me.txtKyotsuMsg.LineSpacing = 3.0!
        Me.txtKyotsuMsg.Name = "txtKyotsuMsg"
        Me.txtKyotsuMsg.Style = "font-family: ＭＳ ゴシック; font-size: 9pt"
        Me.txtKyotsuMsg.Text = "共通案内メッセージ０１２３４５６７８９０１２３４５６７８９０１２３４５６７８９０１２３４５６７８９０１２３４５６７８９０１２３４５６７８９０１２３４５６７８９０１２３４５６７８９０１２３４５６７８９０１２３４５６７８９０１２３４５６７８９０１２３４５６７８９０１２３４５６７８９０"
        Me.txtKyotsuMsg.Top = 3.346457!
        Me.txtKyotsuMsg.Width = 2.992126!
        'Label1
        Me.Label1.Height = 0.1968504!
        Me.Label1.HyperLink = Nothing
        Me.Label1.Left = 4.330709!
        Me.Label1.Name = "Label1"
        Me.Label1.Style = "color: White; font-family: ＭＳ ゴシック; font-size: 9pt; vertical-align: middle"
        Me.Label1.Text = "車種"
        Me.Label1.Top = 1.141732!
        Me.Label1.Width = 0.984252!
        'Label2
        Me.Label2.Height = 0.1968504!
        Me.Label2.HyperLink = Nothing
        Me.Label2.Left = 4.330709!
        Me.Label2.Name = "Label2"
        Me.Label2.Style = "color: White; font-family: ＭＳ ゴシック; font-size: 9pt; vertical-align: middle"
        Me.Label2.Text = "車両番号"
        Me.Label2.Top = 1.496063!
        Me.Label2.Width = 0.984252!
        'Label3
        Me.Label3.Height = 0.1968504!
        Me.Label3.HyperLink = Nothing
        Me.Label3.Left = 4.330709!
        Me.Label3.Name = "Label3"
        Me.Label3.Style = "color: White; font-family: ＭＳ ゴシック; font-size: 9pt; vertical-align: middle"
        Me.Label3.Text = "車体番号"
        Me.Label3.Top = 1.850394!
        Me.Label3.Width = 0.984252!
        'Label4
        Me.Label4.Height = 0.1968504!
        Me.Label4.HyperLink = Nothing
        Me.Label4.Left = 4.330709!
        Me.Label4.Name = "Label4"
        Me.Label4.Style = "color: White; font-family: ＭＳ ゴシック; font-size: 9pt; vertical-align: middle"
        Me.Label4.Text = "初年度登録年月日"
        Me.Label4.Top = 2.204725!
        Me.Label4.Width = 1.181102!
        'Label5
        Me.Label5.Height = 0.1968504!
        Me.Label5.HyperLink = Nothing
        Me.Label5.Left = 4.330709!
        Me.Label5.Name = "Label5"
        Me.Label5.Style = "color: White; font-family: ＭＳ ゴシック; font-size: 9pt; vertical-align: middle"
        Me.Label5.Text = "車検満了日"
        Me.Label5.Top = 2.559055!
        Me.Label5.Width = 0.984252!
        'Label6
        Me.Label6.Height = 0.1968504!
        Me.Label6.HyperLink = Nothing
        Me.Label6.Left = 4.330709!
        Me.Label6.Name = "Label6"
        Me.Label6.Style = "color: White; font-family: ＭＳ ゴシック; font-size: 9pt; vertical-align: middle"
        Me.Label6.Text = "自賠責保険満了日"
        Me.Label6.Top = 2.913386!
        Me.Label6.Width = 1.181102!
        'shpRowBody1
        Me.shpRowBody1.BackColor = System.Drawing.Color.White
        Me.shpRowBody1.Height = 0.2362205!
        Me.shpRowBody1.Left = 5.590551!
        Me.shpRowBody1.LineStyle = DataDynamics.ActiveReports.LineStyle.Transparent
        Me.shpRowBody1.Name = "shpRowBody1"
        Me.shpRowBody1.RoundingRadius = 0.0!
        Me.shpRowBody1.Top = 1.102362!
        Me.shpRowBody1.Width = 1.968504!
        'shpRowBody2
        Me.shpRowBody2.BackColor = System.Drawing.Color.White
        Me.shpRowBody2.Height = 0.2362205!
        Me.shpRowBody2.Left = 5.590551!
        Me.shpRowBody2.LineStyle = DataDynamics.ActiveReports.LineStyle.Transparent
        Me.shpRowBody2.LineWeight = 0.0!
        Me.shpRowBody2.Name = "shpRowBody2"
        Me.shpRowBody2.RoundingRadius = 0.0!
        Me.shpRowBody2.Top = 1.456693!
        Me.shpRowBody2.Width = 1.968504!
        'shpRowBody3
        Me.shpRowBody3.BackColor = System.Drawing.Color.White
        Me.shpRowBody3.Height = 0.2362205!
        Me.shpRowBody3.Left = 5.590551!
        Me.shpRowBody3.LineStyle = DataDynamics.ActiveReports.LineStyle.Transparent
        Me.shpRowBody3.LineWeight = 0.0!
        Me.shpRowBody3.Name = "shpRowBody3"
        Me.shpRowBody3.RoundingRadius = 0.0!
        Me.shpRowBody3.Top = 1.811024!
        Me.shpRowBody3.Width = 1.968504!
        'shpRowBody4
        Me.shpRowBody4.BackColor = System.Drawing.Color.White
        Me.shpRowBody4.Height = 0.2362205!
        Me.shpRowBody4.Left = 5.590551!
        Me.shpRowBody4.LineStyle = DataDynamics.ActiveReports.LineStyle.Transparent
        Me.shpRowBody4.LineWeight = 0.0!
        Me.shpRowBody4.Name = "shpRowBody4"
        Me.shpRowBody4.RoundingRadius = 0.0!
        Me.shpRowBody4.Top = 2.165354!
        Me.shpRowBody4.Width = 1.968504!
        'shpRowBody5
        Me.shpRowBody5.BackColor = System.Drawing.Color.White
        Me.shpRowBody5.Height = 0.2362205!
        Me.shpRowBody5.Left = 5.590551!
        Me.shpRowBody5.LineStyle = DataDynamics.ActiveReports.LineStyle.Transparent
        Me.shpRowBody5.LineWeight = 0.0!
        Me.shpRowBody5.Name = "shpRowBody5"
        Me.shpRowBody5.RoundingRadius = 0.0!
        Me.shpRowBody5.Top = 2.519685!
        Me.shpRowBody5.Width = 1.968504!
        'shpRowBody6
        Me.shpRowBody6.BackColor = System.Drawing.Color.White
        Me.shpRowBody6.Height = 0.2362205!
        Me.shpRowBody6.Left = 5.590551!
        Me.shpRowBody6.LineStyle = DataDynamics.ActiveReports.LineStyle.Transparent
        Me.shpRowBody6.LineWeight = 0.0!
        Me.shpRowBody6.Name = "shpRowBody6"
        Me.shpRowBody6.RoundingRadius = 0.0!
        Me.shpRowBody6.Top = 2.874016!
        Me.shpRowBody6.Width = 1.968504!
        'shpRowBorder1
        Me.shpRowBorder1.Height = 0.2440945!
        Me.shpRowBorder1.Left = 4.251969!
        Me.shpRowBorder1.LineWeight = 2.0!
        Me.shpRowBorder1.Name = "shpRowBorder1"
        Me.shpRowBorder1.RoundingRadius = 0.0!
        Me.shpRowBorder1.Top = 1.098425!
        Me.shpRowBorder1.Width = 3.307086!
        'shpRowBorder2
        Me.shpRowBorder2.Height = 0.2440945!
        Me.shpRowBorder2.Left = 4.251969!
        Me.shpRowBorder2.LineWeight = 2.0!
        Me.shpRowBorder2.Name = "shpRowBorder2"
        Me.shpRowBorder2.RoundingRadius = 0.0!
        Me.shpRowBorder2.Top = 1.452756!
        Me.shpRowBorder2.Width = 3.307086!
        'shpRowBorder3
        Me.shpRowBorder3.Height = 0.2440945!
        Me.shpRowBorder3.Left = 4.251969!
        Me.shpRowBorder3.LineWeight = 2.0!
        Me.shpRowBorder3.Name = "shpRowBorder3"
        Me.shpRowBorder3.RoundingRadius = 0.0!
        Me.shpRowBorder3.Top = 1.807087!
        Me.shpRowBorder3.Width = 3.307086!
        'shpRowBorder4
        Me.shpRowBorder4.Height = 0.2440945!
        Me.shpRowBorder4.Left = 4.251969!
        Me.shpRowBorder4.LineWeight = 2.0!
        Me.shpRowBorder4.Name = "shpRowBorder4"
        Me.shpRowBorder4.RoundingRadius = 0.0!
        Me.shpRowBorder4.Top = 2.161417!
        Me.shpRowBorder4.Width = 3.307086!
        'shpRowBorder5
        Me.shpRowBorder5.Height = 0.2440945!
        Me.shpRowBorder5.Left = 4.251969!
        Me.shpRowBorder5.LineWeight = 2.0!
        Me.shpRowBorder5.Name = "shpRowBorder5"
        Me.shpRowBorder5.RoundingRadius = 0.0!
        Me.shpRowBorder5.Top = 2.515748!
        Me.shpRowBorder5.Width = 3.307086!
        'shpRowBorder6
        Me.shpRowBorder6.Height = 0.2440945!
        Me.shpRowBorder6.Left = 4.251969!
        Me.shpRowBorder6.LineWeight = 2.0!
        Me.shpRowBorder6.Name = "shpRowBorder6"
        Me.shpRowBorder6.RoundingRadius = 0.0!
        Me.shpRowBorder6.Top = 2.870079!
        Me.shpRowBorder6.Width = 3.307086!
        'linDot
        Me.linDot.Height = 5.433072!
        Me.linDot.Left = 4.015749!
        Me.linDot.LineStyle = DataDynamics.ActiveReports.LineStyle.DashDotDot
        Me.linDot.LineWeight = 1.0!
        Me.linDot.Name = "linDot"
        Me.linDot.Top = 0.0!
        Me.linDot.Visible = False
        Me.linDot.Width = 0.0!
        Me.linDot.X1 = 4.015749!
        Me.linDot.X2 = 4.015749!
        Me.linDot.Y1 = 0.0!
        Me.linDot.Y2 = 5.433072!
        'linMsgTitleTop
        Me.linMsgTitleTop.Height = 0.0!
        Me.linMsgTitleTop.Left = 0.472441!
        Me.linMsgTitleTop.LineWeight = 3.0!
        Me.linMsgTitleTop.Name = "linMsgTitleTop"
        Me.linMsgTitleTop.Top = 1.102362!
        Me.linMsgTitleTop.Width = 3.149606!
        Me.linMsgTitleTop.X1 = 0.472441!
        Me.linMsgTitleTop.X2 = 3.622047!
        Me.linMsgTitleTop.Y1 = 1.102362!
        Me.linMsgTitleTop.Y2 = 1.102362!
        'linMsgTitleBottom
        Me.linMsgTitleBottom.Height = 0.0!
        Me.linMsgTitleBottom.Left = 0.472441!
        Me.linMsgTitleBottom.LineWeight = 3.0!
        Me.linMsgTitleBottom.Name = "linMsgTitleBottom"
        Me.linMsgTitleBottom.Top = 1.692914!
        Me.linMsgTitleBottom.Width = 3.149606!
        Me.linMsgTitleBottom.X1 = 0.472441!
        Me.linMsgTitleBottom.X2 = 3.622047!
        Me.linMsgTitleBottom.Y1 = 1.692914!
        Me.linMsgTitleBottom.Y2 = 1.692914!
        'txtJibaisekiKigen
        Me.txtJibaisekiKigen.CanGrow = False
        Me.txtJibaisekiKigen.DataField = "JibaisekiKigen"
        Me.txtJibaisekiKigen.Height = 0.1968504!
        Me.txtJibaisekiKigen.Left = 5.669292!
        Me.txtJibaisekiKigen.Name = "txtJibaisekiKigen"
        Me.txtJibaisekiKigen.Style = "font-family: ＭＳ ゴシック; font-size: 9pt; vertical-align: middle; white-space: nowra" & _
            "p"
        Me.txtJibaisekiKigen.Text = "JibaisekiKigen"
        Me.txtJibaisekiKigen.Top = 2.913386!
        Me.txtJibaisekiKigen.Width = 1.889764!
        'txtShakenKigen
        Me.txtShakenKigen.CanGrow = False
        Me.txtShakenKigen.DataField = "ShakenKigen"
        Me.txtShakenKigen.Height = 0.1968504!
        Me.txtShakenKigen.Left = 5.669292!
        Me.txtShakenKigen.Name = "txtShakenKigen"
        Me.txtShakenKigen.Style = "font-family: ＭＳ ゴシック; font-size: 9pt; vertical-align: middle; white-space: nowra" & _
            "p"
        Me.txtShakenKigen.Text = "ShakenKigen"
        Me.txtShakenKigen.Top = 2.559055!
        Me.txtShakenKigen.Width = 1.889764!
        'txtShonendoTorokuDate
        Me.txtShonendoTorokuDate.CanGrow = False
        Me.txtShonendoTorokuDate.DataField = "ShonendoTorokuDate"
        Me.txtShonendoTorokuDate.Height = 0.1968504!
        Me.txtShonendoTorokuDate.Left = 5.669292!
        Me.txtShonendoTorokuDate.Name = "txtShonendoTorokuDate"
        Me.txtShonendoTorokuDate.Style = "font-family: ＭＳ ゴシック; font-size: 9pt; vertical-align: middle; white-space: nowra" & _
            "p"
        Me.txtShonendoTorokuDate.Text = "2013年01月01日"
        Me.txtShonendoTorokuDate.Top = 2.204725!
        Me.txtShonendoTorokuDate.Width = 1.889764!
        'txtShataiNo
        Me.txtShataiNo.CanGrow = False
        Me.txtShataiNo.DataField = "ShataiNo"
        Me.txtShataiNo.Height = 0.1968504!
        Me.txtShataiNo.Left = 5.669292!
        Me.txtShataiNo.Name = "txtShataiNo"
        Me.txtShataiNo.Style = "font-family: ＭＳ ゴシック; font-size: 9pt; vertical-align: middle; white-space: nowra" & _
            "p"
        Me.txtShataiNo.Text = "ShataiNo"
        Me.txtShataiNo.Top = 1.850394!
        Me.txtShataiNo.Width = 1.889764!
        'txtSharyoNo
        Me.txtSharyoNo.CanGrow = False
        Me.txtSharyoNo.DataField = "SharyoNo"
        Me.txtSharyoNo.Height = 0.1968504!
        Me.txtSharyoNo.Left = 5.669291!
        Me.txtSharyoNo.Name = "txtSharyoNo"
        Me.txtSharyoNo.Style = "font-family: ＭＳ ゴシック; font-size: 9pt; vertical-align: middle; white-space: nowra" & _
            "p"
        Me.txtSharyoNo.Text = "SharyoNo"
        Me.txtSharyoNo.Top = 1.496063!
        Me.txtSharyoNo.Width = 1.889764!
        'txtKishu
        Me.txtKishu.CanGrow = False
        Me.txtKishu.DataField = "Kishu"
        Me.txtKishu.Height = 0.1968504!
        Me.txtKishu.Left = 5.669291!
        Me.txtKishu.Name = "txtKishu"
        Me.txtKishu.Style = "font-family: ＭＳ ゴシック; font-size: 9pt; vertical-align: middle; white-space: nowra" & _
            "p"
        Me.txtKishu.Text = "機種名４５６７８９０１２３"
        Me.txtKishu.Top = 1.141732!
        Me.txtKishu.Width = 1.889764!
        'linMsgTenkenTitleTop
        Me.linMsgTenkenTitleTop.Height = 0.0!
        Me.linMsgTenkenTitleTop.Left = 4.251969!
        Me.linMsgTenkenTitleTop.LineWeight = 3.0!
        Me.linMsgTenkenTitleTop.Name = "linMsgTenkenTitleTop"
        Me.linMsgTenkenTitleTop.Top = 0.6692914!
        Me.linMsgTenkenTitleTop.Width = 3.307086!
        Me.linMsgTenkenTitleTop.X1 = 4.251969!
        Me.linMsgTenkenTitleTop.X2 = 7.559055!
        Me.linMsgTenkenTitleTop.Y1 = 0.6692914!
        Me.linMsgTenkenTitleTop.Y2 = 0.6692914!
        'linMsgTenkenTitleBottom
        Me.linMsgTenkenTitleBottom.Height = 0.0!
        Me.linMsgTenkenTitleBottom.Left = 4.251969!
        Me.linMsgTenkenTitleBottom.LineWeight = 3.0!
        Me.linMsgTenkenTitleBottom.Name = "linMsgTenkenTitleBottom"
        Me.linMsgTenkenTitleBottom.Top = 0.944882!
        Me.linMsgTenkenTitleBottom.Width = 3.307086!
        Me.linMsgTenkenTitleBottom.X1 = 4.251969!
        Me.linMsgTenkenTitleBottom.X2 = 7.559055!
        Me.linMsgTenkenTitleBottom.Y1 = 0.944882!
        Me.linMsgTenkenTitleBottom.Y2 = 0.944882!
        'PageFooter
        Me.PageFooter.Height = 0.0!
        Me.PageFooter.Name = "PageFooter"
        'RptNaiyoTmpBike02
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
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-style: normal; text-decoration: none; font-weight: normal; font-size: 10pt; co" & _
                    "lor: Black; font-family: MS UI Gothic; ddo-char-set: 128", "Normal"))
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
        CType(Me.txtJibaisekiKigen, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtShakenKigen, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtShonendoTorokuDate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtShataiNo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSharyoNo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKishu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub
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
    Private WithEvents shpRowTitle1 As DataDynamics.ActiveReports.Shape
    Private WithEvents shpRowTitle2 As DataDynamics.ActiveReports.Shape
    Private WithEvents shpRowTitle3 As DataDynamics.ActiveReports.Shape
    Private WithEvents shpRowTitle4 As DataDynamics.ActiveReports.Shape
    Private WithEvents shpRowTitle5 As DataDynamics.ActiveReports.Shape
    Private WithEvents shpRowTitle6 As DataDynamics.ActiveReports.Shape
    Private WithEvents shpRowBody1 As DataDynamics.ActiveReports.Shape
    Private WithEvents shpRowBody2 As DataDynamics.ActiveReports.Shape
    Private WithEvents shpRowBody3 As DataDynamics.ActiveReports.Shape
    Private WithEvents shpRowBody4 As DataDynamics.ActiveReports.Shape
    Private WithEvents shpRowBody5 As DataDynamics.ActiveReports.Shape
    Private WithEvents shpRowBody6 As DataDynamics.ActiveReports.Shape
    Private WithEvents shpRowBorder1 As DataDynamics.ActiveReports.Shape
    Private WithEvents shpRowBorder2 As DataDynamics.ActiveReports.Shape
    Private WithEvents shpRowBorder3 As DataDynamics.ActiveReports.Shape
    Private WithEvents shpRowBorder4 As DataDynamics.ActiveReports.Shape
    Private WithEvents shpRowBorder5 As DataDynamics.ActiveReports.Shape
    Private WithEvents shpRowBorder6 As DataDynamics.ActiveReports.Shape
    Private WithEvents linDot As DataDynamics.ActiveReports.Line
    Private WithEvents linMsgTitleTop As DataDynamics.ActiveReports.Line
    Private WithEvents linMsgTitleBottom As DataDynamics.ActiveReports.Line
    Private WithEvents linMsgTenkenTitleTop As DataDynamics.ActiveReports.Line
    Private WithEvents linMsgTenkenTitleBottom As DataDynamics.ActiveReports.Line

End Class
