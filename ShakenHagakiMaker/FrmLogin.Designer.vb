<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmLogin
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
        Me.lblMailAddress = New LibControl.CsLabel()
        Me.txtMailAddress = New LibControl.CsTextBox()
        Me.lblPassword = New LibControl.CsLabel()
        Me.txtPassword = New LibControl.CsTextBox()
        Me.cmdLogin = New LibControl.CsButton()
        Me.cmdCancel = New LibControl.CsButton()
        Me.SuspendLayout()
        '
        'lblMailAddress
        '
        Me.lblMailAddress.Location = New System.Drawing.Point(20, 23)
        Me.lblMailAddress.Name = "lblMailAddress"
        Me.lblMailAddress.Size = New System.Drawing.Size(100, 20)
        Me.lblMailAddress.Text = "メールアドレス"
        '
        'txtMailAddress
        '
        Me.txtMailAddress.IsEnterToNextControl = True
        Me.txtMailAddress.Location = New System.Drawing.Point(125, 20)
        Me.txtMailAddress.MaxByteLength = 100
        Me.txtMailAddress.Name = "txtMailAddress"
        Me.txtMailAddress.Size = New System.Drawing.Size(240, 19)
        Me.txtMailAddress.TabIndex = 0
        '
        'lblPassword
        '
        Me.lblPassword.Location = New System.Drawing.Point(20, 53)
        Me.lblPassword.Name = "lblPassword"
        Me.lblPassword.Size = New System.Drawing.Size(100, 20)
        Me.lblPassword.Text = "パスワード"
        '
        'txtPassword
        '
        Me.txtPassword.IsEnterToNextControl = True
        Me.txtPassword.Location = New System.Drawing.Point(125, 50)
        Me.txtPassword.MaxByteLength = 50
        Me.txtPassword.Name = "txtPassword"
        Me.txtPassword.PasswordChar = "*"c
        Me.txtPassword.Size = New System.Drawing.Size(240, 19)
        Me.txtPassword.TabIndex = 1
        '
        'cmdLogin
        '
        Me.cmdLogin.BackgroundImage = My.Resources.Resources.btn_orange
        Me.cmdLogin.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.cmdLogin.Location = New System.Drawing.Point(205, 85)
        Me.cmdLogin.Name = "cmdLogin"
        Me.cmdLogin.Size = New System.Drawing.Size(80, 30)
        Me.cmdLogin.TabIndex = 2
        Me.cmdLogin.Text = "ログイン"
        '
        'cmdCancel
        '
        Me.cmdCancel.BackgroundImage = My.Resources.Resources.btn_white
        Me.cmdCancel.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.cmdCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdCancel.Location = New System.Drawing.Point(290, 85)
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.Size = New System.Drawing.Size(75, 30)
        Me.cmdCancel.TabIndex = 3
        Me.cmdCancel.Text = "キャンセル"
        '
        'FrmLogin
        '
        Me.AcceptButton = Me.cmdLogin
        Me.CancelButton = Me.cmdCancel
        Me.ClientSize = New System.Drawing.Size(385, 130)
        Me.Controls.Add(Me.lblMailAddress)
        Me.Controls.Add(Me.txtMailAddress)
        Me.Controls.Add(Me.lblPassword)
        Me.Controls.Add(Me.txtPassword)
        Me.Controls.Add(Me.cmdLogin)
        Me.Controls.Add(Me.cmdCancel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmLogin"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "ログイン"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lblMailAddress As LibControl.CsLabel
    Friend WithEvents txtMailAddress As LibControl.CsTextBox
    Friend WithEvents lblPassword As LibControl.CsLabel
    Friend WithEvents txtPassword As LibControl.CsTextBox
    Friend WithEvents cmdLogin As LibControl.CsButton
    Friend WithEvents cmdCancel As LibControl.CsButton
End Class
