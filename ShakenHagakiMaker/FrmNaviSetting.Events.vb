' Handles the events of a settings step in a navigation sequence hosted by FrmMenu. It loads
' defaults, moves on to the data-selection step, test prints with dummy data and starts an
' optional custom assembly. It also picks image files and content templates and maintains a list
' of switch messages. Message editing ties lstMsgNm, the detail controls and the KirikaeMessage
' table together through two pieces of shared state: _lstMsgNmSelectedIndex, the last accepted
' list position, and _ModifiedCtrls, which snapshots control values so unsaved edits can be
' detected.
Imports System.IO
Imports LibCommon
Imports LibCommon.Constant
Imports LibCommon.Report
Imports LibReport

Partial Public Class FrmNaviSetting
    Inherits LibControl.CsForm

#Region "イベント処理"

    ''' <summary>
    ''' ロード処理
    ''' </summary>
    Private Sub Form_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' SetControlCondition runs only after defaults are set, and it is given the saved layout
        ' rather than a control.
        Me.Initialize()

        ' デフォルト値設定
        Me.SetDefaultValue()

        ' コントロールの状態設定
        Me.SetControlCondition(Setting.User.Instance.Layout)

    End Sub

    ''' <summary>
    ''' 次へボタン
    ''' </summary>
    Private Sub cmdNext_Click(sender As Object, e As EventArgs) Handles cmdNext.Click

        ' Unsaved message edits are detected against the last snapshot. If the user declines to
        ' discard them, the list position is restored and the step does not advance.
        If _ModifiedCtrls.IsOriginalValueChanged Then
            If MsgBox.ShowQuestion(MsgText.Default.WarningClearInput) <> Windows.Forms.DialogResult.Yes Then
                lstMsgNm.SelectedIndex = _lstMsgNmSelectedIndex
                Exit Sub
            End If
        End If

        ' ナビボタン制御
        With CType(Me.ParentForm, FrmMenu)
            ' The settings button on the parent menu is enabled before validation, so it stays
            ' enabled even when the input check stops the move.
            .EnabledNaviButton(.cmdNaviSetting, True)

            ' 入力チェック
            If Me.IsInputErr(sender) Then Exit Sub

            ' 設定を更新
            Me.UpdateSetting()
            ' Settings are updated from the controls and written out before the next screen is
            ' shown.
            Setting.User.Save()

            ' 次の画面を表示
            .ShowNaviForm(.cmdNaviSelectData, True)

        End With

    End Sub

    ''' <summary>
    ''' カスタムボタン
    ''' </summary>
    Private Sub cmdCustom_Click(sender As Object, e As EventArgs) Handles cmdCustom.Click

        ' パスの設定
        Dim asmPath As String = Path.Combine(Application.StartupPath, Setting.Ini.Instance.CustomLibraryName)
        Dim asm As Reflection.Assembly

        ' Only a missing file is handled here. The assembly is looked up in the application's
        ' startup folder under the name taken from the ini settings.
        Try
            ' 指定したパスのアセンブリをロードする
            asm = Reflection.Assembly.LoadFrom(asmPath)
        Catch ex As FileNotFoundException
            ' ファイルが見つからない場合、エラーメッセージを表示して終了する
            MsgBox.ShowErr(asmPath & "を配置してください。")
            Exit Sub
        End Try

        ' 型を取得する 
        Dim t As Type = Nothing
        ' アセンブリ名と同じ「どこか.クラス名」という名前空間を指定していること！
        t = asm.GetType(asm.GetName.Name & ".Main")

        ' コンストラクタ 
        ' Nothingは引数無しの意味 
        Dim cnst() As Object = Nothing
        ' The type must be named after the assembly with a Main suffix, so an assembly named
        ' Sample is expected to contain Sample.Main. It is created with its parameterless
        ' constructor.
        Dim obj As Object = t.InvokeMember(Nothing, Reflection.BindingFlags.CreateInstance, Nothing, Nothing, cnst)

        ' メソッド 
        ' CustomStart を呼び出す場合 
        Dim args() As Object = Nothing
        ' CustomStart is invoked with no arguments, and its return value is converted to String.
        Dim r As String = CStr(t.InvokeMember("CustomStart", Reflection.BindingFlags.InvokeMethod, Nothing, obj, args))

    End Sub

    ''' <summary>
    ''' テスト印刷ボタン
    ''' </summary>
    Private Sub cmdTestPrint_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdTestPrint.Click

        ' Controls are validated and copied into the settings first. Unlike the Next button,
        ' nothing is saved, so the test print uses the edited values without storing them.
        If Me.IsInputErr(sender) Then Exit Sub
        Me.UpdateSetting()

        ' レポート制御クラスのインスタンス生成
        Dim manager As New Report.ReportHagakiManager

        ' カスタムライブラリが使用可能な場合、レポート制御クラスにカスタムライブラリ名称設定
        If Setting.Ini.Instance.UseCustom Then
            manager.CustomLibraryNm = Setting.Ini.Instance.CustomLibraryName
        End If

        ' フォームから直接設定情報を呼ぶとフォームのインスタンス生成前にStackOverflowが発生するのでここでセット
        manager.ReportSetting = Setting.User.Instance.ReportSetting

        ' テスト印刷設定でインスタンス生成
        manager.HikaePrint = False
        ' With HikaePrint off and TestPrint on, the manager produces test output only.
        manager.TestPrint = True

        ' 印刷対象を自社にする。
        manager.Customer = Setting.User.Instance.Customer

        ' ダミーデータを作成(印刷枚数分)
        Dim faceCount As Integer
        ' Press-bonded layouts print two faces and normal layouts four, and one dummy record is
        ' made per face. A direction matching neither case leaves faceCount at 0.
        Select Case Setting.User.Instance.Layout.DirectionKbn
            Case Constant.DirectionType.AcchakuTate, Constant.DirectionType.AcchakuYoko
                ' 圧着ならば2面
                faceCount = 2
            Case Constant.DirectionType.TsujoTate, Constant.DirectionType.TsujoYoko
                '通常ならば4面
                faceCount = 4
        End Select

        manager.PrintData = DsReport.CreateDumyData(faceCount)

        ' 初期値
        manager.CurrentPrintDataIndex = 1

        ' 印刷
        manager.Print(Setting.User.Instance.Layout, True)

    End Sub

    ''' <summary>
    ''' 内容部画像パス参照ボタン
    ''' </summary>
    Private Sub cmdImagePath_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdImageNaiyoDM.Click, cmdImageSecret.Click, cmdImageJisha.Click, cmdImageNaiyoMsg.Click

        ' Tagに対応するテキストボックスを保持している
        Dim cmd As Button = CType(sender, Button)
        ' Each browse button's Tag holds the TextBox that receives the chosen path, so one handler
        ' serves all four buttons.
        Dim txt As TextBox = CType(cmd.Tag, TextBox)

        Dim strImagePath As String
        Using dlg As New OpenFileDialog
            If sender.Equals(cmdImageNaiyoDM) Then
                ' 内容ＤＭのみすべての画像ファイルを選択可能とする
                dlg.Filter = Constant.ReportImage.GetImageFilterStringAll
            Else
                dlg.Filter = Constant.ReportImage.GetImageFilterString
            End If

            If dlg.ShowDialog = Windows.Forms.DialogResult.OK Then
                strImagePath = dlg.FileName
            Else
                ' Cancelling leaves the target text box unchanged.
                Exit Sub
            End If
        End Using

        txt.Text = strImagePath

    End Sub

    ''' <summary>
    ''' 自社／シークレットスタンプラジオボタンが変更された場合
    ''' </summary>
    ''' <param name="sender">イベント発生元</param>
    ''' <param name="e">イベントの内容が格納された情報</param>
    Private Sub rdoJisha_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rdoJishaImage.CheckedChanged, rdoJishaText.CheckedChanged

        ' CheckedChanged fires for the button being unchecked as well as the one being checked.
        ' Reacting only to the checked one runs SetControlCondition once per switch.
        If CType(sender, RadioButton).Checked Then
            ' コントロールの状態設定
            Me.SetControlCondition(sender)
        End If

    End Sub

    ''' <summary>
    ''' 内容デザイン一覧選択ボタン
    ''' </summary>
    Private Sub btnNaiyoTemplate_Click(sender As Object, e As System.EventArgs) Handles btnNaiyoTemplate.Click

        ' ダイアログを開く
        Using dlg As New FrmNaiyoTemplateDialog(_TemplateList, CType(btnNaiyoTemplate.Tag, LibCommon.TemplateDesign.TemplateItem))
            ' The Tag of btnNaiyoTemplate holds the current TemplateItem. It is passed to the
            ' dialog as the current choice and is read back by the double-click handler.
            If dlg.ShowDialog = Windows.Forms.DialogResult.OK Then
                Dim item As LibCommon.TemplateDesign.TemplateItem = dlg.SelectedItem
                btnNaiyoTemplate.Tag = item
                txtNaiyoTemplateName.Text = item.Name
                ' Clearing first keeps the new thumbnail at index 0, which is the image the
                ' picture box shows.
                Me.ilNaiyoTemplate.Images.Clear()
                ' The image list keeps its own copy, so the file's image is disposed once it is read.
                Using thumbnail As Image = Image.FromFile(Path.Combine(Constant.TemplateDesign.DIR, item.Thumbnail))
                    Me.ilNaiyoTemplate.Images.Add(thumbnail)
                    Me.picNaiyoTemplate.Image = ilNaiyoTemplate.Images(0)
                End Using
            End If
        End Using

    End Sub

    ''' <summary>
    ''' 内容デザイン拡大表示
    ''' </summary>
    Private Sub picNaiyoTemplate_DoubleClick(sender As Object, e As EventArgs) Handles picNaiyoTemplate.DoubleClick

        ' There is nothing to enlarge until a template item is held in the Tag.
        If btnNaiyoTemplate.Tag Is Nothing Then Exit Sub

        ' アイテムを取得
        Dim item As LibCommon.TemplateDesign.TemplateItem = CType(btnNaiyoTemplate.Tag, LibCommon.TemplateDesign.TemplateItem)

        ' パス生成
        Dim imagePath As String = Path.Combine(Constant.TemplateDesign.DIR, item.Thumbnail)

        ' ダイアログ表示
        Using dlg As New FrmNaiyoTemplateDispDialog(imagePath)
            dlg.ShowDialog()
        End Using

    End Sub

    ''' <summary>
    ''' メッセージ一覧
    ''' </summary>
    Private Sub lstMsgNm_SelectedValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lstMsgNm.SelectedValueChanged

        If _ModifiedCtrls.IsOriginalValueChanged Then
            If MsgBox.ShowQuestion(MsgText.Default.WarningClearInput) <> Windows.Forms.DialogResult.Yes Then
                ' The handler is detached while the old index is restored, so the restore does not
                ' re-enter this method and ask again.
                RemoveHandler lstMsgNm.SelectedValueChanged, AddressOf lstMsgNm_SelectedValueChanged
                lstMsgNm.SelectedIndex = _lstMsgNmSelectedIndex
                AddHandler lstMsgNm.SelectedValueChanged, AddressOf lstMsgNm_SelectedValueChanged
                Exit Sub
            End If
        End If
        ' The accepted position is remembered for later restores here and in the Next button.
        _lstMsgNmSelectedIndex = lstMsgNm.SelectedIndex

        ' An index of -1 means no item is selected, so the panel is disabled and the fields are
        ' cleared. A SelectedValue of -1 marks the new-entry item, which enables saving but not
        ' copying or deleting.
        If lstMsgNm.SelectedIndex = -1 Then
            Me.pnlMsgDisp.Enabled = False

            ' 選択されていない場合

            Me.txtMsgNm.Text = String.Empty
            Me.txtMsgTitle.Text = String.Empty
            Me.txtMsgNaiyo.Text = String.Empty
            Me.txtTenkenTitle.Text = String.Empty
            Me.txtBottomMsg.Text = String.Empty

            Me.rdoImageNaiyoMsgRight.Checked = True

            Me.txtImageNaiyoMsgPath.Text = String.Empty
            Me.cboImageNaiyoMsgZoomKbn.SelectedIndex = Constant.ImageZoomType.Kotei.Cd

        ElseIf CInt(lstMsgNm.SelectedValue) = -1 Then
            Me.pnlMsgDisp.Enabled = True

            ' 新規作成の場合
            Me.cmdMsgEntry.Enabled = True
            Me.cmdMsgCopyEntry.Enabled = False
            Me.cmdMsgDelete.Enabled = False

            Me.txtMsgNm.Text = String.Empty
            Me.txtMsgTitle.Text = String.Empty
            Me.txtMsgNaiyo.Text = String.Empty
            Me.txtTenkenTitle.Text = String.Empty
            Me.txtBottomMsg.Text = String.Empty

            Me.rdoImageNaiyoMsgRight.Checked = True

            Me.txtImageNaiyoMsgPath.Text = String.Empty
            Me.cboImageNaiyoMsgZoomKbn.SelectedIndex = Constant.ImageZoomType.Kotei.Cd

        Else

            Me.pnlMsgDisp.Enabled = True

            Me.cmdMsgEntry.Enabled = True
            Me.cmdMsgCopyEntry.Enabled = True
            Me.cmdMsgDelete.Enabled = True

            ' Any other value is the code of an existing message, which is looked up in the table.
            Dim row As DsKirikaeMessage.KirikaeMessageRow = KirikaeMessage.Instance.FindByCd(CInt(lstMsgNm.SelectedValue))

            ' 選択されたアイテムが存在する場合、設定値を画面に表示
            Me.txtMsgNm.Text = row.Name
            Me.txtMsgTitle.Text = row.Title
            Me.txtMsgNaiyo.Text = row.Naiyo
            Me.txtTenkenTitle.Text = row.TenkenTitle
            Me.txtBottomMsg.Text = row.BottomMsg

            ' A null or Left position selects the left button. A value that is neither Left nor
            ' Right leaves the radio buttons as they were.
            If row.IsImageNaiyoPositionNull OrElse row.ImageNaiyoPosition = Constant.ImageNaiyoPositionType.Left.Cd Then
                Me.rdoImageNaiyoMsgLeft.Checked = True
            ElseIf row.ImageNaiyoPosition = Constant.ImageNaiyoPositionType.Right.Cd Then
                Me.rdoImageNaiyoMsgRight.Checked = True
            End If

            Me.txtImageNaiyoMsgPath.Text = row.ImageNaiyoPath
            If row.IsImageNaiyoZoomKbnNull Then
                ' A null zoom kind falls back to Kotei.
                Me.cboImageNaiyoMsgZoomKbn.SelectedValue = Constant.ImageZoomType.Kotei.Cd
            Else
                Me.cboImageNaiyoMsgZoomKbn.SelectedValue = row.ImageNaiyoZoomKbn
            End If

        End If

        ' The loaded values become the new baseline, so merely showing a message does not count as
        ' an unsaved change.
        Me._ModifiedCtrls.SetOriginalValue()

    End Sub

    ''' <summary>
    ''' メッセージ更新
    ''' </summary>
    Private Sub cmdMsgEntry_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdMsgEntry.Click, cmdMsgCopyEntry.Click

        Dim tbl As DsKirikaeMessage.KirikaeMessageDataTable = KirikaeMessage.Instance

        Dim filter As String
        Dim keyCd As Integer
        Dim isAdd As Boolean
        ' The copy button always adds a new row, and so does the entry button while the new-entry
        ' item is selected. Otherwise the selected row is updated.
        If Not sender.Equals(cmdMsgCopyEntry) AndAlso CInt(Me.lstMsgNm.SelectedValue) <> -1 Then
            isAdd = False
            keyCd = CInt(Me.lstMsgNm.SelectedValue)
        Else
            isAdd = True
            keyCd = -1
        End If
        ' The duplicate-name filter excludes the row being edited by its Cd, and with -1 as the
        ' key for additions every row is compared. Single quotes are doubled for the Select
        ' expression, so a name like it's becomes 'it''s'.
        filter = String.Format("Cd <> {0} And Name = '{1}'", keyCd, Me.txtMsgNm.Text.Replace("'", "''"))

        Dim rows As DataRow() = tbl.Select(filter)
        If rows.Length > 0 Then
            MsgBox.ShowExclamation(MsgText.Default.ErrDuplicateEntryed, "入力されたメッセージ名")
            Me.txtMsgNm.Focus()
            Exit Sub
        End If

        Dim row As DsKirikaeMessage.KirikaeMessageRow
        If isAdd Then
            row = tbl.NewKirikaeMessageRow
            ' The row is added before its fields are set. Its Cd is read afterwards as the list
            ' value for the new entry.
            tbl.AddKirikaeMessageRow(row)
        Else
            row = tbl.FindByCd(keyCd)
        End If

        row.Name = Me.txtMsgNm.Text
        row.Title = Me.txtMsgTitle.Text
        row.Naiyo = Me.txtMsgNaiyo.Text
        row.TenkenTitle = Me.txtTenkenTitle.Text
        row.BottomMsg = Me.txtBottomMsg.Text

        If rdoImageNaiyoMsgLeft.Checked Then
            row.ImageNaiyoPosition = Constant.ImageNaiyoPositionType.Left.Cd
        ElseIf rdoImageNaiyoMsgRight.Checked Then
            row.ImageNaiyoPosition = Constant.ImageNaiyoPositionType.Right.Cd
        End If

        row.ImageNaiyoPath = Me.txtImageNaiyoMsgPath.Text
        row.ImageNaiyoZoomKbn = CInt(Me.cboImageNaiyoMsgZoomKbn.SelectedValue)

        KirikaeMessage.Save()

        ' The snapshot is taken before the list changes, because selecting the new item raises
        ' SelectedValueChanged, which would otherwise prompt about the input that was just saved.
        Me._ModifiedCtrls.SetOriginalValue()

        ' The list's DataTable is patched directly instead of rebuilt. A new row holds Cd and Name
        ' in that column order, and an update rewrites only the Name at the selected position.
        Dim lstTable As DataTable = CType(Me.lstMsgNm.DataSource, DataTable)
        If isAdd Then
            Dim newRow As DataRow = lstTable.NewRow
            newRow.ItemArray = New Object() {row.Cd, row.Name}

            lstTable.Rows.Add(newRow)

            ' 末尾を選択
            Me.lstMsgNm.SelectedIndex = lstTable.Rows.Count - 1
        Else
            lstTable.Rows(Me.lstMsgNm.SelectedIndex)("Name") = Me.txtMsgNm.Text
        End If

        MsgBox.ShowInfomation(MsgText.Default.SuccessEntry, "切替メッセージ")

    End Sub

    ''' <summary>
    ''' メッセージ削除
    ''' </summary>
    Private Sub cmdMsgDelete_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdMsgDelete.Click

        ' 確認メッセージ
        If MsgBox.ShowQuestion(MsgText.Default.WarningDelete) <> Windows.Forms.DialogResult.Yes Then
            ' Noが選択された場合、処理中止
            Exit Sub
        End If

        Dim tbl As DsKirikaeMessage.KirikaeMessageDataTable = KirikaeMessage.Instance

        Dim cd As Integer = CInt(Me.lstMsgNm.SelectedValue)
        Dim row As DsKirikaeMessage.KirikaeMessageRow = tbl.FindByCd(cd)
        ' Delete marks the row, and Save then writes the table.
        row.Delete()

        KirikaeMessage.Save()

        ' As with saving, the baseline is reset before the list selection changes, so the
        ' selection handler does not prompt.
        Me._ModifiedCtrls.SetOriginalValue()

        Dim idx As Integer = Me.lstMsgNm.SelectedIndex
        Dim lstTable As DataTable = CType(Me.lstMsgNm.DataSource, DataTable)
        lstTable.Rows.RemoveAt(Me.lstMsgNm.SelectedIndex)
        ' The selection moves up one item: deleting the item at index 3 selects index 2. Deleting
        ' at index 0 or 1 clears the selection, which disables the detail panel.
        If idx - 1 <= 0 Then
            Me.lstMsgNm.SelectedIndex = -1
        Else
            Me.lstMsgNm.SelectedIndex = idx - 1
        End If

        MsgBox.ShowInfomation(MsgText.Default.SuccessDelete, "切替メッセージ")

    End Sub

#End Region

End Class
