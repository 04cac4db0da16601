' Fills a postcard-style report with message texts and one vehicle record, and colours its title
' lines and row headers by template design. At report start, SetControlColor runs first, and then
' the expiry rows are hidden for the Tenken postcard kind. DataInitialize registers the ten
' unbound fields, and FetchData fills them from ReportSetting and from the Tok row that matches
' SeqNo.
Partial Public Class RptNaiyoTmpBike01
    Inherits HagakiReportBase

    Public Overrides ReadOnly Property ImageReportName() As String
        Get
            ' Returns the type name of RptNaiyoA6Tate, not the name of this class.
            Return GetType(RptNaiyoA6Tate).Name
        End Get
    End Property

    Private Sub Report_ReportStart(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.ReportStart
        Call SetControlColor()

        ' For the Tenken kind, row 5 and row 6 (shaken and jibaiseki expiry) lose their value
        ' boxes, labels, borders and title shapes. SetControlColor has already coloured them, but
        ' they are not shown.
        If LayoutAtena.HagakiKbn = LibCommon.Constant.HagakiKbnType.Tenken Then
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

    Private Sub Report_DataInitialize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.DataInitialize
        ' FetchData assigns these fields by the same string names, so a rename has to be made in
        ' both places.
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

    Private Sub Report_FetchData(ByVal sender As Object, ByVal eArgs As DataDynamics.ActiveReports.ActiveReport.FetchEventArgs) Handles Me.FetchData
        ' Fields are filled only while a record remains; when EOF is true, nothing is assigned.
        If eArgs.EOF = False Then
            Me.Fields("MsgTitle").Value = Me.ReportSetting.MessageTitle
            Me.Fields("MsgNaiyo").Value = Me.ReportSetting.MessageNaiyo
            Me.Fields("MsgTenkenTitle").Value = Me.ReportSetting.MessageTenkenTitle
            Me.Fields("KyotsuMsg").Value = Me.ReportSetting.MessageBottomMsg

            Dim row As LibCommon.Report.DsReport.TokRow = Me.ReportData.Tok.FindBySeqNo(Me.SeqNo)
            Dim setKishu As String = String.Empty

            setKishu = row.Maker

            ' Kishu joins Maker, Shashu and TypeName, adding a space only when the text so far is
            ' non-empty and the next column is not null. For example, an empty Maker with Shashu
            ' "X" gives "X", and then TypeName "Y" gives "X Y".
            If String.IsNullOrEmpty(setKishu) = False AndAlso row.IsShashuNull() = False Then
                setKishu = setKishu & " "
            End If
            setKishu = setKishu & row.Shashu

            If String.IsNullOrEmpty(setKishu) = False AndAlso row.IsTypeNameNull() = False Then
                setKishu = setKishu & " "
            End If
            setKishu = setKishu & row.TypeName

            Me.Fields("Kishu").Value = setKishu

            Me.Fields("SharyoNo").Value = row.SharyoNo
            Me.Fields("ShataiNo").Value = row.ShataiNo

            ' Each date column is copied only when it is not null, so a missing date leaves its
            ' field unassigned for this record.
            If row.IsShonendoTorokuDateNull() = False Then
                Me.Fields("ShonendoTorokuDate").Value = row.ShonendoTorokuDate
            End If
            If row.IsShakenKigenNull() = False Then
                Me.Fields("ShakenKigen").Value = row.ShakenKigen
            End If
            If row.IsJibaisekiKigenNull() = False Then
                Me.Fields("JibaisekiKigen").Value = row.JibaisekiKigen
            End If
        End If
    End Sub

    ''' <summary>
    ''' テンプレート色を設定
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub SetControlColor()
        ' If TemplateDesign.Cd is not 20101, 20102 or 20103, all three colours keep their default
        ' value, Color.Empty.
        Dim HeadColor As Color
        Dim BackColor1 As Color
        Dim BackColor2 As Color

        'テンプレートデザインより取得
        If Me.ReportSetting.TemplateDesign.Cd = 20101 Then
            'ブルー
            HeadColor = Color.FromArgb(23, 28, 97)      'ヘッダー
            ' For the blue and red designs, the first-tier row colour reuses the header colour,
            ' while green has its own colour.
            BackColor1 = HeadColor                      '項目(1段目)
            BackColor2 = Color.FromArgb(3, 110, 184)    '項目(2段目)
        ElseIf Me.ReportSetting.TemplateDesign.Cd = 20102 Then
            'グリーン
            HeadColor = Color.FromArgb(0, 105, 52)      'ヘッダー
            BackColor1 = Color.FromArgb(0, 145, 58)    '項目(1段目)
            BackColor2 = Color.FromArgb(143, 195, 31)       '項目(2段目)
        ElseIf Me.ReportSetting.TemplateDesign.Cd = 20103 Then
            'レッド
            HeadColor = Color.FromArgb(195, 13, 35)      'ヘッダー
            BackColor1 = HeadColor                      '項目(1段目)
            BackColor2 = Color.FromArgb(235, 97, 0)    '項目(2段目)
        End If

        Me.linMsgTitleTop.LineColor = HeadColor
        Me.linMsgTitleBottom.LineColor = HeadColor
        Me.linMsgTenkenTitleTop.LineColor = HeadColor
        Me.linMsgTenkenTitleBottom.LineColor = HeadColor

        '行ヘッダ色設定
        Dim rowTitleCtrls() As DataDynamics.ActiveReports.Shape = {Me.shpRowTitle1, Me.shpRowTitle2, Me.shpRowTitle3, Me.shpRowTitle4, Me.shpRowTitle5, Me.shpRowTitle6}

        Dim rowBorders As DataDynamics.ActiveReports.Shape() = {Me.shpRowBorder1, Me.shpRowBorder2, Me.shpRowBorder3, Me.shpRowBorder4, Me.shpRowBorder5, Me.shpRowBorder6}

        ' Even indexes (rows 1, 3 and 5) get BackColor1 and odd indexes get BackColor2, so i = 4
        ' colours shpRowTitle5 and shpRowBorder5 with BackColor1. Both arrays must keep the same
        ' length and order.
        For i As Integer = 0 To rowTitleCtrls.Length - 1

            If i Mod 2 = 0 Then
                rowTitleCtrls(i).BackColor = BackColor1
                rowBorders(i).LineColor = BackColor1
            Else
                rowTitleCtrls(i).BackColor = BackColor2
                rowBorders(i).LineColor = BackColor2
            End If
        Next
    End Sub

End Class
