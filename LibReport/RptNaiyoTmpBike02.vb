' Lays out one postcard report and fills it with vehicle details and message text taken from the
' report settings. At report start it picks a colour scheme from the template design code. If the
' postcard type is Tenken, it also hides the fifth and sixth rows. It then registers the unbound
' field names that FetchData fills. For each record, FetchData copies the message settings and
' looks up one Tok row by SeqNo to build the vehicle rows. ActiveReports raises ReportStart, then
' DataInitialize, then FetchData, so colours and visibility are settled before any data is bound.
Imports LibCommon

Public Class RptNaiyoTmpBike02
    Inherits LibReport.HagakiReportBase

    Public Overrides ReadOnly Property ImageReportName() As String
        Get
            ' Returns the type name of RptNaiyoA6Tate rather than this class's own name.
            Return GetType(RptNaiyoA6Tate).Name
        End Get
    End Property

    Private Sub Report_ReportStart(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.ReportStart

        SetControlColor()

        ' For Tenken postcards, rows 5 and 6 are hidden completely: the ShakenKigen and
        ' JibaisekiKigen text boxes, their labels, and their border, title and body shapes. Only
        ' four rows stay visible.
        If LayoutAtena.HagakiKbn = Constant.HagakiKbnType.Tenken Then
            Me.txtShakenKigen.Visible = False
            Me.txtJibaisekiKigen.Visible = False
            Me.Label5.Visible = False
            Me.Label6.Visible = False
            Me.shpRowBorder5.Visible = False
            Me.shpRowBorder6.Visible = False
            Me.shpRowTitle5.Visible = False
            Me.shpRowTitle6.Visible = False
            Me.shpRowBody5.Visible = False
            Me.shpRowBody6.Visible = False
        End If

    End Sub

    ''' <summary>
    ''' These names must match the keys that FetchData assigns.
    ''' </summary>
    Private Sub Report_DataInitialize(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.DataInitialize

        With Me.Fields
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

    Private Sub Report_FetchData(ByVal sender As Object, ByVal eArgs As DataDynamics.ActiveReports.ActiveReport.FetchEventArgs) Handles MyBase.FetchData
        ' At end of data nothing is assigned, so the event only fills fields while a record is
        ' available.
        If eArgs.EOF Then
            Exit Sub
        End If

        'メッセージ
        Me.Fields("MsgTitle").Value = Me.ReportSetting.MessageTitle
        Me.Fields("MsgNaiyo").Value = Me.ReportSetting.MessageNaiyo
        Me.Fields("MsgTenkenTitle").Value = Me.ReportSetting.MessageTenkenTitle
        Me.Fields("KyotsuMsg").Value = Me.ReportSetting.MessageBottomMsg

        ' Uses the SeqNo held by the base report to select the single Tok row behind this
        ' postcard.
        Dim row As LibCommon.Report.DsReport.TokRow = Me.ReportData.Tok.FindBySeqNo(Me.SeqNo)

        Dim kishu As String = String.Empty

        ' Builds Kishu as Maker, Shashu and TypeName with single spaces between them. A space is
        ' added only when text has already been built and the next column is not null. For
        ' example, Maker "A", Shashu "B" and TypeName "C" give "A B C". An empty Maker with "B"
        ' and "C" gives "B C", with no leading space.
        kishu = row.Maker
        If Not String.IsNullOrEmpty(kishu) AndAlso Not row.IsShashuNull Then
            kishu += " "
        End If
        kishu += row.Shashu
        If Not String.IsNullOrEmpty(kishu) AndAlso Not row.IsTypeNameNull Then
            kishu += " "
        End If
        kishu += row.TypeName

        Me.Fields("Kishu").Value = kishu
        Me.Fields("SharyoNo").Value = row.SharyoNo
        Me.Fields("ShataiNo").Value = row.ShataiNo
        ' Each date field is assigned only when its column is not null, so a null column leaves
        ' that field unassigned.
        If Not row.IsShonendoTorokuDateNull Then
            Me.Fields("ShonendoTorokuDate").Value = row.ShonendoTorokuDate
        End If
        If Not row.IsShakenKigenNull Then
            Me.Fields("ShakenKigen").Value = row.ShakenKigen
        End If
        If Not row.IsJibaisekiKigenNull Then
            Me.Fields("JibaisekiKigen").Value = row.JibaisekiKigen
        End If

    End Sub

    Private Sub SetControlColor()
        Dim titleColor As System.Drawing.Color
        Dim rowColor1 As System.Drawing.Color
        Dim rowColor2 As System.Drawing.Color
        Dim lineColor As System.Drawing.Color

        ' Only the design codes 20201, 20202 and 20203 set colours. For any other code, all four
        ' variables keep the default Color value when they are applied below.
        If Me.ReportSetting.TemplateDesign.Cd = 20201 Then   '青
            'タイトル文字色に適用
            titleColor = System.Drawing.Color.FromArgb(23, 42, 136)
            'タイトル線色に適用
            lineColor = System.Drawing.Color.FromArgb(3, 110, 184)

            '背景とテンプレート枠色(1行目基準)
            rowColor1 = titleColor
            rowColor2 = lineColor

        ElseIf Me.ReportSetting.TemplateDesign.Cd = 20202 Then    '緑
            'タイトル文字色に適用
            titleColor = System.Drawing.Color.FromArgb(0, 145, 58)
            'タイトル線色に適用
            lineColor = System.Drawing.Color.FromArgb(143, 195, 31)

            '背景とテンプレート枠色(1行目基準)
            rowColor1 = titleColor
            rowColor2 = lineColor

        ElseIf Me.ReportSetting.TemplateDesign.Cd = 20203 Then    '橙
            'タイトル文字色に適用
            titleColor = System.Drawing.Color.FromArgb(234, 85, 4)
            'タイトル線色に適用
            lineColor = System.Drawing.Color.FromArgb(250, 190, 0)

            '背景とテンプレート枠色(1行目基準)
            rowColor1 = titleColor
            ' Unlike the other two schemes, orange gives the even rows their own colour instead of
            ' reusing lineColor.
            rowColor2 = System.Drawing.Color.FromArgb(241, 141, 0)
        End If

        '文字色に適用
        txtMsgTitle.ForeColor = titleColor
        txtMsgTenkenTitle.ForeColor = titleColor

        'タイトル線色に適用
        linMsgTitleTop.LineColor = lineColor
        linMsgTitleBottom.LineColor = lineColor
        linMsgTenkenTitleTop.LineColor = lineColor
        linMsgTenkenTitleBottom.LineColor = lineColor

        Dim i As Integer
        ' The box and border arrays are paired by index. The loop runs over box.Length, so both
        ' arrays must list the same six rows in the same order.
        Dim box As DataDynamics.ActiveReports.Shape() = {shpRowTitle1, shpRowTitle2, _
                                                         shpRowTitle3, shpRowTitle4, _
                                                         shpRowTitle5, shpRowTitle6}
        Dim border As DataDynamics.ActiveReports.Shape() = {shpRowBorder1, shpRowBorder2, _
                                                         shpRowBorder3, shpRowBorder4, _
                                                         shpRowBorder5, shpRowBorder6}

        ' Index 0, 2 and 4 (rows 1, 3 and 5) take rowColor1, and rows 2, 4 and 6 take
        ' rowColor2. This keeps the alternating bands that DimGray and DarkGray give in the
        ' designer.
        For i = 0 To box.Length - 1
            If (i Mod 2 = 0) Then
                box(i).BackColor = rowColor1
                border(i).LineColor = rowColor1
            Else
                box(i).BackColor = rowColor2
                border(i).LineColor = rowColor2
            End If
        Next
    End Sub

End Class
