Imports System.IO
Imports LibCommon.Constant
Imports ShakenHagakiMaker
Imports Xunit

''' <summary>
''' xUnit builds a new instance for each test, so ProgramStart.Run is called before every test.
''' </summary>
Public Class ProgramTests
    Public Sub New()
        ProgramStart.Run()
    End Sub

    <Fact>
    Public Sub LoginRefusesEmptyFields()
        Using frm As New FrmLogin
            ' The form is shown first because Button.PerformClick raises Click only when the
            ' button can be selected, which requires it to be visible.
            frm.Show()
            frm.txtMailAddress.Text = String.Empty
            frm.txtPassword.Text = String.Empty
            ' With both fields empty, only the mail-address message appears. The password message
            ' comes only after the mail address is filled in.
            Assert.Equal({"メールアドレスを入力して下さい。"}, Dialogs.Answer(Sub() frm.cmdLogin.PerformClick()))
            frm.txtMailAddress.Text = "user@example.jp"
            Assert.Equal({"パスワードを入力して下さい。"}, Dialogs.Answer(Sub() frm.cmdLogin.PerformClick()))
            ' After either refusal the form has not ended with OK.
            Assert.NotEqual(DialogResult.OK, frm.DialogResult)
        End Using
    End Sub

    <Fact>
    Public Sub LoginKeepsTheCustomerAndRemembersThePasswordEncrypted()
        Using frm As New FrmLogin
            frm.Show()
            frm.txtMailAddress.Text = "user@example.jp"
            frm.txtPassword.Text = "pass-1234"
            ' A complete login raises no dialog and ends with OK, after which the user singleton
            ' must hold a customer.
            Assert.Empty(Dialogs.Answer(Sub() frm.cmdLogin.PerformClick()))
            Assert.Equal(DialogResult.OK, frm.DialogResult)
        End Using
        Assert.NotNull(Setting.User.Instance.Customer)

        ' UserLogin.xml sits in the parent folder of UserAppDataPath. It must hold the mail
        ' address as plain text but not the password as typed.
        Dim xml As String = File.ReadAllText(Path.Combine(Path.GetDirectoryName(Application.UserAppDataPath), "UserLogin.xml"))
        Assert.Contains("user@example.jp", xml)
        Assert.DoesNotContain("pass-1234", xml)

        ' After reloading from the file, a new login form must fill the password box with the
        ' original text again.
        Setting.UserLogin.Load()
        Using frm As New FrmLogin
            frm.Show()
            Assert.Equal("user@example.jp", frm.txtMailAddress.Text)
            Assert.Equal("pass-1234", frm.txtPassword.Text)
        End Using
    End Sub

    <Fact>
    Public Sub MenuLeadsFromLayoutThroughSettingsToData()
        ' With ReportSetting cleared, the menu is expected to open on the layout step.
        Setting.User.Instance.ReportSetting = Nothing
        Using menu As New FrmMenu(False, False)
            menu.Show()
            Dim layoutStep As FrmNaviLayout = Assert.IsType(Of FrmNaviLayout)(menu.pnlNavi.Controls(0))
            layoutStep.lstHagakiKbn.SelectedItem = HagakiKbnType.Tenken
            layoutStep.lstDirectionKbn.SelectedItem = DirectionType.TsujoYoko
            layoutStep.cmdNext.PerformClick()

            Dim settingStep As FrmNaviSetting = Assert.IsType(Of FrmNaviSetting)(menu.pnlNavi.Controls(0))
            Assert.True(menu.cmdNaviSetting.Enabled)
            ' Next on the settings step with its defaults must raise no dialog, move to the data
            ' step and enable its menu button.
            Assert.Empty(Dialogs.Answer(Sub() settingStep.cmdNext.PerformClick()))
            Assert.IsType(Of FrmNaviSelectData)(menu.pnlNavi.Controls(0))
            Assert.True(menu.cmdNaviSelectData.Enabled)

            ' Going back to the layout step must keep the kind chosen earlier. Assert.Same
            ' requires the very same shared instance.
            menu.cmdNaviLayout.PerformClick()
            layoutStep = Assert.IsType(Of FrmNaviLayout)(menu.pnlNavi.Controls(0))
            Assert.Same(HagakiKbnType.Tenken, layoutStep.lstHagakiKbn.SelectedItem)
        End Using
    End Sub

    <Fact>
    Public Sub LayoutComesBackFromUserXml()
        ' Save, clear the instance and Load, so the layout really comes from User.xml. Assert.Same
        ' then shows that loading maps back to the shared constant objects.
        Setting.User.Instance.Layout = New LibCommon.HagakiDesign.LayoutItem With {.HagakiKbn = HagakiKbnType.DM, .DirectionKbn = DirectionType.AcchakuTate}
        Setting.User.Save()
        Setting.User.Instance = Nothing
        Setting.User.Load()
        Assert.Same(HagakiKbnType.DM, Setting.User.Instance.Layout.HagakiKbn)
        Assert.Same(DirectionType.AcchakuTate, Setting.User.Instance.Layout.DirectionKbn)
    End Sub
End Class
