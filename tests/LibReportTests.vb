Imports System.Drawing
Imports System.IO
Imports System.Xml.Serialization
Imports DataDynamics.ActiveReports
Imports DataDynamics.ActiveReports.Document
Imports LibCommon
Imports LibCommon.Constant
Imports LibCommon.TemplateDesign
Imports LibReport
Imports Xunit

''' <summary>
''' The content-face reports, run as the print manager runs them: one face a run, read back from
''' the printed page (hidden controls are not on it).
''' </summary>
Public Class ContentReportTests
    ''' <summary>Car03 has no check-up title box on its design.</summary>
    <Theory>
    <InlineData("RptNaiyoAnnai", True)>
    <InlineData("RptNaiyoTmpCar01", True)>
    <InlineData("RptNaiyoTmpCar02", True)>
    <InlineData("RptNaiyoTmpCar03", False)>
    <InlineData("RptNaiyoTmpBike01", True)>
    <InlineData("RptNaiyoTmpBike02", True)>
    Public Sub MessagesComeFromTheSetting(rptName As String, showsTenkenTitle As Boolean)
        ' NewSetting(0) gives a template with Cd 0. The four message fields are then set straight
        ' on the ReportSetting, so each assertion below checks that the page shows the setting's
        ' text as it was given, including the CrLf inside the body.
        Dim setting As ReportSetting = NewSetting(0)
        setting.MessageTitle = "件名"
        setting.MessageNaiyo = "本文" & vbCrLf & "二行目"
        setting.MessageTenkenTitle = "点検のご案内"
        setting.MessageBottomMsg = "お待ちしております"
        Dim page As Page = RunReport(rptName, setting)
        Assert.Equal("件名", page("txtMsgTitle").Text)
        Assert.Equal("本文" & vbCrLf & "二行目", page("txtMsgNaiyo").Text)
        ' The null-conditional ?.Text yields Nothing when the page has no txtMsgTenkenTitle item.
        ' The Car03 case therefore passes only if the box is absent from the printed page, not if
        ' it is merely blank.
        Assert.Equal(If(showsTenkenTitle, "点検のご案内", Nothing), page("txtMsgTenkenTitle")?.Text)
        Assert.Equal("お待ちしております", page("txtKyotsuMsg").Text)
        ' The chassis number comes from the dummy data, not from the setting. RunReport prints the
        ' Tok row whose SeqNo matches the last row of CreateDumyData(3), and this is the text that
        ' row produces.
        Assert.Equal("車体番号＿６７８９０１２３４５６７８９０", page("txtShataiNo").Text)
    End Sub

    ''' <summary>
    ''' Each case nulls a different subset of Maker, Shashu and TypeName. Null parts drop out with
    ''' no doubled or trailing space: Nothing, "B", "C" gives "B C", and all three null gives an
    ''' empty string.
    ''' </summary>
    <Theory>
    <InlineData("RptNaiyoAnnai", "A", "B", "C", "A B C")>
    <InlineData("RptNaiyoTmpCar01", Nothing, "B", "C", "B C")>
    <InlineData("RptNaiyoTmpCar02", "A", Nothing, "C", "A C")>
    <InlineData("RptNaiyoTmpCar03", "A", "B", Nothing, "A B")>
    <InlineData("RptNaiyoTmpBike01", Nothing, Nothing, "C", "C")>
    <InlineData("RptNaiyoTmpBike02", Nothing, Nothing, Nothing, "")>
    Public Sub ShashuJoinsMakerModelAndTypeWithSingleSpaces(rptName As String, maker As String, shashu As String, typeName As String, expected As String)
        ' One dummy row is enough here. RunReport takes SeqNo from the last Tok row, which is this
        ' same row 0.
        Dim data As Report.DsReport = Report.DsReport.CreateDumyData(1)
        Dim row As Report.DsReport.TokRow = data.Tok(0)
        ' The typed row's Set...Null methods store DBNull, so the report sees a missing value
        ' rather than an empty string.
        If maker Is Nothing Then row.SetMakerNull() Else row.Maker = maker
        If shashu Is Nothing Then row.SetShashuNull() Else row.Shashu = shashu
        If typeName Is Nothing Then row.SetTypeNameNull() Else row.TypeName = typeName
        Assert.Equal(expected, RunReport(rptName, NewSetting(0), data:=data)("txtKishu").Text)
    End Sub

    ''' <summary>Rows 1, 3, 5 take the first colour and rows 2, 4, 6 the second.</summary>
    <Theory>
    <InlineData("RptNaiyoTmpCar01", 10102, &H00913A, &H8FC31F, &H00913A)>
    <InlineData("RptNaiyoTmpCar02", 10203, &HEA5504, &HF18D00, &HEA5504)>
    <InlineData("RptNaiyoTmpCar03", 10304, &HB31219, &HB31219, &H5C372C)>
    <InlineData("RptNaiyoTmpBike01", 20101, &H171C61, &H036EB8, &H171C61)>
    <InlineData("RptNaiyoTmpBike02", 20203, &HEA5504, &HF18D00, &HEA5504)>
    Public Sub RowColoursFollowTheTemplateCd(rptName As String, cd As Integer, row1 As Integer, row2 As Integer, border1 As Integer)
        ' Only the template Cd differs between cases. The InlineData colours are 0xRRGGBB
        ' integers, compared after Rgb drops the alpha byte.
        Dim page As Page = RunReport(rptName, NewSetting(cd))
        Assert.Equal(row1, Rgb(page("shpRowTitle1").BackColor))
        Assert.Equal(row2, Rgb(page("shpRowTitle2").BackColor))
        ' Rows 5 and 6 must repeat the colours of rows 1 and 2, which confirms the alternation
        ' carries on past the first pair.
        Assert.Equal(row1, Rgb(page("shpRowTitle5").BackColor))
        Assert.Equal(row2, Rgb(page("shpRowTitle6").BackColor))
        ' For Car03 the expected border colour differs from both row fills, so the border colour
        ' is chosen separately from the row colours.
        Assert.Equal(border1, Rgb(page("shpRowBorder1").LineColor))
    End Sub

    ''' <summary>Check-up cards drop the inspection and insurance expiry rows; each date shown keeps its own label.</summary>
    <Theory>
    <InlineData("RptNaiyoAnnai")>
    <InlineData("RptNaiyoTmpCar01")>
    <InlineData("RptNaiyoTmpCar02")>
    <InlineData("RptNaiyoTmpCar03")>
    <InlineData("RptNaiyoTmpBike01")>
    <InlineData("RptNaiyoTmpBike02")>
    Public Sub TenkenHidesTheExpiryRows(rptName As String)
        ' Every HagakiKbnType item is run through each report. Only Tenken is expected to hide the
        ' expiry rows, so any other kind is held to the shown case.
        For Each kbn As HagakiKbnType In HagakiKbnType.Items
            Dim page As Page = RunReport(rptName, NewSetting(0), kbn)
            Dim shown As Boolean = kbn IsNot HagakiKbnType.Tenken
            ' The first-registration date keeps its label for every kind, Tenken included. The
            ' label is found by its vertical position, not by control name.
            Assert.Equal("初年度登録年月日", LabelBeside(page, "txtShonendoTorokuDate"))
            Assert.Equal(If(shown, "車検満了日", Nothing), LabelBeside(page, "txtShakenKigen"))
            Assert.Equal(If(shown, "自賠責保険満了日", Nothing), LabelBeside(page, "txtJibaisekiKigen"))
            ' Scanning the text of every page item also catches an expiry label left on the page
            ' after its box was hidden.
            Dim labels = page.Items.Select(Function(item) item.Text)
            Assert.Equal(shown, labels.Contains("車検満了日"))
            Assert.Equal(shown, labels.Contains("自賠責保険満了日"))
            ' RptNaiyoAnnai is skipped for the shape check. On the template reports, the row-5
            ' title shape and the row-6 border shape must appear or vanish together with the
            ' expiry rows.
            If rptName <> "RptNaiyoAnnai" Then
                Assert.Equal(shown, page("shpRowTitle5") IsNot Nothing AndAlso page("shpRowBorder6") IsNot Nothing)
            End If
        Next
    End Sub

    ''' <summary>The text of the label on the same row as the box, or Nothing when the box is hidden.</summary>
    Private Shared Function LabelBeside(page As Page, boxName As String) As String
        ' A lookup on the page returns Nothing for a control that is not printed, as the null
        ' checks in these tests rely on. Here that becomes a Nothing label.
        Dim box As PageItem = page(boxName)
        If box Is Nothing Then Return Nothing
        ' Single throws unless exactly one Label lies within 0.01 of the box's Top. A second label
        ' on the same row therefore fails the test instead of one being picked at random.
        Return page.Items.Single(Function(item) item.Kind = "Label" AndAlso Math.Abs(item.Top - box.Top) < 0.01F).Text
    End Function

    ''' <summary>
    ''' Each template report names RptNaiyoA6Tate as its image layer; that report's drawing of the
    ''' template art is tested in ImageReportTests.
    ''' </summary>
    <Theory>
    <InlineData("RptNaiyoTmpCar01")>
    <InlineData("RptNaiyoTmpCar02")>
    <InlineData("RptNaiyoTmpCar03")>
    <InlineData("RptNaiyoTmpBike01")>
    <InlineData("RptNaiyoTmpBike02")>
    Public Sub TemplateReportsPrintOverTheTemplateArt(rptName As String)
        ' The report is only constructed, not run: ImageReportName is read straight after
        ' creation.
        Using rpt As HagakiReportBase = CreateReport(rptName)
            Assert.Equal(GetType(RptNaiyoA6Tate).Name, rpt.ImageReportName)
        End Using
    End Sub
End Class

''' <summary>The image layers, and the guidance report that pairs with one.</summary>
Public Class ImageReportTests
    ''' <summary>
    ''' With position index 0 the guidance text moves right by 4.13 and RptNaiyoImageAnnaiLeft puts
    ''' the picture at 0. With index 1 the text stays at its design place and
    ''' RptNaiyoImageAnnaiRight puts the picture at 4.055118.
    ''' </summary>
    <Theory>
    <InlineData(0, 4.13F, "RptNaiyoImageAnnaiLeft", 0.0F)>
    <InlineData(1, 0.0F, "RptNaiyoImageAnnaiRight", 4.055118F)>
    Public Sub AnnaiMovesAwayFromTheMessageImage(position As Integer, shift As Single, imageReport As String, pictureLeft As Single)
        Dim setting As ReportSetting = NewSetting(0)
        setting.ImageNaiyoMsgPosition = ImageNaiyoPositionType.Items.GetItem(position)
        setting.ImageNaiyoMsgPath = TempImage()
        Dim page As Page
        ' The report is created here instead of through RunReport(name) so that ImageReportName
        ' can be read after the run, once the setting's position has been applied.
        Using rpt As HagakiReportBase = CreateReport("RptNaiyoAnnai")
            page = RunReport(rpt, setting)
            Assert.Equal(imageReport, rpt.ImageReportName)
        End Using
        ' Expected left = design left + shift. For index 0, txtKishu moves from 1.181102 to
        ' 5.311102; precision 4 absorbs float rounding.
        Assert.Equal(1.181102F + shift, page("txtKishu").Left, 4)
        Assert.Equal(0.0F + shift, page("linRow1").Left, 4)

        ' The image layer is a separate report, run with the same setting, whose Picture must
        ' carry the image.
        Dim image As Page = RunReport(imageReport, setting)
        Assert.True(image("Picture").HasImage)
        Assert.Equal(pictureLeft, image("Picture").Left, 4)
    End Sub

    <Theory>
    <InlineData("RptNaiyoImageAnnaiLeft")>
    <InlineData("RptNaiyoImageAnnaiRight")>
    Public Sub MessageImageIsHiddenWhenItsFileIsMissing(rptName As String)
        Dim setting As ReportSetting = NewSetting(0)
        ' A path to a file that does not exist, and then a Nothing path, must both leave Picture
        ' off the printed page altogether.
        setting.ImageNaiyoMsgPath = Path.Combine(Path.GetTempPath, "none.png")
        Assert.Null(RunReport(rptName, setting)("Picture"))
        setting.ImageNaiyoMsgPath = Nothing
        Assert.Null(RunReport(rptName, setting)("Picture"))
    End Sub

    <Fact>
    Public Sub TemplateArtIsHiddenWhenItsFileIsMissing()
        ' The second argument becomes the template's PrintImage. Both a file name with no file
        ' behind it and an empty name leave Picture off the page.
        Assert.Null(RunReport("RptNaiyoA6Tate", NewSetting(10101, "none.png"))("Picture"))
        Assert.Null(RunReport("RptNaiyoA6Tate", NewSetting(10101, ""))("Picture"))
    End Sub

    <Fact>
    Public Sub TemplateArtFillsTheLeftHalf()
        ' A rooted PrintImage stays as it is when joined to the template folder.
        Dim picture As PageItem = RunReport("RptNaiyoA6Tate", NewSetting(10101, TempImage()))("Picture")
        ' The picture starts at 0, and its width must stay below 3.94 so it stays inside the left
        ' half.
        Assert.True(picture.HasImage)
        Assert.Equal(0.0F, picture.Left)
        Assert.True(picture.Width < 3.94F)
    End Sub

    ''' <summary>
    ''' ConvertZoom is checked by item index: 0 maps to Zoom, 1 to Stretch and 2 to Clip.
    ''' </summary>
    <Theory>
    <InlineData(0, SizeModes.Zoom)>
    <InlineData(1, SizeModes.Stretch)>
    <InlineData(2, SizeModes.Clip)>
    Public Sub ZoomKindsMapToSizeModes(zoom As Integer, expected As SizeModes)
        Assert.Equal(expected, ReportTool.ConvertZoom(ImageZoomType.Items.GetItem(zoom)))
    End Sub
End Class

''' <summary>
''' Each RunReport here runs one report to a single page and returns that page, which tests then
''' index by control name.
''' </summary>
Friend Module ReportTestSupport
    Friend Function NewSetting(cd As Integer, Optional printImage As String = "print.png") As ReportSetting
        ' The TemplateItem is built through XmlSerializer, so Cd and PrintImage are set just as
        ' when a template is read from XML. SecurityElement.Escape keeps a name holding &, < or >
        ' from breaking the document; for example, a&b.png becomes a&amp;b.png.
        Dim xml As String = "<TemplateItem><Cd>" & cd & "</Cd><PrintImage>" & Security.SecurityElement.Escape(printImage) & "</PrintImage></TemplateItem>"
        Dim template As TemplateItem = CType(New XmlSerializer(GetType(TemplateItem)).Deserialize(New StringReader(xml)), TemplateItem)
        ' Position Right and zoom Kotei are the starting values; tests such as
        ' AnnaiMovesAwayFromTheMessageImage override the position.
        Return New ReportSetting With {.TemplateDesign = template, .ImageNaiyoMsgPosition = ImageNaiyoPositionType.Right,
                                       .ImageNaiyoMsgZoomKbn = ImageZoomType.Kotei}
    End Function

    Friend Function CreateReport(name As String) As HagakiReportBase
        ' The type is looked up by name in LibReport's assembly with throwOnError True, so a
        ' misspelt report name throws instead of producing Nothing. Activator needs a public
        ' parameterless constructor.
        Return CType(Activator.CreateInstance(GetType(HagakiReportBase).Assembly.GetType("LibReport." & name, True)), HagakiReportBase)
    End Function

    Friend Function RunReport(name As String, setting As ReportSetting, Optional kbn As HagakiKbnType = Nothing, Optional data As Report.DsReport = Nothing) As Page
        Using rpt As HagakiReportBase = CreateReport(name)
            Return RunReport(rpt, setting, kbn, data)
        End Using
    End Function

    ''' <summary>
    ''' This overload takes a report the caller owns, so the caller can read report properties after
    ''' the run.
    ''' </summary>
    Friend Function RunReport(rpt As HagakiReportBase, setting As ReportSetting, Optional kbn As HagakiKbnType = Nothing, Optional data As Report.DsReport = Nothing) As Page
        rpt.ReportSetting = setting
        ' When no kind is given, If(kbn, ...) falls back to Shaken, with TsujoYoko as the
        ' direction in every case.
        rpt.LayoutAtena = New HagakiDesign.LayoutItem With {.HagakiKbn = If(kbn, HagakiKbnType.Shaken), .DirectionKbn = DirectionType.TsujoYoko}
        ' The default data has three dummy rows. SeqNo is set to the last row's, which matches the
        ' single page asserted next.
        rpt.ReportData = If(data, Report.DsReport.CreateDumyData(3))
        rpt.SeqNo = rpt.ReportData.Tok(rpt.ReportData.Tok.Count - 1).SeqNo
        rpt.Run()
        ' Asserting exactly one page means that Pages(0) holds everything the report printed.
        Assert.Equal(1, rpt.Document.Pages.Count)
        Return rpt.Document.Pages(0)
    End Function

    ''' <summary>
    ''' ToArgb puts alpha in the top byte, and masking with &amp;HFFFFFF removes it. An opaque
    ''' &amp;HFF00913A becomes &amp;H00913A, matching the InlineData literals.
    ''' </summary>
    Friend Function Rgb(color As Color) As Integer
        Return color.ToArgb And &HFFFFFF
    End Function

    ''' <summary>
    ''' Every test shares one 4×6 PNG in the temp folder; it is written only if absent and reused on
    ''' later runs.
    ''' </summary>
    Friend Function TempImage() As String
        Dim path As String = IO.Path.Combine(IO.Path.GetTempPath, "LibReportTests.png")
        If Not File.Exists(path) Then
            Using bitmap As New Bitmap(4, 6)
                bitmap.Save(path, Imaging.ImageFormat.Png)
            End Using
        End If
        Return path
    End Function
End Module
