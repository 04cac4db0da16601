' Exports the current user settings and switch messages to one XML file, or imports them from such
' a file and restarts the application. On load, Initialize offers export only when the user
' settings file exists, and Clear then selects export if it is available or import if not. On
' Shown, SetFocus puts focus on that same default choice. cmdNext acts on whichever radio button
' is checked.
Option Explicit On
Option Strict On

Imports LibCommon
Imports ShakenHagakiMaker.Setting
Imports System.IO

Public Class FrmSettingImportExport

#Region "フォームイベント処理"

    ''' <summary>
    ''' フォーム起動時の処理をコーディングします
    ''' </summary>
    ''' <param name="sender">オブジェクト</param>
    ''' <param name="e">イベントデータ</param>
    Private Sub FrmSettingImportExport_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load

        ' ***** 画面初期化 *****
        Me.Initialize()

        ' ***** 画面クリア *****
        Me.Clear()

    End Sub

    Private Sub FrmSettingImportExport_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        ' ***** フォーカス設定 *****
        Me.SetFocus()
    End Sub

    ''' <summary>
    ''' 処理開始ボタンのクリック処理
    ''' </summary>
    ''' <param name="sender">オブジェクト</param>
    ''' <param name="e">イベントデータ</param>
    Private Sub cmdNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNext.Click
        ' Export branch: the user's choice of file path comes first, and cancelling the dialog
        ' exits before anything is written.
        If Me.rdoExport.Checked Then
            Dim filePath As String
            Using svd As New SaveFileDialog
                svd.Filter = "xmlファイル(*.xml)|*.xml"
                svd.FileName = My.Application.Info.Title & "設定情報"
                If svd.ShowDialog <> DialogResult.OK Then
                    Exit Sub
                End If
                filePath = svd.FileName
            End Using

            ' Both current singletons go into one SettingFileIo, so a single file carries the user
            ' settings and the switch messages together.
            Dim sfio As New Setting.SettingFileIo
            sfio.user = Setting.User.Instance
            sfio.KirikaeMessage = ShakenHagakiMaker.KirikaeMessage.Instance
            sfio.Save(filePath)

            MsgBox.ShowInfomation(MsgText.Default.OkExport)
            Me.DialogResult = Windows.Forms.DialogResult.OK
        ElseIf Me.rdoImport.Checked Then
            ' Confirmation comes before the file dialog because a successful import ends in a
            ' restart; answering No aborts with nothing changed.
            If MsgBox.ShowQuestion(MsgText.Default.AppReStartForSetting) = Windows.Forms.DialogResult.No Then
                Exit Sub
            End If

            Dim filePath As String
            Using ofd As New OpenFileDialog()
                ofd.Filter = "xmlファイル(*.xml)|*.xml"
                If ofd.ShowDialog <> DialogResult.OK Then
                    Exit Sub
                End If
                filePath = ofd.FileName
            End Using

            Dim sfio As SettingFileIo
            Try
                sfio = SettingFileIo.Load(filePath)
            Catch ex As InvalidOperationException
                MsgBox.ShowExclamation(MsgText.Default.ErrImport)
                Exit Sub
            End Try

            ' The loaded values replace the in-memory singletons and are saved to disk before the
            ' restart, so the new process reads them when it starts.
            Setting.User.Instance = sfio.user
            Setting.User.Save()

            ShakenHagakiMaker.KirikaeMessage.Instance = sfio.KirikaeMessage
            ShakenHagakiMaker.KirikaeMessage.Save()

            MsgBox.ShowInfomation(MsgText.Default.OkImport)
            Application.Restart()
        End If

    End Sub

    ''' <summary>
    ''' キャンセルボタンのクリック処理
    ''' </summary>
    ''' <param name="sender">オブジェクト</param>
    ''' <param name="e">イベントデータ</param>
    Private Sub cmdClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClose.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
    End Sub

    ''' <summary>
    ''' フォーム初期処理
    ''' </summary>
    Private Sub Initialize()
        ' If no user settings file exists, there is nothing to export, and the export option is
        ' disabled.
        Me.rdoExport.Enabled = File.Exists(User.XMLPATH)
    End Sub

    ''' <summary>
    ''' 画面クリア
    ''' </summary>
    Private Sub Clear()
        ' This relies on the enabled state that Initialize set, so the Load handler must call
        ' Initialize before Clear.
        If Me.rdoExport.Enabled Then
            Me.rdoExport.Checked = True
        Else
            Me.rdoImport.Checked = True
        End If
    End Sub

    ''' <summary>
    ''' フォーカス設定処理
    ''' </summary>
    Private Sub SetFocus()
        If Me.rdoExport.Enabled Then
            Me.rdoExport.Focus()
        Else
            Me.rdoImport.Focus()
        End If
    End Sub
#End Region

End Class
