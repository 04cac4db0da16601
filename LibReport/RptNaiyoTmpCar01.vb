''' <summary>
''' Fills and colours a postcard content report for one vehicle. At ReportStart the colours are
''' chosen from the template design code, and for the periodic-inspection postcard type the two
''' expiry-date rows are hidden. DataInitialize registers unbound field names. FetchData then fills
''' those fields from the report setting messages and from the Tok row found by this report's SeqNo,
''' so the names in both methods must match.
''' </summary>
Public Class RptNaiyoTmpCar01
    Inherits HagakiReportBase

#Region "プロパティ"
    Public Overrides ReadOnly Property ImageReportName() As String
        Get
            ' Returns the name of the RptNaiyoA6Tate type, not this class's own name.
            Return GetType(LibReport.RptNaiyoA6Tate).Name
        End Get
    End Property

#End Region

    'レポート開始時のイベント
    Private Sub Report_ReportStart(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.ReportStart
        '色設定処理
        Call Me.SetControlColor()

        'ハガキ区分が定期点検のときは、車検満了日、自賠責保険満了日、罫線を非表示にする
        If LayoutAtena.HagakiKbn = LibCommon.Constant.HagakiKbnType.Tenken Then
            ' Colours were applied just before, so these controls are coloured and then hidden;
            ' the date boxes, labels and both shapes of rows 5 and 6 are hidden together.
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

    'データ設定時のイベント
    Private Sub Report_DataInitialize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.DataInitialize
        'Fieldsコレクションにフィールドを追加
        With Me.Fields
            ' These names are the keys FetchData writes to; a field not added here has no slot in
            ' Fields.
            .Add("MsgTitle")        '切り替え　－　タイトル
            .Add("MsgNaiyo")        '切り替え　－　内容
            .Add("MsgTenkenTitle")  '定期点検のタイトル
            .Add("KyotsuMsg")       '下部メッセージ

            .Add("Kishu")           '車種
            .Add("SharyoNo")        '車両番号
            .Add("ShataiNo")        '車体番号
            .Add("ShonendoTorokuDate")  '初年度登録年月日
            .Add("ShakenKigen")         '車検満了日
            .Add("JibaisekiKigen")      '自賠責保険満了日
        End With
    End Sub

    'データフェッチ時のイベント
    Private Sub Report_FetchData(ByVal sender As Object, ByVal eArgs As DataDynamics.ActiveReports.ActiveReport.FetchEventArgs) Handles Me.FetchData

        'データが無い時は以降の処理は行わない
        If eArgs.EOF Then
            ' On the end-of-data call no field is written, including the message fields.
            Exit Sub
        End If

        'メッセージタイトルを設定
        Me.Fields("MsgTitle").Value = Me.ReportSetting.MessageTitle
        'メッセージ内容を設定
        Me.Fields("MsgNaiyo").Value = Me.ReportSetting.MessageNaiyo
        '定期点検タイトルを設定
        Me.Fields("MsgTenkenTitle").Value = Me.ReportSetting.MessageTenkenTitle
        '下部メッセージを設定
        Me.Fields("KyotsuMsg").Value = Me.ReportSetting.MessageBottomMsg


        'テレマ情報を取得
        Dim TelemaRow As LibCommon.Report.DsReport.TokRow = Me.ReportData.Tok.FindBySeqNo(Me.SeqNo)

        '車種を決定
        Dim Kishu As String = String.Empty
        ' Joins maker, model and type name with single spaces, adding a space only when the text
        ' so far is non-empty and the next part is not null. Example: Maker "X", Shashu "Y",
        ' TypeName "Z" gives "X Y Z"; with an empty Maker the result starts at "Y" with no leading
        ' space.
        Kishu = TelemaRow.Maker
        If String.IsNullOrEmpty(Kishu) = False AndAlso TelemaRow.IsShashuNull = False Then
            Kishu += " "
        End If
        Kishu += TelemaRow.Shashu
        If String.IsNullOrEmpty(Kishu) = False AndAlso TelemaRow.IsTypeNameNull = False Then
            Kishu += " "
        End If
        Kishu += TelemaRow.TypeName
        '車種を設定
        Me.Fields("Kishu").Value = Kishu

        '車両番号を設定
        Me.Fields("SharyoNo").Value = TelemaRow.SharyoNo

        '車体番号を設定
        Me.Fields("ShataiNo").Value = TelemaRow.ShataiNo

        '初年度登録年月日を設定
        If TelemaRow.IsShonendoTorokuDateNull = False Then
            ' Null dates are skipped, so this method gives the field no value from this row.
            Me.Fields("ShonendoTorokuDate").Value = TelemaRow.ShonendoTorokuDate
        End If

        '車検満了日を設定
        If TelemaRow.IsShakenKigenNull = False Then
            Me.Fields("ShakenKigen").Value = TelemaRow.ShakenKigen
        End If

        '自賠責保険満了日を設定
        If TelemaRow.IsJibaisekiKigenNull = False Then
            Me.Fields("JibaisekiKigen").Value = TelemaRow.JibaisekiKigen
        End If
    End Sub

    ''' <summary>
    ''' レイアウトの色設定
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub SetControlColor()
        Dim LineColor As System.Drawing.Color           '切替線の色（上下線）
        Dim LineColor2 As System.Drawing.Color          '切替線の色（内容と車種等）
        Dim TitleColor As System.Drawing.Color          '行タイトルの色

        Dim i As Integer

        ' Any code other than the three below leaves all three colours at the default Color.Empty.
        If ReportSetting.TemplateDesign.Cd = 10101 Then
            '色設定1の場合
            LineColor = System.Drawing.Color.FromArgb(23, 42, 97)
            LineColor2 = LineColor
            TitleColor = System.Drawing.Color.FromArgb(3, 110, 184)
        ElseIf ReportSetting.TemplateDesign.Cd = 10102 Then
            '色設定2の場合
            LineColor = System.Drawing.Color.FromArgb(0, 105, 52)
            LineColor2 = System.Drawing.Color.FromArgb(0, 145, 58)
            TitleColor = System.Drawing.Color.FromArgb(143, 195, 31)
        ElseIf ReportSetting.TemplateDesign.Cd = 10103 Then
            '色設定3の場合
            LineColor = System.Drawing.Color.FromArgb(195, 13, 35)
            LineColor2 = LineColor
            TitleColor = System.Drawing.Color.FromArgb(235, 97, 0)
        End If

        ' The top and bottom lines of both the switching title and the inspection title share
        ' LineColor.
        linMsgTitleTop.LineColor = LineColor
        linMsgTitleBottom.LineColor = LineColor

        linMsgTenkenTitleTop.LineColor = LineColor
        linMsgTenkenTitleBottom.LineColor = LineColor

        ' The two arrays are index-aligned: entry i of each belongs to row i+1.
        Dim shpTitle() As DataDynamics.ActiveReports.Shape = {shpRowTitle1, shpRowTitle2, shpRowTitle3 _
                                                              , shpRowTitle4, shpRowTitle5, shpRowTitle6}
        Dim shpBorder() As DataDynamics.ActiveReports.Shape = {shpRowBorder1, shpRowBorder2, shpRowBorder3 _
                                                               , shpRowBorder4, shpRowBorder5, shpRowBorder6}

        '上の行から決めていく
        For i = 0 To shpTitle.Length - 1
            ' Rows alternate: rows 1, 3 and 5 (i = 0, 2, 4) take LineColor2 and rows 2, 4 and 6
            ' take TitleColor. For example, i = 3 colours shpRowTitle4 and shpRowBorder4 with
            ' TitleColor.
            If i Mod 2 = 0 Then
                shpTitle(i).BackColor = LineColor2
                shpBorder(i).LineColor = LineColor2
            Else
                shpTitle(i).BackColor = TitleColor
                shpBorder(i).LineColor = TitleColor
            End If
        Next

    End Sub

End Class
