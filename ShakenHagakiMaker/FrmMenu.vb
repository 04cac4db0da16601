Option Explicit On
Option Strict On

''' <summary>
''' メイン画面: the navi buttons on the left open each step inside the menu.
''' </summary>
Public Class FrmMenu

    ''' <summary>The step shown now.</summary>
    Private _NaviForm As Form

    Public Sub New(ByVal isJump As Boolean, ByVal isManu As Boolean)
        InitializeComponent()
    End Sub

    Private Sub FrmMenu_Load(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Load
        Me.EnabledNaviButton(Me.cmdNaviSetting, Setting.User.Instance.Layout IsNot Nothing)
        Me.EnabledNaviButton(Me.cmdNaviSelectData, Setting.User.Instance.ReportSetting IsNot Nothing)
        Me.ShowNaviForm(Me.cmdNaviLayout, True)
    End Sub

    Private Sub cmdNavi_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdNaviLayout.Click, cmdNaviSetting.Click, cmdNaviSelectData.Click
        Me.ShowNaviForm(CType(sender, Button), False)
    End Sub

    Private Sub cmdImportExport_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdImportExport.Click
        Using frm As New FrmSettingImportExport
            frm.ShowDialog(Me)
        End Using
    End Sub

    ''' <summary>
    ''' ナビボタンの使用可否を設定
    ''' </summary>
    Public Sub EnabledNaviButton(ByVal btn As Button, ByVal enabled As Boolean)
        btn.Enabled = enabled
    End Sub

    ''' <summary>
    ''' ナビボタンに対応する画面を表示: the step's button is enabled and marked, and with
    ''' isNew the step is opened anew so that it reads the settings again.
    ''' </summary>
    Public Sub ShowNaviForm(ByVal btn As Button, ByVal isNew As Boolean)
        If Not isNew AndAlso _NaviForm IsNot Nothing AndAlso Object.Equals(_NaviForm.Tag, btn) Then
            Exit Sub
        End If

        Dim frm As Form
        If btn Is Me.cmdNaviLayout Then
            frm = New FrmNaviLayout
        ElseIf btn Is Me.cmdNaviSetting Then
            frm = New FrmNaviSetting
        Else
            frm = New FrmNaviSelectData
        End If

        If _NaviForm IsNot Nothing Then
            _NaviForm.Dispose()
        End If
        _NaviForm = frm
        frm.Tag = btn
        frm.TopLevel = False
        frm.FormBorderStyle = FormBorderStyle.None
        frm.Dock = DockStyle.Fill
        Me.pnlNavi.Controls.Add(frm)
        frm.Show()

        For Each navi As Button In New Button() {Me.cmdNaviLayout, Me.cmdNaviSetting, Me.cmdNaviSelectData}
            navi.BackgroundImage = If(navi Is btn, My.Resources.Resources.tab_act, My.Resources.Resources.tab_def)
        Next
        Me.EnabledNaviButton(btn, True)
    End Sub

End Class
