Imports System.IO
Imports System.Reflection
Imports System.Xml.Serialization
Imports LibCommon.Constant
Imports LibCommon.TemplateDesign
Imports ShakenHagakiMaker
Imports Xunit

''' <summary>
''' 内容面の設定 (FrmNaviSetting), its dialogs, the switch messages and the settings export/import,
''' reached through the menu and the layout step as the program hosts them.
''' </summary>
Public Class SettingStepTests
    Implements IDisposable

    ''' <summary>
    ''' These fields keep the user settings and messages as they were found, so Dispose can write
    ''' them back after a test has saved its changes.
    ''' </summary>
    Private ReadOnly _User As Setting.User
    Private ReadOnly _Layout As LibCommon.HagakiDesign.LayoutItem
    Private ReadOnly _ReportSetting As LibCommon.ReportSetting
    Private ReadOnly _Messages As DsKirikaeMessage.KirikaeMessageDataTable
    ''' <summary>
    ''' One menu per test instance, shown in the constructor. Open drives it through its layout
    ''' step.
    ''' </summary>
    Private ReadOnly _Menu As New FrmMenu(False, False)

    Public Sub New()
        ProgramStart.Run()
        _User = Setting.User.Instance
        _Layout = _User.Layout
        _ReportSetting = _User.ReportSetting
        ' Clearing ReportSetting makes the settings step start from its defaults, which
        ' FirstRunShowsTheDefaults checks.
        _User.ReportSetting = Nothing
        ' A copy is kept so that edits tests make to KirikaeMessage.Instance do not reach the
        ' table written back in Dispose.
        _Messages = CType(KirikaeMessage.Instance.Copy, DsKirikaeMessage.KirikaeMessageDataTable)
        _Menu.Show()
    End Sub

    ''' <summary>
    ''' The menu is disposed first. Then the saved layout, report setting and messages are restored
    ''' and saved, so changes a test writes to disk do not leak into the next test.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        _Menu.Dispose()
        _User.Layout = _Layout
        _User.ReportSetting = _ReportSetting
        Setting.User.Instance = _User
        Setting.User.Save()
        KirikaeMessage.Instance = _Messages
        KirikaeMessage.Save()
    End Sub

    <Fact>
    Public Sub FirstRunShowsTheDefaults()
        Dim frm = Open(HagakiKbnType.Shaken, DirectionType.TsujoTate)
        ' The combos must list every item of their constant types. The joined string checks five
        ' default texts in one assertion.
        Assert.Equal({KitteWakuKbn.Items.Count, ImageZoomType.Items.Count}, {frm.cboKitteWaku.Items.Count, frm.cboImageNaiyoMsgZoomKbn.Items.Count})
        Assert.Equal("なし|Post Card|お知らせ|左揃え|縦横比固定", String.Join("|", frm.cboKitteWaku.Text, frm.txtPostStr.Text,
                     frm.txtAtenaAnnaiStr.Text, frm.cboAtenaAnnaiStrAlignKbn.Text, frm.cboImageJishaZoomKbn.Text))
        Assert.True(frm.rdoJishaText.Checked AndAlso frm.rdoDateDispWareki.Checked)
        ' Text mode enables only the text panel; choosing the image radio swaps which panel is
        ' enabled.
        Assert.True(frm.pnlJishaText.Enabled AndAlso Not frm.pnlJishaImage.Enabled)
        frm.rdoJishaImage.Checked = True
        Assert.True(frm.pnlJishaImage.Enabled AndAlso Not frm.pnlJishaText.Enabled)

        Dim templates As New TemplateList
        templates.Load()
        ' The default template is the item at index 0 of TemplateList, and its preview must be
        ' loaded.
        Assert.Equal(templates.GetTemplateItem(0).Name, frm.txtNaiyoTemplateName.Text)
        Assert.NotNull(frm.picNaiyoTemplate.Image)

        ' The message list holds 新規作成 first, followed by each saved message in table order. It
        ' starts with nothing selected, on the basic tab.
        Dim names As String() = (From row As DataRowView In frm.lstMsgNm.Items Select CStr(row("Name"))).ToArray
        Assert.Equal({"新規作成"}.Concat(From row As DsKirikaeMessage.KirikaeMessageRow In KirikaeMessage.Instance Select row.Name), names)
        Assert.Equal(-1, frm.lstMsgNm.SelectedIndex)
        Assert.Same(frm.tpBasic, frm.TabControl1.SelectedTab)
    End Sub

    <Fact>
    Public Sub NextSavesEverySettingAndALaterStartShowsThem()
        Dim image = NewImage()
        Dim frm = Open(HagakiKbnType.Tenken, DirectionType.AcchakuYoko)
        ' Each text box gets its own control name as text, so a value saved into the wrong field
        ' changes the snapshot.
        For Each t As TextBox In {frm.txtUsrNm1, frm.txtUsrNm2, frm.txtUsrYubin, frm.txtUsrAddr1, frm.txtUsrAddr2, frm.txtUsrTel,
                                  frm.txtUsrFax, frm.txtPostStr, frm.txtAtenaAnnaiStr}
            t.Text = t.Name
        Next
        ' The last item of each combo differs from the defaults checked in
        ' FirstRunShowsTheDefaults.
        For Each c As ComboBox In {frm.cboKitteWaku, frm.cboAtenaAnnaiStrAlignKbn, frm.cboImageJishaZoomKbn, frm.cboImageSecretZoomKbn}
            c.SelectedIndex = c.Items.Count - 1
        Next
        frm.chkPrintBusho.Checked = True : frm.chkPrintYakushoku.Checked = True : frm.rdoDateDispSeireki.Checked = True
        frm.rdoJishaImage.Checked = True : frm.txtImageJishaPath.Text = image : frm.txtImageSecretPath.Text = image
        Dim templates As New TemplateList
        templates.Load()
        ' The chosen template goes into the button's Tag, where the template dialog also leaves
        ' it, together with the matching name.
        frm.btnNaiyoTemplate.Tag = templates.GetTemplateItem(10102)
        frm.txtNaiyoTemplateName.Text = templates.GetTemplateItem(10102).Name
        ' On Next, the body of message Cd 2 must be copied into ReportSetting.MessageNaiyo.
        frm.lstMsgNm.SelectedValue = 2
        ' The snapshot is taken before Next so that the reopened step can be compared with it.
        Dim shown As String = Snapshot(frm)

        Assert.Empty(Dialogs.Answer(Sub() frm.cmdNext.PerformClick()))
        Assert.IsType(Of FrmNaviSelectData)(_Menu.pnlNavi.Controls(0))
        Assert.Equal(KirikaeMessage.Instance.FindByCd(2).Naiyo, Setting.User.Instance.ReportSetting.MessageNaiyo)

        ' A later start reads User.xml before the menu opens the step again.
        Setting.User.Instance = Nothing
        Setting.User.Load()
        _Menu.ShowNaviForm(_Menu.cmdNaviSetting, True)
        ' Equal snapshots mean that every control's value came back after save, reload and a fresh
        ' settings step.
        Assert.Equal(shown, Snapshot(CType(_Menu.pnlNavi.Controls(0), FrmNaviSetting)))
    End Sub

    ''' <summary>DM, then the other kinds: each opens a new step, so the message tab comes back.</summary>
    <Fact>
    Public Sub LayoutDecidesTheScreen()
        ' Tuple: kind, direction, whether tpPrint3 and GroupBox8 show (with GroupBox5 the
        ' reverse), and whether the back-side image controls are enabled. DM has no message tab,
        ' Shaken disables the back-side image, and Tenken has both.
        For Each l In {(HagakiKbnType.DM, DirectionType.AcchakuTate, False, True), (HagakiKbnType.Shaken, DirectionType.TsujoYoko, True, False),
                       (HagakiKbnType.Tenken, DirectionType.AcchakuYoko, True, True)}
            Dim frm = Open(l.Item1, l.Item2)
            Assert.Equal(l.Item3, frm.TabControl1.TabPages.Contains(frm.tpPrint3))
            ' tpPrint2 is selected first because a control's Visible reads false while its tab
            ' page is not shown.
            frm.TabControl1.SelectedTab = frm.tpPrint2
            Assert.Equal(l.Item3, frm.GroupBox8.Visible)
            Assert.Equal(Not l.Item3, frm.GroupBox5.Visible)
            Assert.Equal(l.Item4, frm.txtImageSecretPath.Enabled AndAlso frm.cmdImageSecret.Enabled AndAlso frm.cboImageSecretZoomKbn.Enabled)
        Next
    End Sub

    <Fact>
    Public Sub BrowseButtonsPutTheChosenPath()
        Dim image = NewImage()
        Dim frm = Open(HagakiKbnType.DM, DirectionType.AcchakuTate)
        frm.rdoJishaImage.Checked = True
        ' Tuple: tab to show, browse button, text box that receives the path, and expected dialog
        ' filter. Only the DM full-face image uses GetImageFilterStringAll.
        For Each b In {(frm.tpPrint1, frm.cmdImageJisha, frm.txtImageJishaPath, ReportImage.GetImageFilterString),
                       (frm.tpPrint2, frm.cmdImageSecret, frm.txtImageSecretPath, ReportImage.GetImageFilterString),
                       (frm.tpPrint2, frm.cmdImageNaiyoDM, frm.txtImageNaiyoDmPath, ReportImage.GetImageFilterStringAll)}
            frm.TabControl1.SelectedTab = b.Item1
            Assert.Equal(b.Item4, ChooseFile(image, Sub() b.Item2.PerformClick()))
            Assert.Equal(image, b.Item3.Text)
        Next

        ' The message-image browse button is on tpPrint3, which DM lacks, so a Shaken step is
        ' opened and message 1 is selected before browsing.
        frm = Open(HagakiKbnType.Shaken, DirectionType.TsujoTate)
        frm.TabControl1.SelectedTab = frm.tpPrint3
        frm.lstMsgNm.SelectedValue = 1
        Assert.Equal(ReportImage.GetImageFilterString, ChooseFile(image, Sub() frm.cmdImageNaiyoMsg.PerformClick()))
        Assert.Equal(image, frm.txtImageNaiyoMsgPath.Text)
    End Sub

    <Fact>
    Public Sub TemplateDialogChoosesAndEnlarges()
        Dim frm = Open(HagakiKbnType.Shaken, DirectionType.TsujoTate)
        frm.TabControl1.SelectedTab = frm.tpPrint3
        Dim current As String = Nothing
        Dim enlarged As New List(Of Image)
        Dim enlarge = Sub(f As Form)
                          enlarged.Add(CType(f, FrmNaiyoTemplateDispDialog).PictureBox1.Image)
                          CType(f, FrmNaiyoTemplateDispDialog).cmdClose.PerformClick()
                      End Sub
        ' Answer collects the messages raised while the timer drives the modal template dialog
        ' that btnNaiyoTemplate opens.
        Dim texts = Dialogs.Answer(
            Sub() WhenShown(Function(f) TypeOf f Is FrmNaiyoTemplateDialog,
                Sub(f)
                    Dim dlg = CType(f, FrmNaiyoTemplateDialog)
                    ' The dialog opens with the current template selected, which is Cd 0 on a
                    ' fresh step.
                    current = dlg.lvTemplate.SelectedItems(0).Name
                    ' Pressing Select with nothing selected must give only the ErrSelect message
                    ' for テンプレート and leave the dialog open.
                    dlg.lvTemplate.SelectedItems(0).Selected = False
                    dlg.btnSelect.PerformClick()
                    dlg.lvTemplate.Items("10102").Selected = True
                    ' Double-clicking the list opens the enlarged view; enlarge records its image
                    ' and closes it before the run goes on.
                    WhenShown(Function(d) TypeOf d Is FrmNaiyoTemplateDispDialog, enlarge, Sub() DoubleClick(dlg.lvTemplate))
                    ' Select with 10102 selected closes the dialog, and the step takes that
                    ' template's Tag, name and preview.
                    dlg.btnSelect.PerformClick()
                End Sub,
                Sub() frm.btnNaiyoTemplate.PerformClick()))
        Assert.Equal({String.Format(MsgText.Default.ErrSelect, "テンプレート")}, texts)
        Assert.Equal("0", current)
        Assert.Equal(10102, CType(frm.btnNaiyoTemplate.Tag, TemplateItem).Cd)
        Assert.Equal("乗用車 デザイン１（緑）", frm.txtNaiyoTemplateName.Text)
        Assert.NotNull(frm.picNaiyoTemplate.Image)

        ' Double-clicking the preview on the step opens the same enlarged view, giving two
        ' recorded images in all.
        WhenShown(Function(d) TypeOf d Is FrmNaiyoTemplateDispDialog, enlarge, Sub() DoubleClick(frm.picNaiyoTemplate))
        Assert.Equal(2, enlarged.Count)
        Assert.All(enlarged, Sub(i) Assert.NotNull(i))
    End Sub

    <Fact>
    Public Sub SwitchMessagesAreAddedCopiedDeletedAndKept()
        Dim frm = OpenMessages()
        Dim count = frm.lstMsgNm.Items.Count
        frm.lstMsgNm.SelectedValue = 1
        ' Selecting a message fills the edit boxes from its table row.
        Assert.Equal(KirikaeMessage.Instance.FindByCd(1).Naiyo, frm.txtMsgNaiyo.Text)

        ' Index 0 is 新規作成: the name box empties, and copy and delete stay disabled because there
        ' is no saved message to act on.
        frm.lstMsgNm.SelectedIndex = 0
        Assert.Equal("", frm.txtMsgNm.Text)
        Assert.False(frm.cmdMsgCopyEntry.Enabled OrElse frm.cmdMsgDelete.Enabled)
        frm.txtMsgNm.Text = "新しい案内" : frm.txtMsgTitle.Text = "題"
        Dim saved = {String.Format(MsgText.Default.SuccessEntry, "切替メッセージ")}
        ' Entry saves the new message and selects it, so SelectedValue now holds its Cd.
        Assert.Equal(saved, Dialogs.Answer(Sub() frm.cmdMsgEntry.PerformClick()))
        Dim added As Integer = CInt(frm.lstMsgNm.SelectedValue)
        frm.txtMsgNm.Text = "写し"
        ' CopyEntry under a new name adds a second row carrying the same title and selects it,
        ' leaving two more list items than at the start.
        Assert.Equal(saved, Dialogs.Answer(Sub() frm.cmdMsgCopyEntry.PerformClick()))
        Dim copied As Integer = CInt(frm.lstMsgNm.SelectedValue)
        Assert.Equal(count + 2, frm.lstMsgNm.Items.Count)
        Assert.Equal("写し", frm.lstMsgNm.Text)

        ' Reloading from the file proves both rows were written, and that the copy kept the title
        ' 題.
        KirikaeMessage.Load()
        Assert.Equal("新しい案内", KirikaeMessage.Instance.FindByCd(added).Name)
        Assert.Equal("題", KirikaeMessage.Instance.FindByCd(copied).Title)

        Dim warning = {MsgText.Default.WarningDelete}
        ' Answering No to the delete warning deletes nothing. Yes deletes the copy, reports
        ' success and leaves 新しい案内 selected.
        Assert.Equal(warning, Dialogs.Answer(Sub() frm.cmdMsgDelete.PerformClick(), DialogResult.No))
        Assert.Equal(warning.Append(String.Format(MsgText.Default.SuccessDelete, "切替メッセージ")), Dialogs.Answer(Sub() frm.cmdMsgDelete.PerformClick(), DialogResult.Yes))
        Assert.Equal("新しい案内", frm.lstMsgNm.Text)
        KirikaeMessage.Load()
        Assert.Null(KirikaeMessage.Instance.FindByCd(copied))
        Assert.NotNull(KirikaeMessage.Instance.FindByCd(added))
        ' Deleting the first message leaves nothing selected.
        frm.lstMsgNm.SelectedIndex = 1
        ' Index 1 is the first entry after 新規作成, so an original message is removed here; Dispose
        ' writes the saved table back.
        Dialogs.Answer(Sub() frm.cmdMsgDelete.PerformClick(), DialogResult.Yes)
        Assert.Equal(-1, frm.lstMsgNm.SelectedIndex)
        ' Two rows added and two deleted bring the item count back to where it started.
        Assert.Equal(count, frm.lstMsgNm.Items.Count)
    End Sub

    <Fact>
    Public Sub UnsavedEditsAskBeforeLeaving()
        Dim frm = OpenMessages()
        frm.lstMsgNm.SelectedValue = 1
        frm.txtMsgTitle.Text = "直した題"
        Dim question = {MsgText.Default.WarningClearInput}
        ' With the title edited, choosing another message asks first. No keeps message 1 selected
        ' and the edit in place.
        Assert.Equal(question, Dialogs.Answer(Sub() frm.lstMsgNm.SelectedValue = 2, DialogResult.No))
        Assert.Equal(1, CInt(frm.lstMsgNm.SelectedValue))
        Assert.Equal("直した題", frm.txtMsgTitle.Text)
        ' Next asks the same question, and No keeps the settings step in the menu.
        Assert.Equal(question, Dialogs.Answer(Sub() frm.cmdNext.PerformClick(), DialogResult.No))
        Assert.Same(frm, _Menu.pnlNavi.Controls(0))

        ' Yes discards the edit and loads message 2; the table's title for message 1 never took
        ' the edit.
        Assert.Equal(question, Dialogs.Answer(Sub() frm.lstMsgNm.SelectedValue = 2, DialogResult.Yes))
        Assert.Equal(KirikaeMessage.Instance.FindByCd(2).Title, frm.txtMsgTitle.Text)
        Assert.NotEqual("直した題", KirikaeMessage.Instance.FindByCd(1).Title)
        ' With no pending edit, changing the selection asks nothing.
        Assert.Empty(Dialogs.Answer(Sub() frm.lstMsgNm.SelectedValue = 1))
    End Sub

    <Fact>
    Public Sub DuplicateNamesAreRefusedExceptTheMessagesOwn()
        Dim frm = OpenMessages()
        Dim saved = {String.Format(MsgText.Default.SuccessEntry, "切替メッセージ")}
        Dim refused = {String.Format(MsgText.Default.ErrDuplicateEntryed, "入力されたメッセージ名")}
        Dim other As String = KirikaeMessage.Instance.FindByCd(2).Name
        Dim count = KirikaeMessage.Instance.Rows.Count
        frm.lstMsgNm.SelectedValue = 1
        ' Saving message 1 under its own name counts as no duplicate and is accepted.
        Assert.Equal(saved, Dialogs.Answer(Sub() frm.cmdMsgEntry.PerformClick()))
        frm.txtMsgNm.Text = other
        ' The name of another saved message is refused.
        Assert.Equal(refused, Dialogs.Answer(Sub() frm.cmdMsgEntry.PerformClick()))
        frm.txtMsgNm.Text = "O'Neil ""様"""
        ' A name holding an apostrophe and double quotes saves normally.
        Assert.Equal(saved, Dialogs.Answer(Sub() frm.cmdMsgEntry.PerformClick()))
        ' CopyEntry without changing the name would give two rows with message 1's name, so it is
        ' refused.
        Assert.Equal(refused, Dialogs.Answer(Sub() frm.cmdMsgCopyEntry.PerformClick()))

        Assert.Empty(Dialogs.Answer(Sub() frm.lstMsgNm.SelectedIndex = 0))
        frm.txtMsgNm.Text = other
        ' A new message named like an existing one is refused as well. In the end no row was
        ' added, and message 1 kept the quoted name.
        Assert.Equal(refused, Dialogs.Answer(Sub() frm.cmdMsgEntry.PerformClick()))
        Assert.Equal(count, KirikaeMessage.Instance.Rows.Count)
        Assert.Equal("O'Neil ""様""", KirikaeMessage.Instance.FindByCd(1).Name)
    End Sub

    ''' <summary>
    ''' 次へ from the first tab, every tab seen: the first bad image (own-company, back side, DM, message)
    ''' gives its message, tab and focus; a part the layout disables or hides is not checked.
    ''' </summary>
    <Theory>
    <InlineData(1, 0, "Jisha", "", "ErrSelect", "自社欄画像", "tpPrint1", "txtImageJishaPath")>
    <InlineData(1, 0, "Jisha", "<missing>", "ErrExistFile", "自社欄画像", "tpPrint1", "cmdImageJisha")>
    <InlineData(1, 2, "Jisha Secret", "a.txt", "ErrPathExtension", "自社欄画像", "tpPrint1", "txtImageJishaPath")>
    <InlineData(1, 2, "Secret Msg", "<missing>", "ErrExistFile", "宛名裏面画像", "tpPrint2", "cmdImageSecret")>
    <InlineData(0, 2, "Dm Msg", "<missing>", "ErrExistFile", "内容面全体画像", "tpPrint2", "cmdImageNaiyoDM")>
    <InlineData(1, 0, "Msg", "<missing>", "ErrExistFile", "内容面画像", "tpPrint3", "txtImageNaiyoMsgPath")>
    <InlineData(1, 0, "Secret Dm", "a.txt", Nothing, Nothing, Nothing, Nothing)>
    <InlineData(0, 0, "Msg", "a.txt", Nothing, Nothing, Nothing, Nothing)>
    Public Sub NextChecksTheImagesInOrder(kindCd As Integer, directionCd As Integer, fields As String, value As String,
                                          message As String, item As String, tab As String, focused As String)
        ' <missing> becomes a GUID-named PNG path in the temp folder that no file uses.
        value = value.Replace("<missing>", Path.Combine(Path.GetTempPath, Guid.NewGuid.ToString("N") & ".png"))
        ' The message image comes from the table row, set before Open so that selecting message 1
        ' loads it into the step.
        If fields.Contains("Msg") Then KirikaeMessage.Instance.FindByCd(1).ImageNaiyoPath = value
        Dim frm = Open(HagakiKbnType.Items.GetItem(kindCd), DirectionType.Items.GetItem(directionCd))
        frm.lstMsgNm.SelectedValue = 1
        ' In a single-line If, every statement after Then, colon-separated, belongs to the
        ' condition, so the radio and the path are set together.
        If fields.Contains("Jisha") Then frm.rdoJishaImage.Checked = True : frm.txtImageJishaPath.Text = value
        If fields.Contains("Secret") Then frm.txtImageSecretPath.Text = value
        If fields.Contains("Dm") Then frm.txtImageNaiyoDmPath.Text = value
        ' Selecting each tab from last to first shows every page and ends on the first one, so any
        ' later tab change comes from Next's check.
        For Each page As TabPage In frm.TabControl1.TabPages.Cast(Of TabPage).Reverse
            frm.TabControl1.SelectedTab = CType(page, Resco.Controls.CommonControls.TabPage)
        Next

        Dim texts = Dialogs.Answer(Sub() frm.cmdNext.PerformClick())
        If message Is Nothing Then
            Assert.Empty(texts)
            Assert.IsType(Of FrmNaviSelectData)(_Menu.pnlNavi.Controls(0))
        Else
            ' The message property is read from MsgText by name through reflection and formatted
            ' with the item name, for example ErrExistFile with 自社欄画像.
            Dim text As String = CStr(GetType(MsgText).GetProperty(message).GetValue(MsgText.Default))
            Assert.Equal({String.Format(text, item)}, texts)
            ' The tab and focused control show where the failed check sends the user, as each
            ' InlineData row lists them.
            Assert.Equal(tab, frm.TabControl1.SelectedTab.Name)
            Assert.Equal(focused, frm.ActiveControl.Name)
            Assert.Same(frm, _Menu.pnlNavi.Controls(0))
        End If
    End Sub

    <Fact>
    Public Sub CustomButtonRunsTheLibraryFromTheStartFolder()
        ' The ini beside the program is overwritten for each pass, then restored byte for byte in
        ' Finally and reloaded so later tests see the original.
        Dim ini As String = Path.Combine(Application.StartupPath, "ShakenHagakiMaker.ini")
        Dim original As Byte() = File.ReadAllBytes(ini)
        Try
            For Each library In {"CustomSample.dll", "Missing.dll"}
                File.WriteAllText(ini, "[UseCustom]=1" & vbCrLf & "[CustomLibraryName]=" & library & vbCrLf)
                Setting.Ini.Load()
                Dim frm = Open(HagakiKbnType.Shaken, DirectionType.TsujoTate)
                Assert.True(frm.cmdCustom.Visible)
                ' A library that is not there gives a message naming its full path under
                ' StartupPath; CustomSample reports that it ran.
                Assert.Equal({If(library = "Missing.dll", Path.Combine(Application.StartupPath, library) & "を配置してください。",
                                 "カスタムライブラリ (CustomSample) を実行しました。")},
                             Dialogs.Answer(Sub() frm.cmdCustom.PerformClick()))
            Next
        Finally
            File.WriteAllBytes(ini, original)
            Setting.Ini.Load()
        End Try
        ' Once the ini is restored, the button is expected to be hidden again.
        Assert.False(Open(HagakiKbnType.Shaken, DirectionType.TsujoTate).cmdCustom.Visible)
    End Sub

    <Fact>
    Public Sub ExportWritesWhatImportReadsBack()
        ' User.xml is moved aside, so the dialog finds no settings file, disables export and
        ' preselects import.
        Dim aside As String = Setting.User.XMLPATH & ".aside"
        Setting.User.Save()
        File.Move(Setting.User.XMLPATH, aside)
        Try
            Using dlg As New FrmSettingImportExport
                dlg.Show()
                Assert.False(dlg.rdoExport.Enabled)
                Assert.True(dlg.rdoImport.Checked)
            End Using
        Finally
            ' The file is moved back in Finally so a failed assertion cannot lose it.
            File.Move(aside, Setting.User.XMLPATH)
        End Try

        Dim frm = Open(HagakiKbnType.Tenken, DirectionType.AcchakuTate)
        frm.txtUsrNm1.Text = "輸出自動車"
        frm.lstMsgNm.SelectedValue = 2
        ' Next stores the step's values, the company name and message 2, into User.Instance and
        ' saves them before the export.
        Dialogs.Answer(Sub() frm.cmdNext.PerformClick())
        Dim target As String = Path.Combine(Path.GetTempPath, Guid.NewGuid.ToString("N") & ".xml")
        Using dlg As New FrmSettingImportExport
            dlg.Show()
            Assert.True(dlg.rdoExport.Checked)
            ' ChooseFile answers the save dialog with target, and OkExport must be the only
            ' message.
            Assert.Equal({MsgText.Default.OkExport}, Dialogs.Answer(Sub() ChooseFile(target, Sub() dlg.cmdNext.PerformClick())))
        End Using

        Dim back As Setting.SettingFileIo = Setting.SettingFileIo.Load(target)
        ' The user part must serialise to identical XML. Message rows are compared by joining each
        ' row's values with |.
        Assert.Equal(Xml(Setting.User.Instance), Xml(back.user))
        Assert.Equal((From row As DataRow In KirikaeMessage.Instance Select String.Join("|", row.ItemArray)).ToArray,
                     (From row As DataRow In back.KirikaeMessage Select String.Join("|", row.ItemArray)).ToArray)

        ' A file that is not an export is refused after the restart question, and nothing changes.
        File.WriteAllText(target, "<foo />")
        Using dlg As New FrmSettingImportExport
            dlg.Show()
            dlg.rdoImport.Checked = True
            ' The restart question is answered Yes, then the import fails with ErrImport and the
            ' user name stays as it was.
            Assert.Equal({MsgText.Default.AppReStartForSetting, MsgText.Default.ErrImport},
                         Dialogs.Answer(Sub() ChooseFile(target, Sub() dlg.cmdNext.PerformClick()), DialogResult.Yes))
        End Using
        Assert.Equal("輸出自動車", Setting.User.Instance.ReportSetting.UsrNm1)
    End Sub

#Region "Helpers"

    ''' <summary>Chooses the layout in the layout step and returns the settings step it opens.</summary>
    Private Function Open(kind As HagakiKbnType, direction As DirectionType) As FrmNaviSetting
        ' Going back through the layout step gives a new settings step built for the chosen kind
        ' and direction.
        _Menu.ShowNaviForm(_Menu.cmdNaviLayout, True)
        Dim layoutStep = CType(_Menu.pnlNavi.Controls(0), FrmNaviLayout)
        layoutStep.lstHagakiKbn.SelectedItem = kind
        layoutStep.lstDirectionKbn.SelectedItem = direction
        layoutStep.cmdNext.PerformClick()
        ' After Next, the settings step is the first control in pnlNavi.
        Return CType(_Menu.pnlNavi.Controls(0), FrmNaviSetting)
    End Function

    Private Function OpenMessages() As FrmNaviSetting
        Dim frm = Open(HagakiKbnType.Shaken, DirectionType.TsujoTate)
        ' tpPrint3 holds the message controls, and it appears only for kinds other than DM, hence
        ' Shaken.
        frm.TabControl1.SelectedTab = frm.tpPrint3
        Return frm
    End Function

    ''' <summary>Every field, check, radio, combo and list of the step, in one line.</summary>
    Private Shared Function Snapshot(parent As Control) As String
        ' Recursion walks the whole control tree in Controls order. Each control adds its value,
        ' or nothing, then | and then its children's snapshot, so the string follows both values
        ' and structure. ListControl covers ComboBox and ListBox, whose Text is the selected
        ' item's text.
        Return String.Concat(From c As Control In parent.Controls
                             Select If(TypeOf c Is TextBoxBase OrElse TypeOf c Is ListControl, c.Text,
                                    If(TypeOf c Is CheckBox, CType(c, CheckBox).Checked.ToString,
                                    If(TypeOf c Is RadioButton, CType(c, RadioButton).Checked.ToString, ""))) & "|" & Snapshot(c))
    End Function

    Private Shared Function NewImage() As String
        ' A GUID name keeps tests' images apart; the files are left in the temp folder.
        Dim file As String = Path.Combine(Path.GetTempPath, Guid.NewGuid.ToString("N") & ".png")
        Using bmp As New Bitmap(2, 2)
            bmp.Save(file, Imaging.ImageFormat.Png)
        End Using
        Return file
    End Function

    Private Shared Function Xml(user As Setting.User) As String
        Dim writer As New StringWriter
        ' Serialising both objects compares every serialised property in one string.
        Call New XmlSerializer(GetType(Setting.User)).Serialize(writer, user)
        Return writer.ToString
    End Function

    Private Shared Sub DoubleClick(c As Control)
        ' OnDoubleClick is protected, so reflection raises DoubleClick without mouse input.
        GetType(Control).GetMethod("OnDoubleClick", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(c, {EventArgs.Empty})
    End Sub

    ''' <summary>Runs action; a timer hands the first visible form that find accepts (a modal one) to handle.</summary>
    Private Shared Sub WhenShown(find As Func(Of Form, Boolean), handle As Action(Of Form), action As Action)
        ' An exception inside the tick would surface on the message loop. It is stored instead,
        ' and the form is closed so the modal call returns, then rethrown as a test failure once
        ' action has finished.
        Dim failure As Exception = Nothing
        Using timer As New Timer With {.Interval = 50}
            AddHandler timer.Tick,
                Sub()
                    Dim f As Form = Application.OpenForms.Cast(Of Form).FirstOrDefault(Function(x) x.Visible AndAlso find(x))
                    If f Is Nothing Then Return
                    ' The timer stops before handle runs, so a handler that opens a further modal
                    ' form through a nested WhenShown is not entered twice.
                    timer.Stop()
                    Try
                        handle(f)
                    Catch ex As Exception
                        failure = ex
                        f.Close()
                    End Try
                End Sub
            timer.Start()
            ' action opens a modal form and blocks until it closes; the 50 ms ticks run inside
            ' that modal loop.
            action()
        End Using
        If failure IsNot Nothing Then Throw New Xunit.Sdk.XunitException(failure.ToString)
    End Sub

    ''' <summary>
    ''' Types path into the file dialog that action opens and presses its open/save button; gives back
    ''' the filter. Mono's file dialog is a form of its own (CommonDialog.DialogForm, owner = dialog).
    ''' </summary>
    Private Shared Function ChooseFile(path As String, action As Action) As String
        Dim filter As String = Nothing
        ' owner is a private field of CommonDialog's nested DialogForm type. It is used both to
        ' spot the dialog form and to reach the FileDialog behind it.
        Dim owner As FieldInfo = GetType(CommonDialog).GetNestedType("DialogForm", BindingFlags.NonPublic).GetField("owner", BindingFlags.Instance Or BindingFlags.NonPublic)
        WhenShown(Function(f) owner.DeclaringType.IsInstanceOfType(f),
            Sub(f)
                Dim dlg As FileDialog = CType(owner.GetValue(f), FileDialog)
                filter = dlg.Filter
                ' fileNameComboBox and openSaveButton are private FileDialog fields. Typing into
                ' the combo and clicking the button confirms the path as a user would.
                Dim field = Function(name As String) GetType(FileDialog).GetField(name, BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(dlg)
                CType(field("fileNameComboBox"), ComboBox).Text = path
                CType(field("openSaveButton"), Button).PerformClick()
            End Sub, action)
        ' The filter read from the dialog is returned so callers can check which filter each
        ' browse button set.
        Return filter
    End Function

#End Region

End Class
