Option Explicit On
Option Strict On

Imports System.IO
Imports LibCommon

''' <summary>
''' データ選択: 得意先ファイル、連携システム、ファイル種別、タイトル行、項目の割付を指定して
''' 読み込み、チェックした行を印刷します。
''' </summary>
Public Class FrmNaviSelectData

    ''' <summary>割付で選べる列の数 (1列目～)</summary>
    Private Const SELECT_FIELD_COUNT As Integer = 30

#Region "イベント処理"

    ''' <summary>
    ''' ロード処理
    ''' </summary>
    Private Sub Form_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        ' Initialize must run first: SetSettingValue sets SelectedItem on the bound combo boxes,
        ' and ShowRelation reads colSelectField.Items.
        Me.Initialize()

        ' 保存済みの設定を表示
        Me.SetSettingValue()
    End Sub

    ''' <summary>
    ''' 得意先ファイル参照ボタン
    ''' </summary>
    Private Sub cmdTokFilePath_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdTokFilePath.Click
        Using dlg As New OpenFileDialog
            dlg.Filter = "CSV・テキストファイル(*.csv;*.txt)|*.csv;*.txt|すべてのファイル(*.*)|*.*"
            ' Only a path that exists is preset in the dialog.
            If File.Exists(Me.txtTokFilePath.Text) Then
                dlg.FileName = Me.txtTokFilePath.Text
            End If
            If dlg.ShowDialog(Me) = DialogResult.OK Then
                Me.txtTokFilePath.Text = dlg.FileName
            End If
        End Using
    End Sub

    ''' <summary>
    ''' 連携システムの選択: そのシステムの既定の割付にします。その他は割付を変えません。
    ''' </summary>
    Private Sub cboReadSystemKbn_SelectionChangeCommitted(ByVal sender As Object, ByVal e As EventArgs) Handles cboReadSystemKbn.SelectionChangeCommitted
        Try
            ' SelectionChangeCommitted fires only on a user choice, not when SetSettingValue sets
            ' SelectedItem, so loading saved settings never resets the mapping.
            Setting.User.Instance.RelationTok.SetDefaultSelectFields(CType(Me.cboReadSystemKbn.SelectedItem, LocalConstant.ReadSystemType))
        Catch ex As ArgumentException
            ' その他はデータ項目無し: 今の割付のまま
            Exit Sub
        End Try
        ' This is reached only when defaults were applied; on ArgumentException the grid stays as
        ' it was.
        Me.ShowRelation()
    End Sub

    ''' <summary>
    ''' ファイル種別の選択: 区切り文字は「その他」のときだけ入力できます。
    ''' </summary>
    Private Sub cboReadFileKbn_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cboReadFileKbn.SelectedIndexChanged
        ' SelectedIndexChanged also fires when the binding or SetSettingValue changes the
        ' selection, so the separator box follows the saved file kind too.
        Me.txtTextSeparator.Enabled = (CType(Me.cboReadFileKbn.SelectedItem, LocalConstant.ReadFileType) = LocalConstant.ReadFileType.Other)
    End Sub

    ''' <summary>
    ''' 割付クリアボタン
    ''' </summary>
    Private Sub cmdClear_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdClear.Click
        Setting.User.Instance.RelationTok.ClearSelectField()
        Me.ShowRelation()
    End Sub

    ''' <summary>
    ''' 読込ボタン: 設定を保存してから得意先ファイルを読み込み、印刷データを作ります。
    ''' </summary>
    Private Sub cmdRead_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdRead.Click
        ' Screen values are written and saved before loading, so LoadUserData uses them and they
        ' persist even if the read fails.
        Me.UpdateSetting()
        Setting.User.Save()

        Dim user As Setting.User = Setting.User.Instance
        ' The handler is added only for this read and removed in Finally, whether the read ends,
        ' fails with a UserException, or throws something else that passes on.
        AddHandler user.CreateReportDataEvent, AddressOf User_CreateReportDataEvent
        Try
            user.LoadUserData()
            user.CreateReportData()
        Catch ex As CsException.UserException
            MsgBox.ShowExclamation(ex.Message)
            Exit Sub
        Finally
            RemoveHandler user.CreateReportDataEvent, AddressOf User_CreateReportDataEvent
            ' The bar is reset after every read, successful or not.
            Me.prgRead.Value = 0
        End Try

        ' 読み込んだ行は全て印刷対象
        For Each row As LibCommon.Report.DsReport.TokRow In user.ReportData.Tok
            row.IsPrint = True
        Next
        Me.ShowReportData()
    End Sub

    ''' <summary>
    ''' 印刷データ作成の進捗
    ''' </summary>
    Private Sub User_CreateReportDataEvent(ByVal current As Integer, ByVal total As Integer)
        ' Maximum is set before Value, because a Value above Maximum throws; with current 5 and
        ' total 10 the bar is half full. Refresh paints it at once.
        Me.prgRead.Maximum = total
        Me.prgRead.Value = current
        Me.prgRead.Refresh()
    End Sub

    ''' <summary>
    ''' 印刷ボタン: チェックした行を印刷します。
    ''' </summary>
    Private Sub cmdPrint_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdPrint.Click
        Dim printData As LibCommon.Report.DsReport = Setting.User.Instance.ReportData
        If printData IsNot Nothing Then
            ' 一覧で編集中のチェックを確定
            Me.dgvTok.EndEdit()
            ' EndCurrentEdit commits the pending row edit in the Tok table, so the IsPrint values
            ' from the checkboxes are in the rows before copying.
            Me.BindingContext(printData.Tok).EndCurrentEdit()
            ' From here on printData is the returned copy that Print gets; ReportData stays the
            ' object the grid shows.
            printData = printData.CopyPrintData(True)
        End If

        ' CopyPrintData は行を Delete するだけなので、Select() で残りの行を数える
        If printData Is Nothing OrElse printData.Tok.Select().Length = 0 Then
            ' This is shown both when nothing was read yet and when every row is unchecked.
            MsgBox.ShowExclamation(MsgText.Default.NoOutputData)
            Exit Sub
        End If

        ' レポート制御クラスのインスタンス生成
        Dim manager As New Report.ReportHagakiManager

        ' カスタムライブラリが使用可能な場合、レポート制御クラスにカスタムライブラリ名称設定
        If Setting.Ini.Instance.UseCustom Then
            ' CustomLibraryNm is set only when the ini enables custom use.
            manager.CustomLibraryNm = Setting.Ini.Instance.CustomLibraryName
        End If

        manager.ReportSetting = Setting.User.Instance.ReportSetting
        ' Both HikaePrint and TestPrint are off for this print.
        manager.HikaePrint = False
        manager.TestPrint = False
        manager.Customer = Setting.User.Instance.Customer
        ' Only the rows left in the copy are printed.
        manager.PrintData = printData

        ' 初期値
        manager.CurrentPrintDataIndex = 1

        ' 印刷
        manager.Print(Setting.User.Instance.Layout, True)
    End Sub

#End Region

#Region "画面処理"

    ''' <summary>
    ''' 画面初期化: コンボボックスの選択肢
    ''' </summary>
    Private Sub Initialize()
        With Me.cboReadSystemKbn
            .DisplayMember = "Name"
            .ValueMember = "Cd"
            .DataSource = LocalConstant.ReadSystemType.Items.Copy
        End With
        With Me.cboReadFileKbn
            .DisplayMember = "Name"
            .ValueMember = "Cd"
            .DataSource = LocalConstant.ReadFileType.Items.Copy
        End With

        ' 割付の選択肢: 「（なし）」が -1、「1列目」が 0 …
        Me.colSelectField.Items.Add("（なし）")
        ' Index 0 is "（なし）" and index i is "i列目", so SelectField equals the index minus 1; "3列目"
        ' at index 3 means SelectField 2.
        For i As Integer = 1 To SELECT_FIELD_COUNT
            Me.colSelectField.Items.Add(i & "列目")
        Next

        ' This is set before ShowReportData binds Tok, so only the designer's columns appear.
        Me.dgvTok.AutoGenerateColumns = False
    End Sub

    ''' <summary>
    ''' 設定値を画面に表示 (初回は各コンボボックスの先頭)
    ''' </summary>
    Private Sub SetSettingValue()
        With Setting.User.Instance
            Me.txtTokFilePath.Text = .TokFilePathDM
            ' If takes the saved item, or the first item when none was saved yet.
            Me.cboReadSystemKbn.SelectedItem = If(.ReadSystemKbn, LocalConstant.ReadSystemType.Items(0))
            Me.cboReadFileKbn.SelectedItem = If(.ReadFilekbn, LocalConstant.ReadFileType.Items(0))
            ' An unset separator shows as an empty box; otherwise the box holds its single
            ' character.
            Me.txtTextSeparator.Text = If(.TextSeparator = Nothing, String.Empty, CStr(.TextSeparator))
            Me.chkIsFirstTitleTok.Checked = .IsFirstTitleTok
        End With

        Me.ShowRelation()
        Me.ShowReportData()
    End Sub

    ''' <summary>
    ''' 割付を一覧に表示 (行の Tag に RelationItem)
    ''' </summary>
    Private Sub ShowRelation()
        Me.dgvRelation.Rows.Clear()
        For Each item As Relation.RelationItem In Setting.User.Instance.RelationTok
            ' Hidden items get no row, so UpdateSetting, which walks the grid rows, leaves their
            ' SelectField as it was.
            If item.Visible Then
                ' SelectField 2 shows "3列目", and -1 shows "（なし）"; 30 or more also shows "（なし）",
                ' and Math.Max turns anything below -1 into "（なし）".
                Dim selectIndex As Integer = If(item.SelectField < SELECT_FIELD_COUNT, item.SelectField + 1, 0)
                Dim index As Integer = Me.dgvRelation.Rows.Add(item.DispName, Me.colSelectField.Items(Math.Max(selectIndex, 0)))
                ' The Tag lets UpdateSetting write back to the same RelationItem without matching
                ' by name.
                Me.dgvRelation.Rows(index).Tag = item
            End If
        Next
    End Sub

    ''' <summary>
    ''' 読込済みのデータを一覧に表示
    ''' </summary>
    Private Sub ShowReportData()
        ' Without read data the grid keeps whatever it was bound to before.
        If Setting.User.Instance.ReportData IsNot Nothing Then
            Me.dgvTok.DataSource = Setting.User.Instance.ReportData.Tok
        End If
    End Sub

    ''' <summary>
    ''' 画面の値を設定に反映
    ''' </summary>
    Private Sub UpdateSetting()
        ' EndEdit commits a combo cell still being edited, so its value is read below.
        Me.dgvRelation.EndEdit()

        With Setting.User.Instance
            .TokFilePathDM = Me.txtTokFilePath.Text
            .ReadSystemKbn = CType(Me.cboReadSystemKbn.SelectedItem, LocalConstant.ReadSystemType)
            .ReadFilekbn = CType(Me.cboReadFileKbn.SelectedItem, LocalConstant.ReadFileType)
            ' Only the first character counts as the separator; an empty box stores Nothing.
            .TextSeparator = If(Me.txtTextSeparator.Text.Length > 0, Me.txtTextSeparator.Text(0), Nothing)
            .IsFirstTitleTok = Me.chkIsFirstTitleTok.Checked
        End With

        For Each row As DataGridViewRow In Me.dgvRelation.Rows
            ' The cell text maps back by its list position: "（なし）" gives -1, and a value not in
            ' the list gives -2, which ShowRelation shows as "（なし）".
            CType(row.Tag, Relation.RelationItem).SelectField = Me.colSelectField.Items.IndexOf(row.Cells(Me.colSelectField.Index).Value) - 1
        Next
    End Sub

#End Region

End Class
