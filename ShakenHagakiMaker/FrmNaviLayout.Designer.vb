<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmNaviLayout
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
        Me.grpHagakiKbn = New System.Windows.Forms.GroupBox()
        Me.lstHagakiKbn = New LibControl.CsListBox()
        Me.grpDirectionKbn = New System.Windows.Forms.GroupBox()
        Me.lstDirectionKbn = New LibControl.CsListBox()
        Me.cmdNext = New LibControl.CsButton()
        Me.grpHagakiKbn.SuspendLayout()
        Me.grpDirectionKbn.SuspendLayout()
        Me.SuspendLayout()
        '
        'grpHagakiKbn
        '
        Me.grpHagakiKbn.Controls.Add(Me.lstHagakiKbn)
        Me.grpHagakiKbn.Location = New System.Drawing.Point(30, 30)
        Me.grpHagakiKbn.Name = "grpHagakiKbn"
        Me.grpHagakiKbn.Size = New System.Drawing.Size(260, 160)
        Me.grpHagakiKbn.Text = "ハガキの種類"
        '
        'lstHagakiKbn
        '
        Me.lstHagakiKbn.Location = New System.Drawing.Point(15, 25)
        Me.lstHagakiKbn.Name = "lstHagakiKbn"
        Me.lstHagakiKbn.Size = New System.Drawing.Size(230, 120)
        Me.lstHagakiKbn.TabIndex = 0
        '
        'grpDirectionKbn
        '
        Me.grpDirectionKbn.Controls.Add(Me.lstDirectionKbn)
        Me.grpDirectionKbn.Location = New System.Drawing.Point(320, 30)
        Me.grpDirectionKbn.Name = "grpDirectionKbn"
        Me.grpDirectionKbn.Size = New System.Drawing.Size(260, 160)
        Me.grpDirectionKbn.Text = "ハガキの向き"
        '
        'lstDirectionKbn
        '
        Me.lstDirectionKbn.Location = New System.Drawing.Point(15, 25)
        Me.lstDirectionKbn.Name = "lstDirectionKbn"
        Me.lstDirectionKbn.Size = New System.Drawing.Size(230, 120)
        Me.lstDirectionKbn.TabIndex = 1
        '
        'cmdNext
        '
        Me.cmdNext.BackgroundImage = My.Resources.Resources.btn_orange
        Me.cmdNext.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.cmdNext.Image = My.Resources.Resources.tonext
        Me.cmdNext.Location = New System.Drawing.Point(510, 210)
        Me.cmdNext.Name = "cmdNext"
        Me.cmdNext.Size = New System.Drawing.Size(70, 30)
        Me.cmdNext.TabIndex = 2
        Me.cmdNext.Text = "次へ"
        Me.cmdNext.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        '
        'FrmNaviLayout
        '
        Me.ClientSize = New System.Drawing.Size(996, 602)
        Me.Controls.Add(Me.grpHagakiKbn)
        Me.Controls.Add(Me.grpDirectionKbn)
        Me.Controls.Add(Me.cmdNext)
        Me.Name = "FrmNaviLayout"
        Me.Text = "レイアウト選択"
        Me.grpHagakiKbn.ResumeLayout(False)
        Me.grpDirectionKbn.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents grpHagakiKbn As System.Windows.Forms.GroupBox
    Friend WithEvents lstHagakiKbn As LibControl.CsListBox
    Friend WithEvents grpDirectionKbn As System.Windows.Forms.GroupBox
    Friend WithEvents lstDirectionKbn As LibControl.CsListBox
    Friend WithEvents cmdNext As LibControl.CsButton
End Class
