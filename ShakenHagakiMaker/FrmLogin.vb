Option Explicit On
Option Strict On

Imports LibCommon

''' <summary>
''' ログイン画面: the remembered mail address and password come back filled; a sign-in through
''' the web service keeps the customer in Setting.User and remembers the login.
''' </summary>
Public Class FrmLogin

    ''' <summary>Handed on to FrmMenu by Main.</summary>
    Public ReadOnly Property IsJump As Boolean

    Private Sub FrmLogin_Load(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Load
        Me.txtMailAddress.Text = Setting.UserLogin.Instance.LoginMailAddress
        Me.txtPassword.Text = Setting.UserLogin.Instance.LoginPasswordCryptography
    End Sub

    Private Sub cmdLogin_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdLogin.Click
        ' 入力チェック
        If Me.txtMailAddress.Text.Trim = String.Empty Then
            MsgBox.ShowExclamation(MsgText.Default.ErrInput, "メールアドレス")
            Me.txtMailAddress.Focus()
            Exit Sub
        End If
        If Me.txtPassword.Text = String.Empty Then
            MsgBox.ShowExclamation(MsgText.Default.ErrInput, "パスワード")
            Me.txtPassword.Focus()
            Exit Sub
        End If

        ' ログイン
        Dim customer As New WebService.Customer
        customer.Url = My.Settings.HansokuDmMaker_WsCustomer_Customer
        If Not customer.Login(Me.txtMailAddress.Text.Trim, Me.txtPassword.Text) Then
            MsgBox.ShowExclamation(MsgText.Default.ErrLoginPass)
            Exit Sub
        End If
        Setting.User.Instance.Customer = customer

        ' ログイン情報を記憶
        Setting.UserLogin.Instance.LoginMailAddress = Me.txtMailAddress.Text.Trim
        Setting.UserLogin.Instance.LoginPasswordCryptography = Me.txtPassword.Text
        Setting.UserLogin.Save()

        Me.DialogResult = DialogResult.OK
    End Sub

    Private Sub cmdCancel_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdCancel.Click
        Me.DialogResult = DialogResult.Cancel
    End Sub

End Class
