Imports System.IO
Imports System.Xml.Serialization
Imports LibCommon
Imports LibCommon.Constant
Imports Xunit

Public Class CalendarTests
    <Fact>
    Public Sub ToWarekiShowsTheEra()
        ' Era year 21 and zero-padded month and day: 2009-01-01 gives 平成21年01月01日.
        Assert.Equal("平成21年01月01日", Tool.Calendar.ToWareki(New Date(2009, 1, 1)))
    End Sub

    ''' <summary>
    ''' Kanji, slash, dot, eight-digit and space-padded hyphen forms all read as 2009-01-01.
    ''' </summary>
    <Theory>
    <InlineData("2009年1月1日")>
    <InlineData("2009/1/1")>
    <InlineData("2009.01.01")>
    <InlineData("20090101")>
    <InlineData("2009- 1- 1")>
    Public Sub ToDateReadsWesternForms(text As String)
        Assert.Equal(New Date(2009, 1, 1), Tool.Calendar.ToDate(text).Value)
    End Sub

    <Theory>
    <InlineData("平成21年1月1日")>
    <InlineData("H21.01.01")>
    <InlineData("平成210101")>
    <InlineData("平成2111")>
    Public Sub ToDateReadsEraForms(text As String)
        ' Era text is read only when the second argument is True. "平成2111" shows that a compact
        ' form with unpadded month and day still reads as year 21, month 1, day 1.
        Assert.Equal(New Date(2009, 1, 1), Tool.Calendar.ToDate(text, True).Value)
    End Sub

    ''' <summary>
    ''' The display kind picks the era or the western form. Text with only a year and month keeps
    ''' that shape, padded: "2009年1月" gives "2009年01月".
    ''' </summary>
    <Theory>
    <InlineData("2009/1/1", DateDispKbn.Wareki, "平成21年01月01日")>
    <InlineData("2009/1/1", DateDispKbn.Seireki, "2009年01月01日")>
    <InlineData("2009年1月", DateDispKbn.Seireki, "2009年01月")>
    Public Sub ToFormatedDateFollowsTheDisplayKind(text As String, kind As DateDispKbn, expected As String)
        Assert.Equal(expected, Tool.Calendar.ToFormatedDate(text, kind))
    End Sub

    <Fact>
    Public Sub AnUnreadableDateGivesNothing()
        ' An impossible month and day gives an empty Nullable instead of an exception, and
        ' unreadable text formats to null or empty.
        Assert.False(Tool.Calendar.ToDate("2009/13/45").HasValue)
        Assert.True(String.IsNullOrEmpty(Tool.Calendar.ToFormatedDate("不明", DateDispKbn.Seireki)))
    End Sub
End Class

Public Class ToolTests
    <Fact>
    Public Sub ByteCountTakesFullWidthAsTwo()
        ' "a" counts 1, "あ" 2, "い" 2 and "b" 1, which makes 6; Nothing counts 0 rather than
        ' throwing.
        Assert.Equal(6, Tool.Character.GetBytes("aあいb"))
        Assert.Equal(0, Tool.Character.GetBytes(Nothing))
    End Sub

    <Fact>
    Public Sub CsvReaderSplitsBySeparatorAndQuotes()
        ' The first line holds a quoted field containing a comma, which is kept whole, and a
        ' doubled quote inside quotes, which becomes one quote. The second line mixes a tab and a
        ' comma to show which one splits.
        Dim path As String = WriteTemp("山田,""東京都, 港区"",""a""""b""" & vbCrLf & "鈴木" & vbTab & "x,y" & vbCrLf)
        Dim table As DataTable = Tool.CsvFile.ReadToDataTable(path, Enc.ShiftJis, ","c, False, "TOK")
        Assert.Equal("TOK", table.TableName)
        Assert.Equal(2, table.Rows.Count)
        Assert.Equal(New Object() {"山田", "東京都, 港区", "a""b"}, table.Rows(0).ItemArray)
        Assert.Equal("鈴木" & vbTab & "x", table.Rows(1)(0))

        Dim tabbed As DataTable = Tool.CsvFile.ReadToDataTable(path, Enc.ShiftJis, ControlChars.Tab, False, "TOK")
        Assert.Equal("x,y", tabbed.Rows(1)(1))
    End Sub

    <Fact>
    Public Sub CsvReaderGivesNoRowForAnEmptyFile()
        ' An empty file gives zero rows rather than one blank row.
        Assert.Equal(0, Tool.CsvFile.ReadToDataTable(WriteTemp(""), Enc.ShiftJis, ","c, False, "TOK").Rows.Count)
    End Sub

    <Fact>
    Public Sub IniReaderKeepsBracketedKeys()
        ' The ";" line is skipped, keys keep their brackets, and the spaces around "=" are dropped
        ' from the value, which leaves two entries.
        Dim values = Tool.IniFile.LoadIni(WriteTemp("; コメント" & vbCrLf & "[UseCustom]=1" & vbCrLf & "[CustomLibraryName] = Custom.dll" & vbCrLf), Enc.ShiftJis)
        Assert.Equal("1", values("[UseCustom]"))
        Assert.Equal("Custom.dll", values("[CustomLibraryName]"))
        Assert.Equal(2, values.Count)
        Assert.Throws(Of FileNotFoundException)(Sub() Tool.IniFile.LoadIni(Path.Combine(Path.GetTempPath, "none.ini"), Enc.ShiftJis))
    End Sub

    <Fact>
    Public Sub CipherRoundTripsOnlyWithItsKey()
        ' The cipher text must differ from the plain text and decrypt back with the same key. With
        ' another key the call may throw CryptographicException, which leaves wrong as Nothing, or
        ' may return other text. Either way it is not the plain text.
        Dim cipher As String = Tool.Cryptography.Encrypt("パスワード123", "key1")
        Assert.NotEqual("パスワード123", cipher)
        Assert.Equal("パスワード123", Tool.Cryptography.Decrypt(cipher, "key1"))
        Dim wrong As String = Nothing
        Try
            wrong = Tool.Cryptography.Decrypt(cipher, "key2")
        Catch ex As Security.Cryptography.CryptographicException
        End Try
        Assert.NotEqual("パスワード123", wrong)
    End Sub

    ''' <summary>
    ''' Shared with other test classes; each call writes the text unchanged to a new temp file in
    ''' Shift JIS.
    ''' </summary>
    Friend Shared Function WriteTemp(text As String) As String
        Dim path As String = IO.Path.GetTempFileName
        File.WriteAllText(path, text, Enc.ShiftJis)
        Return path
    End Function
End Class

Public Class SettingDataTests
    <Fact>
    Public Sub TemplateListLoadsTheShippedTemplates()
        Dim list As New LibCommon.TemplateDesign.TemplateList
        list.Load()
        ' Templates are looked up by code; an unknown code such as -1 gives Nothing rather than
        ' throwing.
        Assert.Equal("RptNaiyoAnnai", list.GetTemplateItem(0).RptNmNaiyo)
        Assert.Equal("RptNaiyoTmpCar03", list.GetTemplateItem(10304).RptNmNaiyo)
        Assert.Null(list.GetTemplateItem(-1))
    End Sub

    <Fact>
    Public Sub DummyDataCopiesAndPrintSelection()
        ' Dummy rows are numbered from 1. CopyData(2) gives a set whose first row is the row at
        ' index 2, SeqNo 3.
        Dim ds As Report.DsReport = Report.DsReport.CreateDumyData(4)
        Assert.Equal({1, 2, 3, 4}, (From r As Report.DsReport.TokRow In ds.Tok Select r.SeqNo).ToArray)
        Assert.Equal(3, ds.CopyData(2).Tok(0).SeqNo)

        ds.Tok(0).IsPrint = True : ds.Tok(1).IsPrint = False : ds.Tok(2).IsPrint = True : ds.Tok(3).IsPrint = False
        ' CopyPrintData(True) keeps only the rows with IsPrint set: rows 1 and 3 out of 1 to 4.
        Dim printed = ds.CopyPrintData(True).Tok.Select()
        Assert.Equal({1, 3}, printed.Select(Function(r) CType(r, Report.DsReport.TokRow).SeqNo).ToArray)
    End Sub

    <Fact>
    Public Sub ReportSettingAndLayoutComeBackFromXml()
        Dim setting As New ReportSetting With {.KitteWakuKbn = KitteWakuKbn.Waku, .ImageJishaZoomKbn = ImageZoomType.Stretch,
            .ImageNaiyoMsgPosition = ImageNaiyoPositionType.Right, .AtenaAnnaiStrAlignKbn = HorizontalTextAlignType.Center,
            .DateDispKbn = DateDispKbn.Wareki, .JishaKbn = JishaKbn.Image, .UsrNm1 = "車検工房"}
        ' Each setting must survive an XmlSerializer write and read. KitteWakuKbn must also come
        ' back as the item at index 1 of its item list.
        Dim copy As ReportSetting = RoundTrip(setting)
        Assert.Equal(KitteWakuKbn.Waku, copy.KitteWakuKbn)
        Assert.Equal(1, KitteWakuKbn.Items.Copy.IndexOf(copy.KitteWakuKbn))
        Assert.True(copy.ImageJishaZoomKbn = ImageZoomType.Stretch)
        Assert.Equal(ImageNaiyoPositionType.Right, copy.ImageNaiyoMsgPosition)
        Assert.Equal(DateDispKbn.Wareki, copy.DateDispKbn)
        Assert.Equal("車検工房", copy.UsrNm1)

        Dim layout = RoundTrip(New HagakiDesign.LayoutItem With {.HagakiKbn = HagakiKbnType.Tenken, .DirectionKbn = DirectionType.AcchakuYoko})
        ' Same, not Equal: the values read back must be the shared instances, not new objects with
        ' equal content.
        Assert.Same(HagakiKbnType.Tenken, layout.HagakiKbn)
        Assert.Same(DirectionType.AcchakuYoko, layout.DirectionKbn)
    End Sub

    <Fact>
    Public Sub ReportSettingWithItsTemplateCopiesAsBinary()
        Dim list As New LibCommon.TemplateDesign.TemplateList
        list.Load()
        Dim setting As New ReportSetting With {.TemplateDesign = list.GetTemplateItem(10304), .KitteWakuKbn = KitteWakuKbn.Waku}
        ' BinaryFormatter copies the whole object graph, so the template referenced by the setting
        ' must come back with it.
        Dim formatter As New Runtime.Serialization.Formatters.Binary.BinaryFormatter
        Using buffer As New MemoryStream
            formatter.Serialize(buffer, setting)
            buffer.Position = 0
            Dim copy As ReportSetting = CType(formatter.Deserialize(buffer), ReportSetting)
            Assert.Equal("RptNaiyoTmpCar03", copy.TemplateDesign.RptNmNaiyo)
            Assert.Equal(KitteWakuKbn.Waku, copy.KitteWakuKbn)
        End Using
    End Sub

    ''' <summary>
    ''' Serializes to a string and deserializes it into a new T, so only what the XML carries
    ''' survives.
    ''' </summary>
    Private Shared Function RoundTrip(Of T)(value As T) As T
        Dim serializer As New XmlSerializer(GetType(T))
        Using buffer As New StringWriter
            serializer.Serialize(buffer, value)
            Using reader As New StringReader(buffer.ToString)
                Return CType(serializer.Deserialize(reader), T)
            End Using
        End Using
    End Function
End Class
