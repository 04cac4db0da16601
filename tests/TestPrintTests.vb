Imports System.IO
Imports System.Text.RegularExpressions
Imports LibCommon.Constant
Imports ShakenHagakiMaker
Imports Xunit

''' <summary>
''' The settings step's テスト印刷, through the menu as the program hosts it; the report engine's
''' printer writes each printed page to standard output.
''' </summary>
Public Class TestPrintTests
    ''' <summary>
    ''' ProgramStart.Run loads the settings only on its first call, so each test instance can call
    ''' it safely.
    ''' </summary>
    Public Sub New()
        ProgramStart.Run()
    End Sub

    ''' <summary>
    ''' Drives one テスト印刷 from the settings step for the given direction and template code, and
    ''' returns everything the printer wrote to standard output during the click.
    ''' </summary>
    Private Shared Function TestPrint(direction As DirectionType, templateCd As Integer) As String
        Setting.User.Instance.Layout = New LibCommon.HagakiDesign.LayoutItem With {.HagakiKbn = HagakiKbnType.Shaken, .DirectionKbn = direction}
        ' ReportSetting is set to Nothing on every call, so no value from an earlier test carries
        ' over.
        Setting.User.Instance.ReportSetting = Nothing
        Using menu As New FrmMenu(False, False)
            menu.Show()
            menu.ShowNaviForm(menu.cmdNaviSetting, True)
            ' ShowNaviForm puts the settings form into pnlNavi, and it is then taken as the
            ' panel's first control.
            Dim frm As FrmNaviSetting = CType(menu.pnlNavi.Controls(0), FrmNaviSetting)
            Dim templates As New LibCommon.TemplateDesign.TemplateList
            templates.Load()
            frm.btnNaiyoTemplate.Tag = templates.GetTemplateItem(templateCd)
            ' Message code 1 is selected, the same row that MessageImageIsPairedOnItsSide edits.
            frm.lstMsgNm.SelectedValue = 1

            Dim printed As New StringWriter
            Dim stdout As TextWriter = Console.Out
            ' Output is redirected only around the click; Finally restores the console even when
            ' the assertion fails.
            Console.SetOut(printed)
            Try
                ' Dialogs.Answer closes any message box with OK and returns its text, so an empty
                ' list means none appeared.
                Assert.Empty(Dialogs.Answer(Sub() frm.cmdTestPrint.PerformClick()))
            Finally
                Console.SetOut(stdout)
            End Try
            Return printed.ToString
        End Using
    End Function

    <Theory>
    <InlineData(2, 2)>
    <InlineData(0, 4)>
    Public Sub FacesFollowTheDirection(directionCd As Integer, faces As Integer)
        Dim printed As String = TestPrint(DirectionType.Items.GetItem(directionCd), 0)
        ' Each line starting with "=== page" counts as one printed face: direction code 2 gives 2
        ' faces and code 0 gives 4.
        Assert.Equal(faces, Regex.Matches(printed, "^=== page", RegexOptions.Multiline).Count)
        Assert.Contains("""車検のご案内""", printed)
    End Sub

    <Fact>
    Public Sub TemplateChoosesTheReportAndItsArtLayer()
        ' Only the text before "=== page 2" is kept, which is the first face.
        Dim face As String = TestPrint(DirectionType.AcchakuYoko, 10201).Split({"=== page 2"}, StringSplitOptions.None)(0)
        Assert.Contains("shpRowTitle1 ", face)
        Assert.DoesNotContain("shpMeiBack1 ", face)
        Assert.Matches("Picture \(0, 0, [0-9.]+ x [0-9.]+\) \[image\]", face)
    End Sub

    <Fact>
    Public Sub MessageImageIsPairedOnItsSide()
        Dim image As String = Path.Combine(Path.GetTempPath, "naiyo.png")
        Using bmp As New Bitmap(4, 4)
            bmp.Save(image, Imaging.ImageFormat.Png)
        End Using
        Dim row = KirikaeMessage.Instance.FindByCd(1)
        ' The row's values are saved here and restored in Finally, so later tests see the row
        ' unchanged.
        Dim saved As Object() = row.ItemArray
        Try
            row.ImageNaiyoPath = image
            row.ImageNaiyoPosition = ImageNaiyoPositionType.Left.Cd
            Dim left As String = TestPrint(DirectionType.AcchakuTate, 0)
            ' With the image on the left it starts at x 0 and the title at 4.13, while on the
            ' right the image starts at 4.055 and the title at 0.
            Assert.Matches("Picture \(0, 0, 3\.819 x [0-9.]+\) \[image\]", left)
            Assert.Contains("txtMsgTitle (4.13, ", left)

            row.ImageNaiyoPosition = ImageNaiyoPositionType.Right.Cd
            Dim right As String = TestPrint(DirectionType.AcchakuTate, 0)
            Assert.Matches("Picture \(4\.055, 0, 3\.819 x [0-9.]+\) \[image\]", right)
            Assert.Contains("txtMsgTitle (0, ", right)
        Finally
            row.ItemArray = saved
        End Try
    End Sub
End Class
