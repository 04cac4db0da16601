<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmMenu
    Inherits LibControl.CsForm

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.pnlMenu = New System.Windows.Forms.Panel()
        Me.cmdNaviLayout = New LibControl.CsButton()
        Me.cmdNaviSetting = New LibControl.CsButton()
        Me.cmdNaviSelectData = New LibControl.CsButton()
        Me.cmdImportExport = New LibControl.CsButton()
        Me.pnlNavi = New System.Windows.Forms.Panel()
        Me.pnlMenu.SuspendLayout()
        Me.SuspendLayout()
        '
        'pnlMenu
        '
        Me.pnlMenu.BackgroundImage = My.Resources.Resources.background
        Me.pnlMenu.Controls.Add(Me.cmdNaviLayout)
        Me.pnlMenu.Controls.Add(Me.cmdNaviSetting)
        Me.pnlMenu.Controls.Add(Me.cmdNaviSelectData)
        Me.pnlMenu.Controls.Add(Me.cmdImportExport)
        Me.pnlMenu.Dock = System.Windows.Forms.DockStyle.Left
        Me.pnlMenu.Name = "pnlMenu"
        Me.pnlMenu.Size = New System.Drawing.Size(170, 610)
        '
        'cmdNaviLayout
        '
        Me.cmdNaviLayout.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.cmdNaviLayout.Location = New System.Drawing.Point(10, 20)
        Me.cmdNaviLayout.Name = "cmdNaviLayout"
        Me.cmdNaviLayout.Size = New System.Drawing.Size(150, 40)
        Me.cmdNaviLayout.TabIndex = 0
        Me.cmdNaviLayout.Text = "１．レイアウト選択"
        '
        'cmdNaviSetting
        '
        Me.cmdNaviSetting.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.cmdNaviSetting.Location = New System.Drawing.Point(10, 70)
        Me.cmdNaviSetting.Name = "cmdNaviSetting"
        Me.cmdNaviSetting.Size = New System.Drawing.Size(150, 40)
        Me.cmdNaviSetting.TabIndex = 1
        Me.cmdNaviSetting.Text = "２．内容面の設定"
        '
        'cmdNaviSelectData
        '
        Me.cmdNaviSelectData.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.cmdNaviSelectData.Location = New System.Drawing.Point(10, 120)
        Me.cmdNaviSelectData.Name = "cmdNaviSelectData"
        Me.cmdNaviSelectData.Size = New System.Drawing.Size(150, 40)
        Me.cmdNaviSelectData.TabIndex = 2
        Me.cmdNaviSelectData.Text = "３．データ選択・印刷"
        '
        'cmdImportExport
        '
        Me.cmdImportExport.BackgroundImage = My.Resources.Resources.btn_white
        Me.cmdImportExport.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.cmdImportExport.Location = New System.Drawing.Point(10, 200)
        Me.cmdImportExport.Name = "cmdImportExport"
        Me.cmdImportExport.Size = New System.Drawing.Size(150, 40)
        Me.cmdImportExport.TabIndex = 3
        Me.cmdImportExport.Text = "設定のインポート／エクスポート"
        '
        'pnlNavi
        '
        Me.pnlNavi.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlNavi.Name = "pnlNavi"
        '
        'FrmMenu
        '
        Me.ClientSize = New System.Drawing.Size(1170, 610)
        Me.Controls.Add(Me.pnlNavi)
        Me.Controls.Add(Me.pnlMenu)
        Me.Icon = My.Resources.Resources.AppShortCut
        Me.Name = "FrmMenu"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "車検ハガキメーカー"
        Me.pnlMenu.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents pnlMenu As System.Windows.Forms.Panel
    Friend WithEvents cmdNaviLayout As LibControl.CsButton
    Friend WithEvents cmdNaviSetting As LibControl.CsButton
    Friend WithEvents cmdNaviSelectData As LibControl.CsButton
    Friend WithEvents cmdImportExport As LibControl.CsButton
    Friend WithEvents pnlNavi As System.Windows.Forms.Panel
End Class
