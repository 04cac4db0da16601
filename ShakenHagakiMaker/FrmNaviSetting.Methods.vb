' Fills and reads back the report settings form, with the sender's details, stamp frame, image
' paths, date style, content template and the switched message. Initialize must run first: it
' binds the combo boxes, loads the template list and builds the message list, all of which
' SetDefaultValue relies on. SetDefaultValue copies Setting.User.Instance.ReportSetting into the
' controls, or fixed defaults when there is none, and records the baseline for change checks.
' IsInputErr vets the image paths when cmdNext is the sender, and UpdateSetting writes the
' controls back into the same ReportSetting, creating it if needed.
Option Strict On
Option Explicit On

Imports LibControl.Util


Partial Public Class FrmNaviSetting
    Inherits LibControl.CsForm


    ''' <summary>
    ''' Prepares the controls once, before any values are shown; SetDefaultValue depends on the
    ''' bindings, _TemplateList and _ModifiedCtrls made here.
    ''' </summary>
    Private Sub Initialize()

        'カスタマイズデータ設定
        cmdCustom.Visible = Setting.Ini.Instance.UseCustom

        'DMの場合、テキスト設定、画像の内容文を非表示にする
        If Setting.User.Instance.Layout.HagakiKbn = LibCommon.Constant.HagakiKbnType.DM Then
            ' Only the layout's HagakiKbn decides which parts are hidden; IsInputErr repeats this
            ' same DM test so it skips the image paths on the hidden part.
            tpPrint3.Visible = False
            GroupBox8.Visible = False
        Else
            GroupBox5.Visible = False
        End If

        '値を変更したかどうかをチェックするコントロールを保持
        _ModifiedCtrls = New LibControl.ModifiedCheckControls()
        ' Only the message controls are tracked for changes; their baseline is recorded by
        ' SetOriginalValue at the end of SetDefaultValue, so edits made before that are not seen
        ' as changes.
        With _ModifiedCtrls
            .Items.Add(txtMsgNm)
            .Items.Add(txtMsgTitle)
            .Items.Add(txtMsgNaiyo)
            .Items.Add(txtTenkenTitle)
            .Items.Add(txtBottomMsg)
            .Items.Add(rdoImageNaiyoMsgLeft)
            .Items.Add(rdoImageNaiyoMsgRight)
            .Items.Add(txtImageNaiyoMsgPath)
            .Items.Add(cboImageNaiyoMsgZoomKbn)
        End With

        'キット枠
        With cboKitteWaku
            ' DropDownList stops free typing, so a value can only come from the bound list and the
            ' casts in UpdateSetting get a list item or Nothing.
            .DropDownStyle = ComboBoxStyle.DropDownList
            .ValueMember = "Cd"
            .DisplayMember = "Name"
            ' Each combo is bound to its own Copy rather than the shared Items. WinForms combos
            ' bound to one list object share a current position, and separate lists keep, for
            ' example, the three zoom selections independent.
            .DataSource = LibCommon.Constant.KitteWakuKbn.Items.Copy
            ' Binding a DataSource selects the first item, so this clears it until SetDefaultValue
            ' chooses the real value.
            .SelectedIndex = -1
        End With

        '宛名案内文字横位置
        With cboAtenaAnnaiStrAlignKbn
            .DropDownStyle = ComboBoxStyle.DropDownList
            .ValueMember = "Cd"
            .DisplayMember = "Name"
            .DataSource = LibCommon.Constant.HorizontalTextAlignType.Items.Copy
            .SelectedIndex = -1
        End With

        '画像選択用ファイルダイアログに使うTextBoxの設定
        cmdImageJisha.Tag = txtImageJishaPath
        With cboImageJishaZoomKbn
            .DropDownStyle = ComboBoxStyle.DropDownList
            .ValueMember = "Cd"
            .DisplayMember = "Name"
            .DataSource = LibCommon.Constant.ImageZoomType.Items.Copy
            .SelectedIndex = -1
        End With

        ' The browse button's Tag holds the TextBox that receives the chosen path, one pairing per
        ' image button.
        cmdImageSecret.Tag = txtImageSecretPath
        With cboImageSecretZoomKbn
            .DropDownStyle = ComboBoxStyle.DropDownList
            .ValueMember = "Cd"
            .DisplayMember = "Name"
            .DataSource = LibCommon.Constant.ImageZoomType.Items.Copy
            .SelectedIndex = -1
        End With

        cmdImageNaiyoDM.Tag = txtImageNaiyoDmPath
        With cboImageNaiyoDmZoomKbn
            .DropDownStyle = ComboBoxStyle.DropDownList
            .ValueMember = "Cd"
            .DisplayMember = "Name"
            .DataSource = LibCommon.Constant.ImageZoomType.Items.Copy
            .SelectedIndex = -1
        End With

        '内容文テンプレート
        _TemplateList = New LibCommon.TemplateDesign.TemplateList
        ' Must load before SetDefaultValue, which takes item 0 from this list when no template is
        ' saved.
        _TemplateList.Load()
        ' Set before any thumbnail is added, because the ImageList scales each added image to this
        ' size.
        ilNaiyoTemplate.ImageSize = TEMPLATE_IMAGE_SIZE

        cmdImageNaiyoMsg.Tag = txtImageNaiyoMsgPath
        With cboImageNaiyoMsgZoomKbn
            .DropDownStyle = ComboBoxStyle.DropDownList
            .ValueMember = "Cd"
            .DisplayMember = "Name"
            .DataSource = LibCommon.Constant.ImageZoomType.Items.Copy
            .SelectedIndex = -1
        End With

        'メッセージコンボボックスへのデータバインド
        Dim dtMsgList As DataTable = New DataTable
        ' Built as a DataTable so the -1 entry can be put ahead of the stored messages, using the
        ' same Cd and Name members as the combos.
        dtMsgList.Columns.Add("Cd", GetType(Int32))
        dtMsgList.Columns.Add("Name", GetType(String))
        Dim dr As DataRow = dtMsgList.NewRow
        ' Cd -1 marks the new-entry row; UpdateSetting treats it the same as having nothing
        ' selected, so it never stores a message. The list also keeps this row when KirikaeMessage
        ' holds no messages.
        dr.ItemArray = New Object() {-1, "新規作成"}
        dtMsgList.Rows.Add(dr)
        ' Rows follow the order KirikaeMessage.Instance enumerates them, after the -1 row.
        For Each row As DsKirikaeMessage.KirikaeMessageRow In KirikaeMessage.Instance
            dr = dtMsgList.NewRow
            dr.ItemArray = New Object() {row.Cd, row.Name}
            dtMsgList.Rows.Add(dr)
        Next
        With lstMsgNm
            .ValueMember = "Cd"
            .DisplayMember = "Name"
            .DataSource = dtMsgList
            .SelectedIndex = -1
        End With

    End Sub

    ''' <summary>
    ''' Fills every control from the saved ReportSetting, or from fixed defaults when none has been
    ''' saved, then records the result as the unmodified state and returns to the basic tab.
    ''' </summary>
    Private Sub SetDefaultValue()

        ' No saved settings yet: blanks for the sender's details and image paths, "Post Card", the
        ' Left alignment, Kotei zoom, Wareki dates and the first template.
        If Setting.User.Instance.ReportSetting Is Nothing Then
            txtUsrNm1.Text = String.Empty
            txtUsrNm2.Text = String.Empty
            txtUsrYubin.Text = String.Empty
            txtUsrAddr1.Text = String.Empty
            txtUsrAddr2.Text = String.Empty
            txtUsrTel.Text = String.Empty
            txtUsrFax.Text = String.Empty
            ' SelectedValue matches on Cd because ValueMember is "Cd"; SelectedItem below instead
            ' needs the same object to be in the bound copy.
            cboKitteWaku.SelectedValue = LibCommon.Constant.KitteWakuKbn.None.Cd

            txtPostStr.Text = "Post Card"
            chkPrintBusho.Checked = False
            chkPrintYakushoku.Checked = False
            rdoJishaText.Checked = True
            txtAtenaAnnaiStr.Text = "お知らせ"
            cboAtenaAnnaiStrAlignKbn.SelectedItem = LibCommon.Constant.HorizontalTextAlignType.Left
            txtImageJishaPath.Text = String.Empty
            cboImageJishaZoomKbn.SelectedItem = LibCommon.Constant.ImageZoomType.Kotei
            txtImageSecretPath.Text = String.Empty
            cboImageSecretZoomKbn.SelectedItem = LibCommon.Constant.ImageZoomType.Kotei
            txtImageNaiyoDmPath.Text = String.Empty
            cboImageNaiyoDmZoomKbn.SelectedItem = LibCommon.Constant.ImageZoomType.Kotei

            rdoDateDispWareki.Checked = True

            '内容文テンプレートはインデックス0の項目を表示
            Dim item As LibCommon.TemplateDesign.TemplateItem = _TemplateList.GetTemplateItem(0)
            btnNaiyoTemplate.Tag = item
            txtNaiyoTemplateName.Text = item.Name
            'ImageListに画像を読み込ませてPictureBoxに表示
            ilNaiyoTemplate.Images.Clear()
            ' The file-loaded image is disposed at End Using, which releases the file. The
            ' PictureBox is given the ImageList's own image, not this one.
            Using thumbnail As Image = Image.FromFile(System.IO.Path.Combine(LibCommon.Constant.TemplateDesign.DIR, item.Thumbnail))
                ilNaiyoTemplate.Images.Add(thumbnail)
                picNaiyoTemplate.Image = ilNaiyoTemplate.Images(0)
            End Using

            lstMsgNm.SelectedIndex = -1
            txtBottomMsg.Text = String.Empty

        Else
            Dim s As LibCommon.ReportSetting = Setting.User.Instance.ReportSetting
            txtUsrNm1.Text = s.UsrNm1
            txtUsrNm2.Text = s.UsrNm2
            txtUsrYubin.Text = s.UsrYubin
            txtUsrAddr1.Text = s.UsrAddr1
            txtUsrAddr2.Text = s.UsrAddr2
            txtUsrTel.Text = s.UsrTel
            txtUsrFax.Text = s.UsrFax
            cboKitteWaku.SelectedValue = s.KitteWakuKbn.Cd

            txtPostStr.Text = s.PostStr
            chkPrintBusho.Checked = s.IsPrintBusho
            chkPrintYakushoku.Checked = s.IsPrintYakushoku
            ' A JishaKbn other than Text or Image matches neither case and leaves the radio
            ' buttons as they were.
            Select Case s.JishaKbn
                Case LibCommon.Constant.JishaKbn.Text
                    rdoJishaText.Checked = True
                Case LibCommon.Constant.JishaKbn.Image
                    rdoJishaImage.Checked = True
            End Select
            txtAtenaAnnaiStr.Text = s.AtenaAnnaiStr
            cboAtenaAnnaiStrAlignKbn.SelectedItem = s.AtenaAnnaiStrAlignKbn
            txtImageJishaPath.Text = s.ImageJishaPath
            cboImageJishaZoomKbn.SelectedItem = s.ImageJishaZoomKbn
            txtImageSecretPath.Text = s.ImageSecretPath
            cboImageSecretZoomKbn.SelectedItem = s.ImageSecretZoomKbn
            txtImageNaiyoDmPath.Text = s.ImageNaiyoDmPath
            cboImageNaiyoDmZoomKbn.SelectedItem = s.ImageNaiyoDmZoomKbn
            ' Only Wareki selects the Wareki button; Seireki and any other value show Seireki,
            ' while the no-settings branch defaults to Wareki.
            Select Case s.DateDispKbn
                Case LibCommon.Constant.DateDispKbn.Wareki
                    rdoDateDispWareki.Checked = True
                Case LibCommon.Constant.DateDispKbn.Seireki
                    rdoDateDispSeireki.Checked = True
                Case Else
                    rdoDateDispSeireki.Checked = True
            End Select

            Dim t As LibCommon.TemplateDesign.TemplateItem
            ' A setting saved without a template falls back to item 0, the same choice as the
            ' no-settings branch.
            If s.TemplateDesign IsNot Nothing Then
                t = s.TemplateDesign
            Else
                t = _TemplateList.GetTemplateItem(0)
            End If
            btnNaiyoTemplate.Tag = t
            txtNaiyoTemplateName.Text = t.Name
            'ImageListに画像を読み込ませてPictureBoxに表示
            ilNaiyoTemplate.Images.Clear()
            Using thumbnail As Image = Image.FromFile(System.IO.Path.Combine(LibCommon.Constant.TemplateDesign.DIR, t.Thumbnail))
                ilNaiyoTemplate.Images.Add(thumbnail)
                picNaiyoTemplate.Image = ilNaiyoTemplate.Images(0)
            End Using

            ' A saved -1 leaves the list with no selection rather than selecting the -1 new-entry
            ' row. Any other code, e.g. 5, selects the row whose Cd is 5; if none has it, the list
            ' stays as it was.
            If s.MessageCd = -1 Then
                lstMsgNm.SelectedIndex = -1
            Else
                lstMsgNm.SelectedValue = s.MessageCd
            End If
        End If

        '初期状態を保持
        _ModifiedCtrls.SetOriginalValue()
        ' By this point SetOriginalValue has taken the baseline, so switching tabs here is not
        ' counted as an edit.
        TabControl1.SelectedTab = tpBasic
    End Sub

    ''' <summary>
    ''' Updates which controls are usable, depending on what changed. A jisha radio button as sender
    ''' toggles the text and image panels; the layout object as sender sets the secret-image
    ''' controls.
    ''' </summary>
    Private Sub SetControlCondition(ByVal sender As Object)

        If sender.Equals(rdoJishaText) OrElse sender.Equals(rdoJishaImage) Then
            pnlJishaText.Enabled = rdoJishaText.Checked
            pnlJishaImage.Enabled = rdoJishaImage.Checked
        End If

        ' Compares the sender with the current Layout instance itself, so only that object, not
        ' another with the same values, takes this path.
        If sender.Equals(Setting.User.Instance.Layout) Then
            '縦、横によってコントロールの状況が異なる
            Select Case Setting.User.Instance.Layout.DirectionKbn

                ' Both Acchaku directions enable the secret-image button, path box and zoom combo.
                Case LibCommon.Constant.DirectionType.AcchakuTate
                    '縦圧着ハガキの場合、通常印刷と同じコントロールの状況
                    cmdImageSecret.Enabled = True
                    txtImageSecretPath.Enabled = True
                    cboImageSecretZoomKbn.Enabled = True

                Case LibCommon.Constant.DirectionType.AcchakuYoko
                    '横圧着ハガキの場合も、通常印刷と同じコントロールの状況
                    cmdImageSecret.Enabled = True
                    txtImageSecretPath.Enabled = True
                    cboImageSecretZoomKbn.Enabled = True

                ' Both Tsujo directions disable the secret-image controls; any DirectionKbn
                ' outside these four cases changes nothing.
                Case LibCommon.Constant.DirectionType.TsujoTate
                    '通常縦の場合、
                    cmdImageSecret.Enabled = False
                    txtImageSecretPath.Enabled = False
                    cboImageSecretZoomKbn.Enabled = False

                Case LibCommon.Constant.DirectionType.TsujoYoko
                    '通常横の場合、
                    cmdImageSecret.Enabled = False
                    txtImageSecretPath.Enabled = False
                    cboImageSecretZoomKbn.Enabled = False

            End Select
        End If

    End Sub

    ''' <summary>
    ''' Returns True at the first bad image path, after showing its message, selecting its tab and
    ''' focusing a control. It only checks when cmdNext is the sender. Otherwise, or when every
    ''' check passes, it reaches End Function and returns the Boolean default, False.
    ''' </summary>
    Private Function IsInputErr(ByVal sender As Object) As Boolean

        If sender.Equals(cmdNext) Then

            ' The jisha image is the only required path: when its box is enabled, an empty path is
            ' an error, while the other paths below are checked only when filled in.
            If txtImageJishaPath.Enabled Then
                If String.IsNullOrEmpty(txtImageJishaPath.Text) Then
                    LibCommon.MsgBox.ShowExclamation(MsgText.Default.ErrSelect, "自社欄画像")
                    TabControl1.SelectedTab = tpPrint1
                    txtImageJishaPath.Focus()
                    Return True
                Else
                    ' Each path is tested in the same order: invalid path characters, then a
                    ' supported file type, then whether the file exists, so the user gets the
                    ' earliest specific message.
                    If txtImageJishaPath.Text.IndexOfAny(System.IO.Path.GetInvalidPathChars()) <> -1 Then
                        LibCommon.MsgBox.ShowExclamation(MsgText.Default.ErrPathInvalid, "自社欄画像")
                        TabControl1.SelectedTab = tpPrint1
                        txtImageJishaPath.Focus()
                        Return True
                    End If

                    ' Only a picture file is accepted here; the later paths also accept an OLE
                    ' file.
                    If LibCommon.Constant.ReportImage.IsPictureFile(txtImageJishaPath.Text) = False Then
                        LibCommon.MsgBox.ShowExclamation(MsgText.Default.ErrPathExtension, "自社欄画像")
                        TabControl1.SelectedTab = tpPrint1
                        txtImageJishaPath.Focus()
                        Return True
                    End If

                    ' A missing file moves focus to the browse button, so the user can pick an
                    ' existing file.
                    If System.IO.File.Exists(txtImageJishaPath.Text) = False Then
                        LibCommon.MsgBox.ShowExclamation(MsgText.Default.ErrExistFile, "自社欄画像")
                        TabControl1.SelectedTab = tpPrint1
                        cmdImageJisha.Focus()
                        Return True
                    End If
                End If
            End If

            ' An empty secret-image path is allowed; a filled one must pass all three checks.
            If txtImageSecretPath.Enabled Then
                If String.IsNullOrEmpty(txtImageSecretPath.Text) = False Then
                    If txtImageSecretPath.Text.IndexOfAny(System.IO.Path.GetInvalidPathChars()) <> -1 Then
                        LibCommon.MsgBox.ShowExclamation(MsgText.Default.ErrPathInvalid, "宛名裏面画像")
                        TabControl1.SelectedTab = tpPrint2
                        txtImageSecretPath.Focus()
                        Return True
                    End If
                    ' A path passes if either IsOleFile or IsPictureFile accepts it; the type
                    ' error is shown only when both reject it.
                    If LibCommon.Constant.ReportImage.IsOleFile(txtImageSecretPath.Text) = False AndAlso _
                            LibCommon.Constant.ReportImage.IsPictureFile(txtImageSecretPath.Text) = False Then
                        LibCommon.MsgBox.ShowExclamation(MsgText.Default.ErrPathExtension, "宛名裏面画像")
                        TabControl1.SelectedTab = tpPrint2
                        txtImageSecretPath.Focus()
                        Return True
                    End If
                    If System.IO.File.Exists(txtImageSecretPath.Text) = False Then
                        LibCommon.MsgBox.ShowExclamation(MsgText.Default.ErrExistFile, "宛名裏面画像")
                        TabControl1.SelectedTab = tpPrint2
                        cmdImageSecret.Focus()
                        Return True
                    End If
                End If
            End If

            ' A path on a part hidden for this layout in Initialize is not validated. The layout is
            ' tested as Initialize tests it, since Visible is also false on any unselected tab.
            If txtImageNaiyoDmPath.Enabled AndAlso Setting.User.Instance.Layout.HagakiKbn = LibCommon.Constant.HagakiKbnType.DM Then
                If String.IsNullOrEmpty(txtImageNaiyoDmPath.Text) = False Then
                    If txtImageNaiyoDmPath.Text.IndexOfAny(System.IO.Path.GetInvalidPathChars()) <> -1 Then
                        LibCommon.MsgBox.ShowExclamation(MsgText.Default.ErrPathInvalid, "内容面全体画像")
                        TabControl1.SelectedTab = tpPrint2
                        txtImageNaiyoDmPath.Focus()
                        Return True
                    End If
                    If LibCommon.Constant.ReportImage.IsOleFile(txtImageNaiyoDmPath.Text) = False AndAlso _
                            LibCommon.Constant.ReportImage.IsPictureFile(txtImageNaiyoDmPath.Text) = False Then
                        LibCommon.MsgBox.ShowExclamation(MsgText.Default.ErrPathExtension, "内容面全体画像")
                        TabControl1.SelectedTab = tpPrint2
                        txtImageNaiyoDmPath.Focus()
                        Return True
                    End If
                    If System.IO.File.Exists(txtImageNaiyoDmPath.Text) = False Then
                        LibCommon.MsgBox.ShowExclamation(MsgText.Default.ErrExistFile, "内容面全体画像")
                        TabControl1.SelectedTab = tpPrint2
                        cmdImageNaiyoDM.Focus()
                        Return True
                    End If
                End If
            End If

            ' The inverse layout test to the DM path above, so at most one of the two content
            ' image paths is checked.
            If txtImageNaiyoMsgPath.Enabled AndAlso Setting.User.Instance.Layout.HagakiKbn <> LibCommon.Constant.HagakiKbnType.DM Then
                If String.IsNullOrEmpty(txtImageNaiyoMsgPath.Text) = False Then
                    If txtImageNaiyoMsgPath.Text.IndexOfAny(System.IO.Path.GetInvalidPathChars()) <> -1 Then
                        LibCommon.MsgBox.ShowExclamation(MsgText.Default.ErrPathInvalid, "内容面画像")
                        TabControl1.SelectedTab = tpPrint3
                        txtImageNaiyoMsgPath.Focus()
                        Return True
                    End If
                    If LibCommon.Constant.ReportImage.IsOleFile(txtImageNaiyoMsgPath.Text) = False AndAlso _
                            LibCommon.Constant.ReportImage.IsPictureFile(txtImageNaiyoMsgPath.Text) = False Then
                        LibCommon.MsgBox.ShowExclamation(MsgText.Default.ErrPathExtension, "内容面画像")
                        TabControl1.SelectedTab = tpPrint3
                        txtImageNaiyoMsgPath.Focus()
                        Return True
                    End If
                    ' Here a missing file puts focus back on the text box, unlike the earlier
                    ' paths, which focus their browse button.
                    If System.IO.File.Exists(txtImageNaiyoMsgPath.Text) = False Then
                        LibCommon.MsgBox.ShowExclamation(MsgText.Default.ErrExistFile, "内容面画像")
                        TabControl1.SelectedTab = tpPrint3
                        txtImageNaiyoMsgPath.Focus()
                        Return True
                    End If
                End If
            End If

        End If

    End Function

    ''' <summary>
    ''' Writes the controls into Setting.User.Instance.ReportSetting; fields with no control here
    ''' are kept or set to fixed values.
    ''' </summary>
    Private Sub UpdateSetting()

        ' Creates the object on first save so the With block below always has a target.
        If Setting.User.Instance.ReportSetting Is Nothing Then
            Setting.User.Instance.ReportSetting = New LibCommon.ReportSetting
        End If

        With Setting.User.Instance.ReportSetting
            .UsrNm1 = txtUsrNm1.Text
            .UsrNm2 = txtUsrNm2.Text
            .UsrYubin = txtUsrYubin.Text
            .UsrAddr1 = txtUsrAddr1.Text
            .UsrAddr2 = txtUsrAddr2.Text
            .UsrTel = txtUsrTel.Text
            .UsrFax = txtUsrFax.Text
            ' Always Right, whatever was saved before; no control sets it.
            .OpenKbnTate = LibCommon.Constant.OpenKbn.Right
            ' With no selection, SelectedItem is Nothing and the field is set to Nothing; the same
            ' applies to the other combo casts below.
            .KitteWakuKbn = CType(cboKitteWaku.SelectedItem, LibCommon.Constant.KitteWakuKbn)

            .PostStr = txtPostStr.Text
            .IsPrintBusho = chkPrintBusho.Checked
            .IsPrintYakushoku = chkPrintYakushoku.Checked
            ' If neither radio button is checked, JishaKbn keeps its previous value; DateDispKbn
            ' below behaves the same way.
            If rdoJishaText.Checked Then
                .JishaKbn = LibCommon.Constant.JishaKbn.Text
            ElseIf rdoJishaImage.Checked Then
                .JishaKbn = LibCommon.Constant.JishaKbn.Image
            End If
            .AtenaAnnaiStr = txtAtenaAnnaiStr.Text
            .AtenaAnnaiStrAlignKbn = CType(cboAtenaAnnaiStrAlignKbn.SelectedItem, LibCommon.Constant.HorizontalTextAlignType)

            .ImageJishaPath = txtImageJishaPath.Text
            .ImageJishaZoomKbn = CType(cboImageJishaZoomKbn.SelectedItem, LibCommon.Constant.ImageZoomType)
            .ImageSecretPath = txtImageSecretPath.Text
            .ImageSecretZoomKbn = CType(cboImageSecretZoomKbn.SelectedItem, LibCommon.Constant.ImageZoomType)
            .ImageNaiyoDmPath = txtImageNaiyoDmPath.Text
            .ImageNaiyoDmZoomKbn = CType(cboImageNaiyoDmZoomKbn.SelectedItem, LibCommon.Constant.ImageZoomType)

            If rdoDateDispWareki.Checked Then
                .DateDispKbn = LibCommon.Constant.DateDispKbn.Wareki
            ElseIf rdoDateDispSeireki.Checked Then
                .DateDispKbn = LibCommon.Constant.DateDispKbn.Seireki
            End If

            ' The Tag holds the TemplateItem set in SetDefaultValue, or whatever TemplateItem was
            ' assigned to it later.
            If btnNaiyoTemplate.Tag Is Nothing Then
                .TemplateDesign = Nothing
            Else
                .TemplateDesign = CType(btnNaiyoTemplate.Tag, LibCommon.TemplateDesign.TemplateItem)
            End If

            ' Both no selection and the -1 new-entry row clear every message field and reset the
            ' position to Left and the zoom to None, so a later load shows no message selected.
            If lstMsgNm.SelectedIndex = -1 OrElse CType(lstMsgNm.SelectedValue, Int32) = -1 Then
                .MessageCd = -1
                .MessageName = String.Empty
                .MessageTitle = String.Empty
                .MessageNaiyo = String.Empty
                .MessageTenkenTitle = String.Empty
                .MessageBottomMsg = String.Empty
                .ImageNaiyoMsgPosition = LibCommon.Constant.ImageNaiyoPositionType.Left
                .ImageNaiyoMsgPath = String.Empty
                .ImageNaiyoMsgZoomKbn = LibCommon.Constant.ImageZoomType.None
            Else
                ' The message fields are copied from the stored row found by its Cd, not from the
                ' message text boxes on the form. For example, a selected value of 5 copies the
                ' row whose Cd is 5.
                Dim recKR As DsKirikaeMessage.KirikaeMessageRow = KirikaeMessage.Instance.FindByCd(CType(lstMsgNm.SelectedValue, Int32))
                .MessageCd = recKR.Cd
                .MessageName = recKR.Name
                .MessageTitle = recKR.Title
                .MessageNaiyo = recKR.Naiyo
                .MessageTenkenTitle = recKR.TenkenTitle
                .MessageBottomMsg = recKR.BottomMsg
                ' The row stores position and zoom as codes; GetItem turns each code back into its
                ' constant item before storing it.
                .ImageNaiyoMsgPosition = LibCommon.Constant.ImageNaiyoPositionType.Items.GetItem(recKR.ImageNaiyoPosition)
                .ImageNaiyoMsgPath = recKR.ImageNaiyoPath
                .ImageNaiyoMsgZoomKbn = LibCommon.Constant.ImageZoomType.Items.GetItem(recKR.ImageNaiyoZoomKbn)
            End If
        End With

    End Sub

End Class
