Imports System.IO
Imports System.Text.RegularExpressions
Imports System.Xml.Serialization
Imports LibCommon
Imports LibCommon.Constant
Imports ShakenHagakiMaker
Imports Xunit

''' <summary>
''' データ選択: User.LoadUserData / CreateReportData and the data step form.
''' </summary>
Public Class DataStepTests

    ''' <summary>
    ''' Each case sets the read system and the saved first-row-is-a-title flag, then lists the names
    ''' of the rows that survive. Systems 0 and 2 keep all three rows with the flag True. System 1
    ''' with the flag False drops the first row. System 3 drops the first row when the flag is True
    ''' and keeps it when the flag is False. For example, system 1 with False gives "b,c", because
    ''' "a,1" is treated as the header line.
    ''' </summary>
    <Theory>
    <InlineData(0, True, "a,b,c")>
    <InlineData(1, False, "b,c")>
    <InlineData(2, True, "a,b,c")>
    <InlineData(3, True, "b,c")>
    <InlineData(3, False, "a,b,c")>
    Public Sub HeaderRowFollowsTheSystem(systemCd As Integer, savedTitle As Boolean, names As String)
        ' Three one-line records; column 0 carries the names a, b and c, so the joined names show
        ' exactly which rows were kept.
        Dim user As Setting.User = NewUser("a,1", "b,2", "c,3")
        user.ReadSystemKbn = LocalConstant.ReadSystemType.Items.GetItem(systemCd)
        user.IsFirstTitleTok = savedTitle
        ' Only Shimei is mapped, to column 0, so the result depends on which rows are read and not
        ' on other mappings.
        user.RelationTok.Shimei.SelectField = 0
        Assert.Equal(names, String.Join(",", From row As LibCommon.Report.DsReport.TokRow In Build(user).Tok Select row.Shimei))
    End Sub

    <Fact>
    Public Sub MappingPastTheLastColumnIsRefused()
        ' The file has columns 0 and 1, and Kaisha is mapped to index 2. Build must throw the
        ' relation error, formatted with "得意先情報", instead of reading an empty value.
        Dim user As Setting.User = NewUser("a,1")
        user.RelationTok.Kaisha.SelectField = 2
        Dim ex = Assert.Throws(Of CsException.UserException)(Sub() Build(user))
        Assert.Equal(String.Format(MsgText.Default.ErrCreateRptDataRelation, "得意先情報"), ex.Message)
    End Sub

    ''' <summary>
    ''' The limit is in bytes: 20 full-width characters make 40 bytes and pass, and one more
    ''' half-width character makes 41, which reports the over-length message with "氏名", "20", "40".
    ''' The row still keeps the whole name; the problem is recorded in ErrorContent and the row is
    ''' not dropped.
    ''' </summary>
    <Theory>
    <InlineData(20, 0, False)>
    <InlineData(20, 1, True)>
    Public Sub NameOver40BytesIsReported(fullWidth As Integer, halfWidth As Integer, isError As Boolean)
        Dim name As String = New String("あ"c, fullWidth) & New String("a"c, halfWidth)
        Dim user As Setting.User = NewUser(name & ",1")
        user.RelationTok.Shimei.SelectField = 0
        Dim row = Build(user).Tok(0)
        Assert.Equal(name, row.Shimei)
        Assert.Equal(If(isError, String.Format(MsgText.Default.ErrCreateRptDataOverLen, "氏名", "20", "40"), ""), row.ErrorContent)
    End Sub

    <Theory>
    <InlineData("2009/1/1", DateDispKbn.Seireki, "2009年01月01日", False)>
    <InlineData("2009/1/1", DateDispKbn.Wareki, "平成21年01月01日", False)>
    <InlineData("不明", DateDispKbn.Seireki, "", True)>
    Public Sub DatesAreFormattedOrReported(text As String, kind As DateDispKbn, expected As String, isError As Boolean)
        ' The date is column 1 and is mapped to ShakenKigen. A parsed date is written in the
        ' display kind, while unreadable text leaves the field empty and records the not-parse
        ' message naming "車検期限".
        Dim user As Setting.User = NewUser("a," & text)
        user.ReportSetting.DateDispKbn = kind
        user.RelationTok.ShakenKigen.SelectField = 1
        Dim row = Build(user).Tok(0)
        Assert.Equal(expected, row.ShakenKigen)
        Assert.Equal(If(isError, String.Format(MsgText.Default.ErrCreateRptDataNotParseDate, "車検期限"), ""), row.ErrorContent)
    End Sub

    ''' <summary>
    ''' Nothing means a path that was never written, which expects ErrExistFile. An empty file
    ''' expects ErrReadNoData. A comma line read as tab-separated gives one column, which expects
    ''' ErrReadCepalator.
    ''' </summary>
    <Theory>
    <InlineData(Nothing, "ErrExistFile")>
    <InlineData("", "ErrReadNoData")>
    <InlineData("a,1", "ErrReadCepalator")>
    Public Sub LoadUserDataRefuses(content As String, messageName As String)
        ' タブ区切りで読むので、カンマ区切りの行は1列になる
        Dim user As Setting.User = NewUser()
        user.ReadFilekbn = LocalConstant.ReadFileType.Tab
        ' The GUID name makes a path in the temp folder at which no file exists, so the
        ' missing-file branch is reached.
        user.TokFilePathDM = If(content Is Nothing, Path.Combine(Path.GetTempPath, Guid.NewGuid.ToString("N") & ".csv"), WriteCsv(content))
        Dim ex = Assert.Throws(Of CsException.UserException)(Sub() user.LoadUserData())
        ' The message is looked up by the InlineData name, so those names must match MsgText
        ' property names exactly. The expected text puts the data name, a CRLF and the file path
        ' into the message's placeholder.
        Dim message As String = CStr(GetType(MsgText).GetProperty(messageName).GetValue(MsgText.Default))
        Assert.Equal(String.Format(message, "得意先情報" & vbCrLf & user.TokFilePathDM), ex.Message)
    End Sub

    ''' <summary>
    ''' Three rows are read and the second row (鈴木, 品川500あ1002) is unchecked. Document.Print writes
    ''' one "=== page " header per page, so two headers mean two pages. Each remaining plate number
    ''' must appear once, and the unchecked plate number must not appear.
    ''' </summary>
    <Fact>
    Public Sub OnlyCheckedRowsArePrinted()
        Using frm As FrmNaviSelectData = ReadThroughForm()
            frm.dgvTok.Rows(1).Cells(frm.colIsPrint.Index).Value = False
            Dim printed As String = PrintThroughForm(frm)
            Assert.Equal(2, Regex.Matches(printed, "=== page ").Count)
            Assert.Equal(1, Regex.Matches(printed, "品川500あ1001").Count)
            Assert.DoesNotContain("品川500あ1002", printed)
            Assert.Equal(1, Regex.Matches(printed, "品川500あ1003").Count)
        End Using
    End Sub

    <Fact>
    Public Sub NothingCheckedIsRefused()
        Using frm As FrmNaviSelectData = ReadThroughForm()
            For Each row As DataGridViewRow In frm.dgvTok.Rows
                row.Cells(frm.colIsPrint.Index).Value = False
            Next
            ' With no row checked, the print click must raise exactly one dialog, NoOutputData,
            ' and print nothing.
            Assert.Equal({MsgText.Default.NoOutputData}, Dialogs.Answer(Sub() frm.cmdPrint.PerformClick()))
        End Using
    End Sub

    ''' <summary>
    ''' 3行のファイルを画面から読み込んだフォーム (全行チェック済み)
    ''' </summary>
    Private Shared Function ReadThroughForm() As FrmNaviSelectData
        ' Ini is shared and is loaded only the first time, so later tests reuse the same instance.
        If Setting.Ini.Instance Is Nothing Then Setting.Ini.Load()
        Dim user As Setting.User = NewUser()
        user.TokFilePathDM = WriteCsv("山田,品川500あ1001", "鈴木,品川500あ1002", "佐藤,品川500あ1003")
        user.RelationTok.Shimei.SelectField = 0
        user.RelationTok.SharyoNo.SelectField = 1
        Dim templates As New LibCommon.TemplateDesign.TemplateList
        templates.Load()
        ' Printing needs a template and a layout; 10101 is one of the shipped templates loaded
        ' from TemplateList.
        user.ReportSetting.TemplateDesign = templates.GetTemplateItem(10101)
        user.Layout = New HagakiDesign.LayoutItem With {.HagakiKbn = HagakiKbnType.Shaken, .DirectionKbn = DirectionType.TsujoTate}

        Dim frm As New FrmNaviSelectData
        frm.Show()
        ' Reading must raise no dialog and must fill one grid row per file line. Every report row
        ' starts with IsPrint set, which the tests then uncheck.
        Assert.Empty(Dialogs.Answer(Sub() frm.cmdRead.PerformClick()))
        Assert.Equal(3, frm.dgvTok.Rows.Count)
        Assert.All(user.ReportData.Tok.Cast(Of LibCommon.Report.DsReport.TokRow), Sub(row) Assert.True(row.IsPrint))
        Return frm
    End Function

    ''' <summary>印刷ボタンを押し、レポートエンジン代替が標準出力に書いたページを返す</summary>
    Private Shared Function PrintThroughForm(frm As FrmNaviSelectData) As String
        ' Document.Print writes its pages with Console.WriteLine, so the output is captured in a
        ' StringWriter. Finally puts the real writer back even when the click or an assertion
        ' throws, so later tests are not left writing into this buffer.
        Dim stdout As TextWriter = Console.Out
        Using output As New StringWriter
            Console.SetOut(output)
            Try
                Assert.Empty(Dialogs.Answer(Sub() frm.cmdPrint.PerformClick()))
            Finally
                Console.SetOut(stdout)
            End Try
            Return output.ToString
        End Using
    End Function

    ''' <summary>
    ''' 新しい設定を共有インスタンスにする (User の New は Private なので、空の XML から作る)
    ''' </summary>
    Private Shared Function NewUser(ParamArray lines As String()) As Setting.User
        ' User can't be created with New here, so an empty <User/> element is deserialized and the
        ' fields the tests rely on are then set by hand.
        Dim user As Setting.User
        Using reader As New StringReader("<User/>")
            user = CType(New XmlSerializer(GetType(Setting.User)).Deserialize(reader), Setting.User)
        End Using
        user.ReportSetting = New ReportSetting
        user.ReadSystemKbn = LocalConstant.ReadSystemType.Other
        user.ReadFilekbn = LocalConstant.ReadFileType.Comma
        ' Without lines no file is written; ReadThroughForm and LoadUserDataRefuses set
        ' TokFilePathDM themselves.
        If lines.Length > 0 Then user.TokFilePathDM = WriteCsv(lines)
        ' Making this the shared Instance is what lets the form and the User code see this
        ' setting.
        Setting.User.Instance = user
        Return user
    End Function

    Private Shared Function WriteCsv(ParamArray lines As String()) As String
        ' GetTempFileName creates a fresh empty file; the lines are joined by CRLF in Shift JIS
        ' with no trailing newline.
        Dim path As String = IO.Path.GetTempFileName
        File.WriteAllText(path, String.Join(vbCrLf, lines), Enc.ShiftJis)
        Return path
    End Function

    Private Shared Function Build(user As Setting.User) As LibCommon.Report.DsReport
        ' Loading comes before building, and errors from either step reach the caller, as
        ' MappingPastTheLastColumnIsRefused expects.
        user.LoadUserData()
        user.CreateReportData()
        Return user.ReportData
    End Function
End Class
