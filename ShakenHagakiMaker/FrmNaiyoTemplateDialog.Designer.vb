<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FrmNaiyoTemplateDialog
    Inherits LibControl.CsForm

    'Form はコンポーネント一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.cmdClose = New LibControl.CsButton
        Me.ilTemplate = New System.Windows.Forms.ImageList(Me.components)
        Me.lvTemplate = New System.Windows.Forms.ListView
        Me.btnSelect = New LibControl.CsButton
        Me.CsLabel1 = New LibControl.CsLabel
        Me.CsLabel2 = New LibControl.CsLabel
        Me.SuspendLayout()
        '
        'cmdClose
        '
        Me.cmdClose.BackColor = System.Drawing.SystemColors.Control
        Me.cmdClose.BackgroundImage = My.Resources.Resources.btn_white
        Me.cmdClose.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.cmdClose.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.cmdClose.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmdClose.Location = New System.Drawing.Point(885, 632)
        Me.cmdClose.Name = "cmdClose"
        Me.cmdClose.Size = New System.Drawing.Size(67, 30)
        Me.cmdClose.TabIndex = 3
        Me.cmdClose.TabStop = False
        Me.cmdClose.Text = "閉じる"
        Me.cmdClose.UseVisualStyleBackColor = False
        '
        'ilTemplate
        '
        Me.ilTemplate.ColorDepth = System.Windows.Forms.ColorDepth.Depth8Bit
        Me.ilTemplate.ImageSize = New System.Drawing.Size(16, 16)
        Me.ilTemplate.TransparentColor = System.Drawing.Color.Transparent
        '
        'lvTemplate
        '
        Me.lvTemplate.BackColor = System.Drawing.Color.Cornsilk
        Me.lvTemplate.Location = New System.Drawing.Point(12, 12)
        Me.lvTemplate.MultiSelect = False
        Me.lvTemplate.Name = "lvTemplate"
        Me.lvTemplate.Size = New System.Drawing.Size(940, 606)
        Me.lvTemplate.TabIndex = 0
        Me.lvTemplate.UseCompatibleStateImageBehavior = False
        '
        'btnSelect
        '
        Me.btnSelect.BackgroundImage = My.Resources.Resources.btn_orange
        Me.btnSelect.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnSelect.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnSelect.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnSelect.ForeColor = System.Drawing.Color.White
        Me.btnSelect.Location = New System.Drawing.Point(812, 632)
        Me.btnSelect.Name = "btnSelect"
        Me.btnSelect.Size = New System.Drawing.Size(67, 30)
        Me.btnSelect.TabIndex = 2
        Me.btnSelect.TabStop = False
        Me.btnSelect.Text = "選択"
        Me.btnSelect.UseVisualStyleBackColor = False
        '
        'CsLabel1
        '
        Me.CsLabel1.AutoSize = True
        Me.CsLabel1.BackColor = System.Drawing.Color.Transparent
        Me.CsLabel1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CsLabel1.Location = New System.Drawing.Point(10, 630)
        Me.CsLabel1.Name = "CsLabel1"
        Me.CsLabel1.Size = New System.Drawing.Size(281, 12)
        Me.CsLabel1.TabIndex = 1
        Me.CsLabel1.Text = "※使用したいテンプレート画像を選択して下さい。"
        '
        'CsLabel2
        '
        Me.CsLabel2.AutoSize = True
        Me.CsLabel2.BackColor = System.Drawing.Color.Transparent
        Me.CsLabel2.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CsLabel2.Location = New System.Drawing.Point(10, 650)
        Me.CsLabel2.Name = "CsLabel2"
        Me.CsLabel2.Size = New System.Drawing.Size(317, 12)
        Me.CsLabel2.TabIndex = 4
        Me.CsLabel2.Text = "※画像をダブルクリックすると拡大画像が表示されます。"
        '
        'FrmNaiyoTemplateDialog
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.BackgroundImage = My.Resources.Resources.background
        Me.ClientSize = New System.Drawing.Size(964, 674)
        Me.Controls.Add(Me.CsLabel2)
        Me.Controls.Add(Me.CsLabel1)
        Me.Controls.Add(Me.btnSelect)
        Me.Controls.Add(Me.lvTemplate)
        Me.Controls.Add(Me.cmdClose)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.Name = "FrmNaiyoTemplateDialog"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "デザインテンプレートの選択"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents cmdClose As LibControl.CsButton
    Friend WithEvents ilTemplate As System.Windows.Forms.ImageList
    Friend WithEvents lvTemplate As System.Windows.Forms.ListView
    Friend WithEvents btnSelect As LibControl.CsButton
    Friend WithEvents CsLabel1 As LibControl.CsLabel
    Friend WithEvents CsLabel2 As LibControl.CsLabel
End Class
