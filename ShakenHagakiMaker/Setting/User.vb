' Holds the per-user settings as a process-wide instance saved to User.xml, and turns a customer
' CSV file into report rows. Load keeps the current instance when the file is missing or cannot be
' read, and Save serializes Instance. The data path runs in a fixed order. LoadUserData reads the
' CSV named by TokFilePathDM into a table named TOK and checks it. CreateReportData then decides
' from ReadSystemKbn whether the first row is a header and maps columns through RelationTok into
' DsReport.Tok rows. Length and date problems are recorded per row rather than thrown.
Imports LibCommon
Imports System.IO
Imports System.Xml
Imports System.Xml.Serialization
Imports LibReport
Namespace Setting
''' <summary>
''' ユーザー設定保存クラス
''' </summary>
''' <remarks></remarks>
<Serializable()> _
Public Class User
    ''' <summary>
    ''' The version folder is dropped from UserAppDataPath, so the file is shared by all versions.
    ''' </summary>
    Public Shared ReadOnly XMLPATH As String = Path.Combine(Path.GetDirectoryName(Application.UserAppDataPath), "User.xml")

    ''' <summary>文書データ</summary>
    ''' <remarks></remarks>
    Private Shared _Instance As User
    ''' <summary>
    ''' The getter makes a default User on first use. The setter lets a loaded or imported User
    ''' replace the current one.
    ''' </summary>
    Public Shared Property Instance() As User
        Get
            If _Instance Is Nothing Then
                _Instance = New User
            End If
            Return _Instance
        End Get
        Set(ByVal value As User)
            _Instance = value
        End Set
    End Property
    '通知
    Public Event CreateReportDataEvent(ByVal current As Integer, ByVal total As Integer)

    ''' <summary>
    ''' XMLファイルに保存します
    ''' </summary>
    ''' <remarks></remarks>
    Public Shared Sub Save()
        'XMLファイルの書き込み
        Using xtw As New XmlTextWriter(User.XMLPATH, Constant.Enc.UTF8)
            Try
                ' Save serializes Instance, so it writes a default User if nothing was loaded or
                ' set.
                Dim xsl As New XmlSerializer(GetType(User))

                'シリアル化し、XMLファイルに保存する
                xsl.Serialize(xtw, User.Instance)
            Finally
                xtw.Close()
            End Try
        End Using
    End Sub

    ''' <summary>
    ''' XMLファイルを読み込みます
    ''' </summary>
    ''' <remarks></remarks>
    Public Shared Sub Load()
        '設定ファイルが無ければ処理終了
        If Not File.Exists(User.XMLPATH) Then
            Return
        End If

        Using xtr As New XmlTextReader(User.XMLPATH)
            Try
                ' External DTDs and entities named in the file are not resolved.
                xtr.XmlResolver = Nothing
                'シリアル化されたユーザー情報読み込み
                Dim xsl As New XmlSerializer(GetType(User))

                'デシリアライズし、読み込む
                ' Any exception is swallowed and the previous Instance is kept, so a damaged file
                ' silently falls back to defaults.
                'ユーザの内容を反映
                User._Instance = CType(xsl.Deserialize(xtr), User)

            Catch ex As Exception
                'エラーが起こった場合は設定をロードしない
            Finally
                xtr.Close()

            End Try
        End Using
    End Sub

    ''' <summary>
    ''' The private constructor keeps creation inside Instance and Load.
    ''' </summary>
    Private Sub New()

    End Sub

    Private _Customer As WebService.Customer
    ''' <summary>
    ''' Not written to User.xml. Load replaces the whole instance, so a Customer set before Load is
    ''' lost and must be assigned again; the same holds for UserData and ReportData.
    ''' </summary>
    <XmlIgnore()> _
    Public Property Customer() As WebService.Customer
        Get
            Return _Customer
        End Get
        Set(ByVal value As WebService.Customer)
            _Customer = value
        End Set
    End Property


    Private _Layout As HagakiDesign.LayoutItem
    Public Property Layout() As HagakiDesign.LayoutItem
        Get
            Return _Layout
        End Get
        Set(ByVal value As HagakiDesign.LayoutItem)
            _Layout = value
        End Set
    End Property

    ''' <summary>
    ''' CreateReportDataTok reads DateDispKbn from this. If it is Nothing and a mapped date cell is
    ''' not empty, that read throws NullReferenceException.
    ''' </summary>
    Private _ReportSetting As LibCommon.ReportSetting
    Public Property ReportSetting() As LibCommon.ReportSetting
        Get
            Return _ReportSetting
        End Get
        Set(ByVal value As LibCommon.ReportSetting)
            _ReportSetting = value
        End Set
    End Property


    '索引用システム
    Private _ReadSystemKbn As LocalConstant.ReadSystemType
    Public Property ReadSystemKbn() As LocalConstant.ReadSystemType
        Get
            Return _ReadSystemKbn
        End Get
        Set(ByVal value As LocalConstant.ReadSystemType)
            _ReadSystemKbn = value
        End Set
    End Property

    '索引用ファイル種別
    Private _ReadFilekbn As LocalConstant.ReadFileType
    Public Property ReadFilekbn() As LocalConstant.ReadFileType
        Get
            Return _ReadFilekbn
        End Get
        Set(ByVal value As LocalConstant.ReadFileType)
            _ReadFilekbn = value
        End Set
    End Property
    '区切り文字のパターン
    Private _TextSeparator As Char
    Public Property TextSeparator() As Char
        Get
            Return _TextSeparator
        End Get
        Set(ByVal value As Char)
            _TextSeparator = value
        End Set
    End Property

    ''' <summary>
    ''' Path of the customer CSV that LoadUserData reads.
    ''' </summary>
    Private _TokFilePathDM As String

    Public Property TokFilePathDM() As String
        Get
            Return _TokFilePathDM
        End Get
        Set(ByVal value As String)
            _TokFilePathDM = value
        End Set
    End Property

    ''' <summary>
    ''' Created up front so a new User already has a column mapping; deserialization may replace it.
    ''' </summary>
    Private _RelationTok As New Relation.Tok()
    Public Property RelationTok() As Relation.Tok
        Get
            Return _RelationTok
        End Get
        Set(ByVal value As Relation.Tok)
            _RelationTok = value
        End Set
    End Property

    ''' <summary>
    ''' Saved with the settings, but CreateReportData overwrites it for Yayoi, Bugyo and Pca. For
    ''' any other ReadSystemKbn the stored value is used.
    ''' </summary>
    Private _isFirstTitleTok As Boolean

    Public Property IsFirstTitleTok() As Boolean
        Get
            Return _isFirstTitleTok
        End Get
        Set(ByVal value As Boolean)
            _isFirstTitleTok = value
        End Set
    End Property


    ''' <summary>
    ''' Filled by LoadUserData and read by CreateReportDataTok.
    ''' </summary>
    Private _UserData As DataSet
    <XmlIgnore()> _
    Public Property UserData() As DataSet
        Get
            Return _UserData
        End Get
        Set(ByVal value As DataSet)
            _UserData = value
        End Set
    End Property

    Private _ReportData As LibCommon.Report.DsReport
    <XmlIgnore()> _
    Public Property ReportData() As LibCommon.Report.DsReport
        Get
            Return _ReportData
        End Get
        Set(ByVal value As LibCommon.Report.DsReport)
            _ReportData = value
        End Set
    End Property

    ''' <summary>
    ''' Reads the customer CSV into UserData and rejects files that are empty or appear split with
    ''' the wrong separator. Problems surface as UserException. The result is False on every return.
    ''' </summary>
    Public Function LoadUserData() As Boolean
        Dim isLoadCheckBox As Boolean = False '使用チェックがなかった場合
        Dim cep As Char
        ' isTok is fixed at True, so the existence check, the read and the checks below always
        ' run.
        Dim isTok As Boolean = True
        Dim fileTok As String = Me._TokFilePathDM

        If isTok AndAlso Not File.Exists(fileTok) Then
            Throw New CsException.UserException(MsgText.Default.ErrExistFile, "得意先情報" & vbCrLf & fileTok)
        End If

        'CSVファイルの読み込み
        Dim userData As New DataSet
        Dim enc As System.Text.Encoding = LibCommon.Constant.Enc.ShiftJis

        ' The separator is read from the shared Instance, not from Me. A User held elsewhere, such
        ' as one from SettingFileIo, still uses the shared instance's ReadFilekbn and
        ' TextSeparator. For the non-Other types it is the first character of the alias name.
        If (Me._ReadFilekbn = LocalConstant.ReadFileType.Other) Then
            '新情報区切り文字
            cep = Instance._TextSeparator
        Else
            cep = Instance.ReadFilekbn.AliasName(0)
        End If

        ' Only IOException is turned into a UserException carrying its message; other exceptions
        ' reach the caller unchanged.
        Try
            If (isTok) Then
                userData.Tables.Add(Tool.CsvFile.ReadToDataTable(fileTok, enc, cep, False, "TOK"))
            End If
        Catch ex As IOException
            Throw New CsException.UserException(ex.Message)
        End Try

        ' UserData is replaced before the checks, so when a check throws, the new, rejected data
        ' is still held.
        Me.UserData = userData
        'エラーチェック()
        If (isTok) Then
            ' A file with no rows at all is rejected.
            If Me.UserData.Tables("TOK").Rows.Count = 0 Then
                Throw New CsException.UserException(MsgText.Default.ErrReadNoData, "得意先情報" & vbCrLf & fileTok)
            End If

            ' A single column usually means the separator did not split the lines; for example
            ' "a;b;c" split on ',' gives one column holding the whole line.
            If Me.UserData.Tables("TOK").Columns.Count = 1 Then
                '区切り文字指定に間違いがある可能性があります。
                Throw New CsException.UserException(MsgText.Default.ErrReadCepalator)
            End If
        End If
        Return isLoadCheckBox
    End Function

    ''' <summary>
    ''' Must follow LoadUserData, because CreateReportDataTok reads the TOK table from UserData. The
    ''' result replaces ReportData.
    ''' </summary>
    Public Sub CreateReportData()
        Select Case Me._ReadSystemKbn
            Case LocalConstant.ReadSystemType.Yayoi
                '弥生は基本的にタイトルなし
                Me._isFirstTitleTok = False
            Case LocalConstant.ReadSystemType.Bugyo
                '奉行はタイトルあり
                Me._isFirstTitleTok = True
            Case LocalConstant.ReadSystemType.Pca
                '日本ＰＣＡ
                Me._isFirstTitleTok = False
        End Select

        Me._ReportData = CreateReportDataTok()
    End Sub

    ''' <summary>
    ''' Builds one Tok row for each source data row. A field is copied only when its SelectField is
    ''' 0 or more, and -1 means the field is not mapped. Overlong or unparsable values add messages
    ''' to ErrorContent, and the row is still added.
    ''' </summary>
    Private Function CreateReportDataTok() As LibCommon.Report.DsReport
        Dim dsSource As DataSet = Me._UserData
        ' The table was added as "TOK". DataSet table lookup by name ignores case when only one
        ' table matches, so "Tok" finds it.
        Dim tblSource As DataTable = dsSource.Tables("Tok")
        Dim dsTarget As New LibCommon.Report.DsReport
        Dim tblTarget As LibCommon.Report.DsReport.TokDataTable = dsTarget.Tok
        Dim seqNo As Integer = 0

        ' Every mapping is checked before any row is built, so one bad mapping fails the whole
        ' run. For example, with 5 columns (0 to 4), a SelectField of 5 throws.
        For i = 0 To Me._RelationTok.Count - 1
            If (Me._RelationTok(i).SelectField > -1) AndAlso _
            (Me._RelationTok(i).SelectField > tblSource.Columns.Count - 1) Then
                '指定された列が存在しない場合エラー
                Throw New CsException.UserException(MsgText.Default.ErrCreateRptDataRelation, "得意先情報")
            End If
        Next

        ' Row indexes are zero-based. Only index 0 is skipped, and only when IsFirstTitleTok is
        ' set.
        For rowIndex = 0 To tblSource.Rows.Count - 1
            If (Me._isFirstTitleTok) AndAlso (rowIndex = 0) Then
                'データタイトル行が存在する場合、読み込まない
                Continue For
            End If

            ' Progress counts include the header. With 11 rows and a header, the events report 2
            ' of 11 up to 11 of 11.
            RaiseEvent CreateReportDataEvent(rowIndex + 1, tblSource.Rows.Count)
            Dim rowSource As DataRow = tblSource.Rows(rowIndex)
            Dim lstErrMsg As New List(Of String)

            ' SeqNo counts only emitted rows, so it starts at 1 even when the header was skipped.
            seqNo = seqNo + 1
            Dim rowTarget As LibCommon.Report.DsReport.TokRow = tblTarget.NewTokRow
            With rowTarget
                'SeqNo設定
                .SeqNo = seqNo
                '氏名
                If Me._RelationTok.Shimei.SelectField > -1 Then
                    .Shimei = rowSource.Item(Me._RelationTok.Shimei.SelectField).ToString
                    ' An overlong value is still stored; the check only adds a message, so the row
                    ' carries the full text plus the error.
                    If Tool.Character.GetBytes(.Shimei) > 40 Then
                        lstErrMsg.Add(String.Format(MsgText.Default.ErrCreateRptDataOverLen, "氏名", "20", "40"))
                    End If
                End If
                '会社名
                If Me._RelationTok.Kaisha.SelectField > -1 Then
                    .Kaisha = rowSource.Item(Me._RelationTok.Kaisha.SelectField).ToString
                    If Tool.Character.GetBytes(.Kaisha) > 40 Then
                        lstErrMsg.Add(String.Format(MsgText.Default.ErrCreateRptDataOverLen, "会社名", "20", "40"))
                    End If
                End If

                '部署
                If Me._RelationTok.Busho.SelectField > -1 Then
                    .Busho = rowSource.Item(Me._RelationTok.Busho.SelectField).ToString
                    If Tool.Character.GetBytes(.Busho) > 40 Then
                        lstErrMsg.Add(String.Format(MsgText.Default.ErrCreateRptDataOverLen, "部署", "20", "40"))
                    End If
                End If
                '役職
                If Me._RelationTok.Yakushoku.SelectField > -1 Then
                    .Yakushoku = rowSource.Item(Me._RelationTok.Yakushoku.SelectField).ToString
                    If Tool.Character.GetBytes(.Yakushoku) > 20 Then
                        lstErrMsg.Add(String.Format(MsgText.Default.ErrCreateRptDataOverLen, "役職", "10", "20"))
                    End If
                End If
                '敬称
                If Me._RelationTok.Keisho.SelectField > -1 Then
                    .Keisho = rowSource.Item(Me._RelationTok.Keisho.SelectField).ToString

                    If Tool.Character.GetBytes(.Keisho) > 4 Then
                        lstErrMsg.Add(String.Format(MsgText.Default.ErrCreateRptDataOverLen, "敬称", "2", "4"))
                    End If
                Else
                    ' With no mapped column, every row gets this default honorific. A mapped
                    ' column with an empty cell stays empty.
                    .Keisho = "様"
                End If

                '郵便番号
                If Me._RelationTok.YubinNo.SelectField > -1 Then
                    .YubinNo = rowSource.Item(Me._RelationTok.YubinNo.SelectField).ToString
                    If Tool.Character.GetBytes(.YubinNo) > 8 Then
                        ' Postal codes use the single-width message with one limit, 8.
                        lstErrMsg.Add(String.Format(MsgText.Default.ErrCreateRptDataOverLenHalf, "郵便番号", "8"))
                    End If
                End If
                '住所1
                If Me._RelationTok.Addr1.SelectField > -1 Then
                    .Addr1 = rowSource.Item(Me._RelationTok.Addr1.SelectField).ToString
                    If Tool.Character.GetBytes(.Addr1) > 40 Then
                        lstErrMsg.Add(String.Format(MsgText.Default.ErrCreateRptDataOverLen, "住所１", "20", "40"))
                    End If
                End If
                '住所2
                If Me._RelationTok.Addr2.SelectField > -1 Then
                    .Addr2 = rowSource.Item(Me._RelationTok.Addr2.SelectField).ToString
                    If Tool.Character.GetBytes(.Addr2) > 40 Then
                        lstErrMsg.Add(String.Format(MsgText.Default.ErrCreateRptDataOverLen, "住所２", "20", "40"))
                    End If
                End If

                'メーカー
                If Me._RelationTok.Maker.SelectField > -1 Then
                    .Maker = rowSource.Item(Me._RelationTok.Maker.SelectField).ToString
                    If Tool.Character.GetBytes(.Maker) > 20 Then
                        lstErrMsg.Add(String.Format(MsgText.Default.ErrCreateRptDataOverLen, "メーカー", "10", "20"))
                    End If
                End If

                '車種
                If Me._RelationTok.Shashu.SelectField > -1 Then
                    .Shashu = rowSource.Item(Me._RelationTok.Shashu.SelectField).ToString
                    If Tool.Character.GetBytes(.Shashu) > 20 Then
                        lstErrMsg.Add(String.Format(MsgText.Default.ErrCreateRptDataOverLen, "車種", "10", "20"))
                    End If
                End If

                'タイプ名
                If Me._RelationTok.TypeName.SelectField > -1 Then
                    .TypeName = rowSource.Item(Me._RelationTok.TypeName.SelectField).ToString
                    If Tool.Character.GetBytes(.TypeName) > 20 Then
                        lstErrMsg.Add(String.Format(MsgText.Default.ErrCreateRptDataOverLen, "タイプ名", "10", "20"))
                    End If
                End If

                '車両番号
                If Me._RelationTok.SharyoNo.SelectField > -1 Then
                    .SharyoNo = rowSource.Item(Me._RelationTok.SharyoNo.SelectField).ToString
                    If Tool.Character.GetBytes(.SharyoNo) > 20 Then
                        lstErrMsg.Add(String.Format(MsgText.Default.ErrCreateRptDataOverLen, "車両番号", "10", "20"))
                    End If
                End If
                '車体番号
                If Me._RelationTok.ShataiNo.SelectField > -1 Then
                    .ShataiNo = rowSource.Item(Me._RelationTok.ShataiNo.SelectField).ToString
                    If Tool.Character.GetBytes(.ShataiNo) > 20 Then
                        lstErrMsg.Add(String.Format(MsgText.Default.ErrCreateRptDataOverLen, "車体番号", "10", "20"))
                    End If
                End If

                '初年度登録年月
                If Me._RelationTok.ShonendoTorokuDate.SelectField > -1 Then
                    ' An empty cell is skipped without error. Otherwise the text is reformatted by
                    ' DateDispKbn, and an empty result counts as unparsable and leaves the field
                    ' unset.
                    Dim targetStr As String = rowSource.Item(Me._RelationTok.ShonendoTorokuDate.SelectField).ToString
                    If Not String.IsNullOrEmpty(targetStr) Then
                        targetStr = Tool.Calendar.ToFormatedDate(targetStr, Me._ReportSetting.DateDispKbn, False)
                        If String.IsNullOrEmpty(targetStr) Then
                            lstErrMsg.Add(String.Format(MsgText.Default.ErrCreateRptDataNotParseDate, "初年度登録年月日"))
                        Else
                            .ShonendoTorokuDate = targetStr
                        End If
                    End If
                End If

                '車検期限
                If Me._RelationTok.ShakenKigen.SelectField > -1 Then
                    ' Same handling as the first registration date: an empty cell is skipped, and
                    ' a failed format adds a message and leaves the field unset.
                    Dim targetStr As String = rowSource.Item(Me._RelationTok.ShakenKigen.SelectField).ToString
                    If Not String.IsNullOrEmpty(targetStr) Then
                        targetStr = Tool.Calendar.ToFormatedDate(targetStr, Me._ReportSetting.DateDispKbn, False)
                        If String.IsNullOrEmpty(targetStr) Then
                            lstErrMsg.Add(String.Format(MsgText.Default.ErrCreateRptDataNotParseDate, "車検期限"))
                        Else
                            .ShakenKigen = targetStr
                        End If
                    End If
                End If

                '自賠責期限
                If Me._RelationTok.JibaisekiKigen.SelectField > -1 Then
                    ' Same handling as the other date fields.
                    Dim targetStr As String = rowSource.Item(Me._RelationTok.JibaisekiKigen.SelectField).ToString
                    If Not String.IsNullOrEmpty(targetStr) Then
                        targetStr = Tool.Calendar.ToFormatedDate(targetStr, Me._ReportSetting.DateDispKbn, False)
                        If String.IsNullOrEmpty(targetStr) Then
                            lstErrMsg.Add(String.Format(MsgText.Default.ErrCreateRptDataNotParseDate, "自賠責期限"))
                        Else
                            .JibaisekiKigen = targetStr
                        End If
                    End If
                End If

                If lstErrMsg.Count > 0 Then
                    ' Messages are joined with commas; two overruns give "first message,second
                    ' message". Rows without problems keep ErrorContent unset.
                    rowTarget.ErrorContent = String.Join(",", lstErrMsg.ToArray)
                End If

            End With


            ' The row is added whether or not it has errors, so rows with errors still reach the
            ' report.
            tblTarget.AddTokRow(rowTarget)
        Next

        Return dsTarget
    End Function


End Class
End Namespace
