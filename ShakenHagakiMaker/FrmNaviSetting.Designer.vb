Partial Class FrmNaviSetting
    Inherits LibControl.CsForm

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmNaviSetting))
        Me.TabControl1 = New Resco.Controls.CommonControls.TabControl
        Me.tpBasic = New Resco.Controls.CommonControls.TabPage
        Me.FlowLayoutPanel3 = New System.Windows.Forms.FlowLayoutPanel
        Me.Panel5 = New System.Windows.Forms.Panel
        Me.txtUsrTel = New LibControl.CsTextBox
        Me.CsLabel6 = New LibControl.CsLabel
        Me.txtUsrAddr2 = New LibControl.CsTextBox
        Me.CsLabel5 = New LibControl.CsLabel
        Me.CsLabel7 = New LibControl.CsLabel
        Me.txtUsrAddr1 = New LibControl.CsTextBox
        Me.txtUsrFax = New LibControl.CsTextBox
        Me.CsLabel4 = New LibControl.CsLabel
        Me.txtUsrYubin = New LibControl.CsTextBox
        Me.CsLabel3 = New LibControl.CsLabel
        Me.txtUsrNm2 = New LibControl.CsTextBox
        Me.CsLabel2 = New LibControl.CsLabel
        Me.txtUsrNm1 = New LibControl.CsTextBox
        Me.CsLabel1 = New LibControl.CsLabel
        Me.tpPrint1 = New Resco.Controls.CommonControls.TabPage
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.rdoJishaImage = New LibControl.CsRadioButton
        Me.pnlJishaImage = New System.Windows.Forms.Panel
        Me.txtImageJishaPath = New LibControl.CsTextBox
        Me.CsLabel21 = New LibControl.CsLabel
        Me.cboImageJishaZoomKbn = New LibControl.CsComboBox
        Me.cmdImageJisha = New LibControl.CsButton
        Me.pnlJishaText = New System.Windows.Forms.Panel
        Me.cboAtenaAnnaiStrAlignKbn = New LibControl.CsComboBox
        Me.txtAtenaAnnaiStr = New LibControl.CsTextBox
        Me.CsLabel10 = New LibControl.CsLabel
        Me.CsLabel34 = New LibControl.CsLabel
        Me.rdoJishaText = New LibControl.CsRadioButton
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.CsLabel19 = New LibControl.CsLabel
        Me.txtPostStr = New LibControl.CsTextBox
        Me.cboKitteWaku = New System.Windows.Forms.ComboBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.chkPrintBusho = New LibControl.CsCheckBox
        Me.chkPrintYakushoku = New LibControl.CsCheckBox
        Me.tpPrint2 = New Resco.Controls.CommonControls.TabPage
        Me.GroupBox8 = New System.Windows.Forms.GroupBox
        Me.rdoDateDispWareki = New LibControl.CsRadioButton
        Me.rdoDateDispSeireki = New LibControl.CsRadioButton
        Me.GroupBox5 = New System.Windows.Forms.GroupBox
        Me.cboImageNaiyoDmZoomKbn = New LibControl.CsComboBox
        Me.txtImageNaiyoDmPath = New LibControl.CsTextBox
        Me.CsLabel31 = New LibControl.CsLabel
        Me.cmdImageNaiyoDM = New LibControl.CsButton
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.cmdImageSecret = New LibControl.CsButton
        Me.txtImageSecretPath = New LibControl.CsTextBox
        Me.CsLabel22 = New LibControl.CsLabel
        Me.cboImageSecretZoomKbn = New LibControl.CsComboBox
        Me.tpPrint3 = New Resco.Controls.CommonControls.TabPage
        Me.GroupBox7 = New System.Windows.Forms.GroupBox
        Me.txtNaiyoTemplateName = New LibControl.CsTextBox
        Me.picNaiyoTemplate = New System.Windows.Forms.PictureBox
        Me.btnNaiyoTemplate = New LibControl.CsButton
        Me.CsLabel20 = New LibControl.CsLabel
        Me.GroupBox6 = New System.Windows.Forms.GroupBox
        Me.CsLabel15 = New LibControl.CsLabel
        Me.pnlMsgDisp = New System.Windows.Forms.Panel
        Me.rdoImageNaiyoMsgLeft = New LibControl.CsRadioButton
        Me.rdoImageNaiyoMsgRight = New LibControl.CsRadioButton
        Me.cboImageNaiyoMsgZoomKbn = New LibControl.CsComboBox
        Me.txtImageNaiyoMsgPath = New LibControl.CsTextBox
        Me.CsLabel17 = New LibControl.CsLabel
        Me.cmdImageNaiyoMsg = New LibControl.CsButton
        Me.txtBottomMsg = New LibControl.CsTextBox
        Me.CsLabel16 = New LibControl.CsLabel
        Me.txtTenkenTitle = New LibControl.CsTextBox
        Me.CsLabel14 = New LibControl.CsLabel
        Me.txtMsgNaiyo = New LibControl.CsTextBox
        Me.txtMsgTitle = New LibControl.CsTextBox
        Me.txtMsgNm = New LibControl.CsTextBox
        Me.CsLabel13 = New LibControl.CsLabel
        Me.CsLabel12 = New LibControl.CsLabel
        Me.CsLabel11 = New LibControl.CsLabel
        Me.cmdMsgDelete = New LibControl.CsButton
        Me.cmdMsgCopyEntry = New LibControl.CsButton
        Me.cmdMsgEntry = New LibControl.CsButton
        Me.lstMsgNm = New LibControl.CsListBox
        Me.CsLabel9 = New LibControl.CsLabel
        Me.CsLabel8 = New LibControl.CsLabel
        Me.cmdCustom = New LibControl.CsButton
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.cmdNext = New LibControl.CsButton
        Me.cmdTestPrint = New LibControl.CsButton
        Me.Label34 = New System.Windows.Forms.Label
        Me.ilNaiyoTemplate = New System.Windows.Forms.ImageList(Me.components)
        Me.FlowLayoutPanel1 = New System.Windows.Forms.FlowLayoutPanel
        CType(Me.TabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tpBasic.SuspendLayout()
        Me.FlowLayoutPanel3.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.tpPrint1.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.pnlJishaImage.SuspendLayout()
        Me.pnlJishaText.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.tpPrint2.SuspendLayout()
        Me.GroupBox8.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.tpPrint3.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        CType(Me.picNaiyoTemplate, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox6.SuspendLayout()
        Me.pnlMsgDisp.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.FlowLayoutPanel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'TabControl1
        '
        Me.TabControl1.EnableTouchScrolling = False
        Me.TabControl1.ItemsAlignment = Resco.Controls.CommonControls.Alignment.Top
        Me.TabControl1.Location = New System.Drawing.Point(20, 60)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectBeforeScrolling = True
        Me.TabControl1.SelectedIndex = 2
        Me.TabControl1.Size = New System.Drawing.Size(947, 534)
        Me.TabControl1.TabIndex = 1
        Me.TabControl1.TabPages.Add(Me.tpBasic)
        Me.TabControl1.TabPages.Add(Me.tpPrint1)
        Me.TabControl1.TabPages.Add(Me.tpPrint2)
        Me.TabControl1.TabPages.Add(Me.tpPrint3)
        Me.TabControl1.Text = "TabControl3"
        Me.TabControl1.ToolbarSize = New System.Drawing.Size(947, 25)
        Me.TabControl1.TouchSensitivity = Resco.Controls.CommonControls.TouchSensitivity.Default
        '
        'tpBasic
        '
        Me.tpBasic.BackColor = System.Drawing.Color.FloralWhite
        Me.tpBasic.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tpBasic.Controls.Add(Me.FlowLayoutPanel3)
        Me.tpBasic.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tpBasic.Location = New System.Drawing.Point(0, 0)
        Me.tpBasic.Name = "tpBasic"
        Me.tpBasic.Size = New System.Drawing.Size(947, 509)
        Me.tpBasic.TabIndex = 0
        Me.tpBasic.TabItem.AutoTransparent = False
        Me.tpBasic.TabItem.CustomSize = New System.Drawing.Size(130, 25)
        Me.tpBasic.TabItem.Enabled = True
        Me.tpBasic.TabItem.FocusedFont = New System.Drawing.Font("Arial", 10.0!)
        Me.tpBasic.TabItem.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.tpBasic.TabItem.ImageDefault = Global.ShakenHagakiMaker.My.Resources.Resources.tab_def
        Me.tpBasic.TabItem.ImagePressed = Global.ShakenHagakiMaker.My.Resources.Resources.tab_act
        Me.tpBasic.TabItem.ItemSizeType = Resco.Controls.CommonControls.ToolbarItemSizeType.Custom
        Me.tpBasic.TabItem.Name = ""
        Me.tpBasic.TabItem.StretchImage = True
        Me.tpBasic.TabItem.Text = "基本情報"
        Me.tpBasic.TabItem.Visible = True
        '
        'FlowLayoutPanel3
        '
        Me.FlowLayoutPanel3.Controls.Add(Me.Panel5)
        Me.FlowLayoutPanel3.Location = New System.Drawing.Point(3, 3)
        Me.FlowLayoutPanel3.Name = "FlowLayoutPanel3"
        Me.FlowLayoutPanel3.Size = New System.Drawing.Size(938, 441)
        Me.FlowLayoutPanel3.TabIndex = 0
        '
        'Panel5
        '
        Me.Panel5.Controls.Add(Me.txtUsrTel)
        Me.Panel5.Controls.Add(Me.CsLabel6)
        Me.Panel5.Controls.Add(Me.txtUsrAddr2)
        Me.Panel5.Controls.Add(Me.CsLabel5)
        Me.Panel5.Controls.Add(Me.CsLabel7)
        Me.Panel5.Controls.Add(Me.txtUsrAddr1)
        Me.Panel5.Controls.Add(Me.txtUsrFax)
        Me.Panel5.Controls.Add(Me.CsLabel4)
        Me.Panel5.Controls.Add(Me.txtUsrYubin)
        Me.Panel5.Controls.Add(Me.CsLabel3)
        Me.Panel5.Controls.Add(Me.txtUsrNm2)
        Me.Panel5.Controls.Add(Me.CsLabel2)
        Me.Panel5.Controls.Add(Me.txtUsrNm1)
        Me.Panel5.Controls.Add(Me.CsLabel1)
        Me.Panel5.Location = New System.Drawing.Point(0, 0)
        Me.Panel5.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(935, 180)
        Me.Panel5.TabIndex = 0
        '
        'txtUsrTel
        '
        Me.txtUsrTel.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtUsrTel.IsEnterToNextControl = True
        Me.txtUsrTel.Location = New System.Drawing.Point(103, 152)
        Me.txtUsrTel.MaxByteLength = 15
        Me.txtUsrTel.Name = "txtUsrTel"
        Me.txtUsrTel.Size = New System.Drawing.Size(142, 22)
        Me.txtUsrTel.TabIndex = 11
        Me.txtUsrTel.Text = "123456789012345**"
        '
        'CsLabel6
        '
        Me.CsLabel6.AutoSize = True
        Me.CsLabel6.Location = New System.Drawing.Point(10, 155)
        Me.CsLabel6.Name = "CsLabel6"
        Me.CsLabel6.Size = New System.Drawing.Size(47, 15)
        Me.CsLabel6.TabIndex = 10
        Me.CsLabel6.Text = "TEL："
        '
        'txtUsrAddr2
        '
        Me.txtUsrAddr2.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtUsrAddr2.IsEnterToNextControl = True
        Me.txtUsrAddr2.Location = New System.Drawing.Point(103, 124)
        Me.txtUsrAddr2.MaxByteLength = 40
        Me.txtUsrAddr2.Name = "txtUsrAddr2"
        Me.txtUsrAddr2.Size = New System.Drawing.Size(342, 22)
        Me.txtUsrAddr2.TabIndex = 9
        '
        'CsLabel5
        '
        Me.CsLabel5.AutoSize = True
        Me.CsLabel5.Location = New System.Drawing.Point(10, 127)
        Me.CsLabel5.Name = "CsLabel5"
        Me.CsLabel5.Size = New System.Drawing.Size(63, 15)
        Me.CsLabel5.TabIndex = 8
        Me.CsLabel5.Text = "住所２:"
        '
        'CsLabel7
        '
        Me.CsLabel7.AutoSize = True
        Me.CsLabel7.Location = New System.Drawing.Point(269, 155)
        Me.CsLabel7.Name = "CsLabel7"
        Me.CsLabel7.Size = New System.Drawing.Size(47, 15)
        Me.CsLabel7.TabIndex = 12
        Me.CsLabel7.Text = "FAX："
        '
        'txtUsrAddr1
        '
        Me.txtUsrAddr1.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtUsrAddr1.IsEnterToNextControl = True
        Me.txtUsrAddr1.Location = New System.Drawing.Point(103, 96)
        Me.txtUsrAddr1.MaxByteLength = 40
        Me.txtUsrAddr1.Name = "txtUsrAddr1"
        Me.txtUsrAddr1.Size = New System.Drawing.Size(342, 22)
        Me.txtUsrAddr1.TabIndex = 7
        '
        'txtUsrFax
        '
        Me.txtUsrFax.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtUsrFax.IsEnterToNextControl = True
        Me.txtUsrFax.Location = New System.Drawing.Point(322, 152)
        Me.txtUsrFax.MaxByteLength = 15
        Me.txtUsrFax.Name = "txtUsrFax"
        Me.txtUsrFax.Size = New System.Drawing.Size(142, 22)
        Me.txtUsrFax.TabIndex = 13
        '
        'CsLabel4
        '
        Me.CsLabel4.AutoSize = True
        Me.CsLabel4.Location = New System.Drawing.Point(10, 99)
        Me.CsLabel4.Name = "CsLabel4"
        Me.CsLabel4.Size = New System.Drawing.Size(63, 15)
        Me.CsLabel4.TabIndex = 6
        Me.CsLabel4.Text = "住所１:"
        '
        'txtUsrYubin
        '
        Me.txtUsrYubin.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtUsrYubin.IsEnterToNextControl = True
        Me.txtUsrYubin.Location = New System.Drawing.Point(103, 68)
        Me.txtUsrYubin.MaxByteLength = 8
        Me.txtUsrYubin.Name = "txtUsrYubin"
        Me.txtUsrYubin.Size = New System.Drawing.Size(88, 22)
        Me.txtUsrYubin.TabIndex = 5
        Me.txtUsrYubin.Text = "000-0000"
        '
        'CsLabel3
        '
        Me.CsLabel3.AutoSize = True
        Me.CsLabel3.Location = New System.Drawing.Point(10, 71)
        Me.CsLabel3.Name = "CsLabel3"
        Me.CsLabel3.Size = New System.Drawing.Size(87, 15)
        Me.CsLabel3.TabIndex = 4
        Me.CsLabel3.Text = "郵便番号："
        '
        'txtUsrNm2
        '
        Me.txtUsrNm2.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtUsrNm2.IsEnterToNextControl = True
        Me.txtUsrNm2.Location = New System.Drawing.Point(103, 40)
        Me.txtUsrNm2.MaxByteLength = 40
        Me.txtUsrNm2.Name = "txtUsrNm2"
        Me.txtUsrNm2.Size = New System.Drawing.Size(342, 22)
        Me.txtUsrNm2.TabIndex = 3
        '
        'CsLabel2
        '
        Me.CsLabel2.AutoSize = True
        Me.CsLabel2.Location = New System.Drawing.Point(10, 43)
        Me.CsLabel2.Name = "CsLabel2"
        Me.CsLabel2.Size = New System.Drawing.Size(87, 15)
        Me.CsLabel2.TabIndex = 2
        Me.CsLabel2.Text = "自社名２："
        '
        'txtUsrNm1
        '
        Me.txtUsrNm1.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtUsrNm1.IsEnterToNextControl = True
        Me.txtUsrNm1.Location = New System.Drawing.Point(103, 12)
        Me.txtUsrNm1.MaxByteLength = 40
        Me.txtUsrNm1.Name = "txtUsrNm1"
        Me.txtUsrNm1.Size = New System.Drawing.Size(342, 22)
        Me.txtUsrNm1.TabIndex = 1
        Me.txtUsrNm1.Text = "見本県見本市見本町123*６７８９０"
        '
        'CsLabel1
        '
        Me.CsLabel1.AutoSize = True
        Me.CsLabel1.Location = New System.Drawing.Point(10, 15)
        Me.CsLabel1.Name = "CsLabel1"
        Me.CsLabel1.Size = New System.Drawing.Size(87, 15)
        Me.CsLabel1.TabIndex = 0
        Me.CsLabel1.Text = "自社名１："
        '
        'tpPrint1
        '
        Me.tpPrint1.AutoScroll = True
        Me.tpPrint1.BackColor = System.Drawing.Color.FloralWhite
        Me.tpPrint1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tpPrint1.Controls.Add(Me.GroupBox3)
        Me.tpPrint1.Controls.Add(Me.GroupBox1)
        Me.tpPrint1.Controls.Add(Me.GroupBox2)
        Me.tpPrint1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tpPrint1.Location = New System.Drawing.Point(0, 0)
        Me.tpPrint1.Name = "tpPrint1"
        Me.tpPrint1.Size = New System.Drawing.Size(947, 509)
        Me.tpPrint1.TabIndex = 1
        Me.tpPrint1.TabItem.AutoTransparent = False
        Me.tpPrint1.TabItem.CustomSize = New System.Drawing.Size(130, 25)
        Me.tpPrint1.TabItem.Enabled = True
        Me.tpPrint1.TabItem.FocusedFont = New System.Drawing.Font("Arial", 10.0!)
        Me.tpPrint1.TabItem.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.tpPrint1.TabItem.ImageDefault = Global.ShakenHagakiMaker.My.Resources.Resources.tab_def
        Me.tpPrint1.TabItem.ImagePressed = Global.ShakenHagakiMaker.My.Resources.Resources.tab_act
        Me.tpPrint1.TabItem.ItemSizeType = Resco.Controls.CommonControls.ToolbarItemSizeType.Custom
        Me.tpPrint1.TabItem.Name = ""
        Me.tpPrint1.TabItem.StretchImage = True
        Me.tpPrint1.TabItem.Text = "印刷情報１"
        Me.tpPrint1.TabItem.Visible = True
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.rdoJishaImage)
        Me.GroupBox3.Controls.Add(Me.pnlJishaImage)
        Me.GroupBox3.Controls.Add(Me.pnlJishaText)
        Me.GroupBox3.Controls.Add(Me.rdoJishaText)
        Me.GroupBox3.Location = New System.Drawing.Point(16, 182)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(914, 192)
        Me.GroupBox3.TabIndex = 2
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "■自社欄"
        '
        'rdoJishaImage
        '
        Me.rdoJishaImage.AutoSize = True
        Me.rdoJishaImage.IsEnterToNextControl = True
        Me.rdoJishaImage.Location = New System.Drawing.Point(18, 128)
        Me.rdoJishaImage.Name = "rdoJishaImage"
        Me.rdoJishaImage.Size = New System.Drawing.Size(57, 19)
        Me.rdoJishaImage.TabIndex = 2
        Me.rdoJishaImage.TabStop = True
        Me.rdoJishaImage.Text = "画像"
        Me.rdoJishaImage.UseVisualStyleBackColor = True
        '
        'pnlJishaImage
        '
        Me.pnlJishaImage.Controls.Add(Me.txtImageJishaPath)
        Me.pnlJishaImage.Controls.Add(Me.CsLabel21)
        Me.pnlJishaImage.Controls.Add(Me.cboImageJishaZoomKbn)
        Me.pnlJishaImage.Controls.Add(Me.cmdImageJisha)
        Me.pnlJishaImage.Location = New System.Drawing.Point(14, 150)
        Me.pnlJishaImage.Margin = New System.Windows.Forms.Padding(0)
        Me.pnlJishaImage.Name = "pnlJishaImage"
        Me.pnlJishaImage.Size = New System.Drawing.Size(890, 28)
        Me.pnlJishaImage.TabIndex = 3
        '
        'txtImageJishaPath
        '
        Me.txtImageJishaPath.IsEnterToNextControl = True
        Me.txtImageJishaPath.Location = New System.Drawing.Point(157, 3)
        Me.txtImageJishaPath.Name = "txtImageJishaPath"
        Me.txtImageJishaPath.Size = New System.Drawing.Size(466, 22)
        Me.txtImageJishaPath.TabIndex = 2
        '
        'CsLabel21
        '
        Me.CsLabel21.AutoSize = True
        Me.CsLabel21.Location = New System.Drawing.Point(20, 6)
        Me.CsLabel21.Name = "CsLabel21"
        Me.CsLabel21.Size = New System.Drawing.Size(103, 15)
        Me.CsLabel21.TabIndex = 0
        Me.CsLabel21.Text = "自社欄画像："
        '
        'cboImageJishaZoomKbn
        '
        Me.cboImageJishaZoomKbn.FormattingEnabled = True
        Me.cboImageJishaZoomKbn.IsEnterToNextControl = True
        Me.cboImageJishaZoomKbn.Location = New System.Drawing.Point(629, 2)
        Me.cboImageJishaZoomKbn.Name = "cboImageJishaZoomKbn"
        Me.cboImageJishaZoomKbn.Size = New System.Drawing.Size(254, 23)
        Me.cboImageJishaZoomKbn.TabIndex = 3
        '
        'cmdImageJisha
        '
        Me.cmdImageJisha.BackgroundImage = Global.ShakenHagakiMaker.My.Resources.Resources.btn_white
        Me.cmdImageJisha.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.cmdImageJisha.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.cmdImageJisha.Image = CType(resources.GetObject("cmdImageJisha.Image"), System.Drawing.Image)
        Me.cmdImageJisha.Location = New System.Drawing.Point(129, 3)
        Me.cmdImageJisha.Name = "cmdImageJisha"
        Me.cmdImageJisha.Size = New System.Drawing.Size(22, 22)
        Me.cmdImageJisha.TabIndex = 1
        Me.cmdImageJisha.UseVisualStyleBackColor = True
        '
        'pnlJishaText
        '
        Me.pnlJishaText.Controls.Add(Me.cboAtenaAnnaiStrAlignKbn)
        Me.pnlJishaText.Controls.Add(Me.txtAtenaAnnaiStr)
        Me.pnlJishaText.Controls.Add(Me.CsLabel10)
        Me.pnlJishaText.Controls.Add(Me.CsLabel34)
        Me.pnlJishaText.Location = New System.Drawing.Point(14, 46)
        Me.pnlJishaText.Margin = New System.Windows.Forms.Padding(0)
        Me.pnlJishaText.Name = "pnlJishaText"
        Me.pnlJishaText.Size = New System.Drawing.Size(890, 73)
        Me.pnlJishaText.TabIndex = 1
        '
        'cboAtenaAnnaiStrAlignKbn
        '
        Me.cboAtenaAnnaiStrAlignKbn.FormattingEnabled = True
        Me.cboAtenaAnnaiStrAlignKbn.IsEnterToNextControl = True
        Me.cboAtenaAnnaiStrAlignKbn.Location = New System.Drawing.Point(209, 47)
        Me.cboAtenaAnnaiStrAlignKbn.Name = "cboAtenaAnnaiStrAlignKbn"
        Me.cboAtenaAnnaiStrAlignKbn.Size = New System.Drawing.Size(102, 23)
        Me.cboAtenaAnnaiStrAlignKbn.TabIndex = 3
        '
        'txtAtenaAnnaiStr
        '
        Me.txtAtenaAnnaiStr.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtAtenaAnnaiStr.Location = New System.Drawing.Point(209, 3)
        Me.txtAtenaAnnaiStr.MaxByteLength = 60
        Me.txtAtenaAnnaiStr.Multiline = True
        Me.txtAtenaAnnaiStr.Name = "txtAtenaAnnaiStr"
        Me.txtAtenaAnnaiStr.Size = New System.Drawing.Size(488, 38)
        Me.txtAtenaAnnaiStr.TabIndex = 1
        Me.txtAtenaAnnaiStr.Text = "１２３４５６７８９０１２３４５６７８９０１２３４５６７８９０"
        '
        'CsLabel10
        '
        Me.CsLabel10.AutoSize = True
        Me.CsLabel10.Location = New System.Drawing.Point(20, 50)
        Me.CsLabel10.Name = "CsLabel10"
        Me.CsLabel10.Size = New System.Drawing.Size(183, 15)
        Me.CsLabel10.TabIndex = 2
        Me.CsLabel10.Text = "宛名面案内文印刷位置："
        '
        'CsLabel34
        '
        Me.CsLabel34.AutoSize = True
        Me.CsLabel34.Location = New System.Drawing.Point(20, 6)
        Me.CsLabel34.Name = "CsLabel34"
        Me.CsLabel34.Size = New System.Drawing.Size(135, 15)
        Me.CsLabel34.TabIndex = 0
        Me.CsLabel34.Text = "宛名面案内文言："
        '
        'rdoJishaText
        '
        Me.rdoJishaText.AutoSize = True
        Me.rdoJishaText.IsEnterToNextControl = True
        Me.rdoJishaText.Location = New System.Drawing.Point(18, 24)
        Me.rdoJishaText.Name = "rdoJishaText"
        Me.rdoJishaText.Size = New System.Drawing.Size(89, 19)
        Me.rdoJishaText.TabIndex = 0
        Me.rdoJishaText.TabStop = True
        Me.rdoJishaText.Text = "テキスト"
        Me.rdoJishaText.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox1.Controls.Add(Me.CsLabel19)
        Me.GroupBox1.Controls.Add(Me.txtPostStr)
        Me.GroupBox1.Controls.Add(Me.cboKitteWaku)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Location = New System.Drawing.Point(16, 10)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(914, 63)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "■レイアウト"
        '
        'CsLabel19
        '
        Me.CsLabel19.AutoSize = True
        Me.CsLabel19.Location = New System.Drawing.Point(230, 27)
        Me.CsLabel19.Name = "CsLabel19"
        Me.CsLabel19.Size = New System.Drawing.Size(199, 15)
        Me.CsLabel19.TabIndex = 2
        Me.CsLabel19.Text = "郵便はがきを表わす文字："
        '
        'txtPostStr
        '
        Me.txtPostStr.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtPostStr.IsEnterToNextControl = True
        Me.txtPostStr.Location = New System.Drawing.Point(436, 24)
        Me.txtPostStr.MaxByteLength = 20
        Me.txtPostStr.Name = "txtPostStr"
        Me.txtPostStr.Size = New System.Drawing.Size(182, 22)
        Me.txtPostStr.TabIndex = 3
        '
        'cboKitteWaku
        '
        Me.cboKitteWaku.FormattingEnabled = True
        Me.cboKitteWaku.Location = New System.Drawing.Point(92, 23)
        Me.cboKitteWaku.Name = "cboKitteWaku"
        Me.cboKitteWaku.Size = New System.Drawing.Size(102, 23)
        Me.cboKitteWaku.TabIndex = 1
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(15, 27)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(71, 15)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "切手枠："
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.chkPrintBusho)
        Me.GroupBox2.Controls.Add(Me.chkPrintYakushoku)
        Me.GroupBox2.Location = New System.Drawing.Point(16, 85)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(914, 85)
        Me.GroupBox2.TabIndex = 1
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "■宛先"
        '
        'chkPrintBusho
        '
        Me.chkPrintBusho.AutoSize = True
        Me.chkPrintBusho.IsEnterToNextControl = True
        Me.chkPrintBusho.Location = New System.Drawing.Point(18, 24)
        Me.chkPrintBusho.Name = "chkPrintBusho"
        Me.chkPrintBusho.Size = New System.Drawing.Size(266, 19)
        Me.chkPrintBusho.TabIndex = 0
        Me.chkPrintBusho.Text = "部署が入力されていれば印刷する"
        Me.chkPrintBusho.UseVisualStyleBackColor = True
        '
        'chkPrintYakushoku
        '
        Me.chkPrintYakushoku.AutoSize = True
        Me.chkPrintYakushoku.IsEnterToNextControl = True
        Me.chkPrintYakushoku.Location = New System.Drawing.Point(18, 49)
        Me.chkPrintYakushoku.Name = "chkPrintYakushoku"
        Me.chkPrintYakushoku.Size = New System.Drawing.Size(266, 19)
        Me.chkPrintYakushoku.TabIndex = 1
        Me.chkPrintYakushoku.Text = "役職が入力されていれば印刷する"
        Me.chkPrintYakushoku.UseVisualStyleBackColor = True
        '
        'tpPrint2
        '
        Me.tpPrint2.BackColor = System.Drawing.Color.FloralWhite
        Me.tpPrint2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tpPrint2.Controls.Add(Me.FlowLayoutPanel1)
        Me.tpPrint2.Controls.Add(Me.GroupBox4)
        Me.tpPrint2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tpPrint2.Location = New System.Drawing.Point(0, 0)
        Me.tpPrint2.Name = "tpPrint2"
        Me.tpPrint2.Size = New System.Drawing.Size(947, 509)
        Me.tpPrint2.TabIndex = 2
        Me.tpPrint2.TabItem.AutoTransparent = False
        Me.tpPrint2.TabItem.CustomSize = New System.Drawing.Size(130, 25)
        Me.tpPrint2.TabItem.Enabled = True
        Me.tpPrint2.TabItem.FocusedFont = New System.Drawing.Font("Arial", 10.0!)
        Me.tpPrint2.TabItem.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.tpPrint2.TabItem.ImageDefault = Global.ShakenHagakiMaker.My.Resources.Resources.tab_def
        Me.tpPrint2.TabItem.ImagePressed = Global.ShakenHagakiMaker.My.Resources.Resources.tab_act
        Me.tpPrint2.TabItem.ItemSizeType = Resco.Controls.CommonControls.ToolbarItemSizeType.Custom
        Me.tpPrint2.TabItem.Name = ""
        Me.tpPrint2.TabItem.StretchImage = True
        Me.tpPrint2.TabItem.Text = "印刷情報２"
        Me.tpPrint2.TabItem.Visible = True
        '
        'GroupBox8
        '
        Me.GroupBox8.Controls.Add(Me.rdoDateDispWareki)
        Me.GroupBox8.Controls.Add(Me.rdoDateDispSeireki)
        Me.GroupBox8.Location = New System.Drawing.Point(0, 63)
        Me.GroupBox8.Margin = New System.Windows.Forms.Padding(0)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Size = New System.Drawing.Size(914, 63)
        Me.GroupBox8.TabIndex = 2
        Me.GroupBox8.TabStop = False
        Me.GroupBox8.Text = "■日付表示"
        '
        'rdoDateDispWareki
        '
        Me.rdoDateDispWareki.AutoSize = True
        Me.rdoDateDispWareki.IsEnterToNextControl = True
        Me.rdoDateDispWareki.Location = New System.Drawing.Point(16, 27)
        Me.rdoDateDispWareki.Name = "rdoDateDispWareki"
        Me.rdoDateDispWareki.Size = New System.Drawing.Size(57, 19)
        Me.rdoDateDispWareki.TabIndex = 0
        Me.rdoDateDispWareki.TabStop = True
        Me.rdoDateDispWareki.Text = "和暦"
        Me.rdoDateDispWareki.UseVisualStyleBackColor = True
        '
        'rdoDateDispSeireki
        '
        Me.rdoDateDispSeireki.AutoSize = True
        Me.rdoDateDispSeireki.IsEnterToNextControl = True
        Me.rdoDateDispSeireki.Location = New System.Drawing.Point(85, 27)
        Me.rdoDateDispSeireki.Name = "rdoDateDispSeireki"
        Me.rdoDateDispSeireki.Size = New System.Drawing.Size(57, 19)
        Me.rdoDateDispSeireki.TabIndex = 1
        Me.rdoDateDispSeireki.TabStop = True
        Me.rdoDateDispSeireki.Text = "西暦"
        Me.rdoDateDispSeireki.UseVisualStyleBackColor = True
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.cboImageNaiyoDmZoomKbn)
        Me.GroupBox5.Controls.Add(Me.txtImageNaiyoDmPath)
        Me.GroupBox5.Controls.Add(Me.CsLabel31)
        Me.GroupBox5.Controls.Add(Me.cmdImageNaiyoDM)
        Me.GroupBox5.Location = New System.Drawing.Point(0, 0)
        Me.GroupBox5.Margin = New System.Windows.Forms.Padding(0)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(914, 63)
        Me.GroupBox5.TabIndex = 1
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "■内容面（その他ＤＭ用）"
        '
        'cboImageNaiyoDmZoomKbn
        '
        Me.cboImageNaiyoDmZoomKbn.FormattingEnabled = True
        Me.cboImageNaiyoDmZoomKbn.IsEnterToNextControl = True
        Me.cboImageNaiyoDmZoomKbn.Location = New System.Drawing.Point(643, 23)
        Me.cboImageNaiyoDmZoomKbn.Name = "cboImageNaiyoDmZoomKbn"
        Me.cboImageNaiyoDmZoomKbn.Size = New System.Drawing.Size(254, 23)
        Me.cboImageNaiyoDmZoomKbn.TabIndex = 5
        '
        'txtImageNaiyoDmPath
        '
        Me.txtImageNaiyoDmPath.IsEnterToNextControl = True
        Me.txtImageNaiyoDmPath.Location = New System.Drawing.Point(171, 24)
        Me.txtImageNaiyoDmPath.Name = "txtImageNaiyoDmPath"
        Me.txtImageNaiyoDmPath.Size = New System.Drawing.Size(466, 22)
        Me.txtImageNaiyoDmPath.TabIndex = 4
        '
        'CsLabel31
        '
        Me.CsLabel31.AutoSize = True
        Me.CsLabel31.Location = New System.Drawing.Point(16, 27)
        Me.CsLabel31.Name = "CsLabel31"
        Me.CsLabel31.Size = New System.Drawing.Size(103, 15)
        Me.CsLabel31.TabIndex = 2
        Me.CsLabel31.Text = "内容面画像："
        '
        'cmdImageNaiyoDM
        '
        Me.cmdImageNaiyoDM.BackgroundImage = Global.ShakenHagakiMaker.My.Resources.Resources.btn_white
        Me.cmdImageNaiyoDM.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.cmdImageNaiyoDM.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.cmdImageNaiyoDM.Image = CType(resources.GetObject("cmdImageNaiyoDM.Image"), System.Drawing.Image)
        Me.cmdImageNaiyoDM.Location = New System.Drawing.Point(143, 23)
        Me.cmdImageNaiyoDM.Name = "cmdImageNaiyoDM"
        Me.cmdImageNaiyoDM.Size = New System.Drawing.Size(22, 22)
        Me.cmdImageNaiyoDM.TabIndex = 3
        Me.cmdImageNaiyoDM.UseVisualStyleBackColor = True
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.cmdImageSecret)
        Me.GroupBox4.Controls.Add(Me.txtImageSecretPath)
        Me.GroupBox4.Controls.Add(Me.CsLabel22)
        Me.GroupBox4.Controls.Add(Me.cboImageSecretZoomKbn)
        Me.GroupBox4.Location = New System.Drawing.Point(16, 10)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(914, 63)
        Me.GroupBox4.TabIndex = 0
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "■宛名の裏面"
        '
        'cmdImageSecret
        '
        Me.cmdImageSecret.BackgroundImage = Global.ShakenHagakiMaker.My.Resources.Resources.btn_white
        Me.cmdImageSecret.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.cmdImageSecret.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.cmdImageSecret.Image = CType(resources.GetObject("cmdImageSecret.Image"), System.Drawing.Image)
        Me.cmdImageSecret.Location = New System.Drawing.Point(143, 23)
        Me.cmdImageSecret.Name = "cmdImageSecret"
        Me.cmdImageSecret.Size = New System.Drawing.Size(22, 22)
        Me.cmdImageSecret.TabIndex = 1
        Me.cmdImageSecret.UseVisualStyleBackColor = True
        '
        'txtImageSecretPath
        '
        Me.txtImageSecretPath.IsEnterToNextControl = True
        Me.txtImageSecretPath.Location = New System.Drawing.Point(171, 24)
        Me.txtImageSecretPath.Name = "txtImageSecretPath"
        Me.txtImageSecretPath.Size = New System.Drawing.Size(466, 22)
        Me.txtImageSecretPath.TabIndex = 2
        '
        'CsLabel22
        '
        Me.CsLabel22.AutoSize = True
        Me.CsLabel22.Location = New System.Drawing.Point(16, 27)
        Me.CsLabel22.Name = "CsLabel22"
        Me.CsLabel22.Size = New System.Drawing.Size(119, 15)
        Me.CsLabel22.TabIndex = 0
        Me.CsLabel22.Text = "宛名裏面画像："
        '
        'cboImageSecretZoomKbn
        '
        Me.cboImageSecretZoomKbn.FormattingEnabled = True
        Me.cboImageSecretZoomKbn.IsEnterToNextControl = True
        Me.cboImageSecretZoomKbn.Location = New System.Drawing.Point(643, 23)
        Me.cboImageSecretZoomKbn.Name = "cboImageSecretZoomKbn"
        Me.cboImageSecretZoomKbn.Size = New System.Drawing.Size(254, 23)
        Me.cboImageSecretZoomKbn.TabIndex = 3
        '
        'tpPrint3
        '
        Me.tpPrint3.BackColor = System.Drawing.Color.FloralWhite
        Me.tpPrint3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tpPrint3.Controls.Add(Me.GroupBox7)
        Me.tpPrint3.Controls.Add(Me.GroupBox6)
        Me.tpPrint3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tpPrint3.Location = New System.Drawing.Point(0, 0)
        Me.tpPrint3.Name = "tpPrint3"
        Me.tpPrint3.Size = New System.Drawing.Size(947, 509)
        Me.tpPrint3.TabIndex = 0
        Me.tpPrint3.TabItem.AutoTransparent = False
        Me.tpPrint3.TabItem.CustomSize = New System.Drawing.Size(130, 25)
        Me.tpPrint3.TabItem.Enabled = True
        Me.tpPrint3.TabItem.FocusedFont = New System.Drawing.Font("Arial", 10.0!)
        Me.tpPrint3.TabItem.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.tpPrint3.TabItem.ImageDefault = Global.ShakenHagakiMaker.My.Resources.Resources.tab_def
        Me.tpPrint3.TabItem.ImagePressed = Global.ShakenHagakiMaker.My.Resources.Resources.tab_act
        Me.tpPrint3.TabItem.ItemSizeType = Resco.Controls.CommonControls.ToolbarItemSizeType.Custom
        Me.tpPrint3.TabItem.Name = ""
        Me.tpPrint3.TabItem.StretchImage = True
        Me.tpPrint3.TabItem.Text = "印刷情報３"
        Me.tpPrint3.TabItem.Visible = True
        '
        'GroupBox7
        '
        Me.GroupBox7.Controls.Add(Me.txtNaiyoTemplateName)
        Me.GroupBox7.Controls.Add(Me.picNaiyoTemplate)
        Me.GroupBox7.Controls.Add(Me.btnNaiyoTemplate)
        Me.GroupBox7.Controls.Add(Me.CsLabel20)
        Me.GroupBox7.Location = New System.Drawing.Point(16, 10)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(914, 100)
        Me.GroupBox7.TabIndex = 0
        Me.GroupBox7.TabStop = False
        Me.GroupBox7.Text = "■内容面デザイン"
        '
        'txtNaiyoTemplateName
        '
        Me.txtNaiyoTemplateName.BackColor = System.Drawing.Color.LightBlue
        Me.txtNaiyoTemplateName.IsEnterToNextControl = True
        Me.txtNaiyoTemplateName.Location = New System.Drawing.Point(232, 24)
        Me.txtNaiyoTemplateName.Name = "txtNaiyoTemplateName"
        Me.txtNaiyoTemplateName.ReadOnly = True
        Me.txtNaiyoTemplateName.Size = New System.Drawing.Size(214, 22)
        Me.txtNaiyoTemplateName.TabIndex = 2
        '
        'picNaiyoTemplate
        '
        Me.picNaiyoTemplate.Location = New System.Drawing.Point(464, 18)
        Me.picNaiyoTemplate.Name = "picNaiyoTemplate"
        Me.picNaiyoTemplate.Size = New System.Drawing.Size(100, 70)
        Me.picNaiyoTemplate.TabIndex = 8
        Me.picNaiyoTemplate.TabStop = False
        '
        'btnNaiyoTemplate
        '
        Me.btnNaiyoTemplate.BackgroundImage = Global.ShakenHagakiMaker.My.Resources.Resources.btn_white
        Me.btnNaiyoTemplate.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnNaiyoTemplate.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnNaiyoTemplate.Image = CType(resources.GetObject("btnNaiyoTemplate.Image"), System.Drawing.Image)
        Me.btnNaiyoTemplate.Location = New System.Drawing.Point(204, 24)
        Me.btnNaiyoTemplate.Name = "btnNaiyoTemplate"
        Me.btnNaiyoTemplate.Size = New System.Drawing.Size(22, 22)
        Me.btnNaiyoTemplate.TabIndex = 1
        Me.btnNaiyoTemplate.UseVisualStyleBackColor = True
        '
        'CsLabel20
        '
        Me.CsLabel20.AutoSize = True
        Me.CsLabel20.Location = New System.Drawing.Point(15, 27)
        Me.CsLabel20.Name = "CsLabel20"
        Me.CsLabel20.Size = New System.Drawing.Size(183, 15)
        Me.CsLabel20.TabIndex = 0
        Me.CsLabel20.Text = "デザインテンプレート："
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.CsLabel15)
        Me.GroupBox6.Controls.Add(Me.pnlMsgDisp)
        Me.GroupBox6.Controls.Add(Me.lstMsgNm)
        Me.GroupBox6.Controls.Add(Me.CsLabel9)
        Me.GroupBox6.Controls.Add(Me.CsLabel8)
        Me.GroupBox6.Location = New System.Drawing.Point(16, 116)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(914, 382)
        Me.GroupBox6.TabIndex = 1
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "■切替メッセージ"
        '
        'CsLabel15
        '
        Me.CsLabel15.AutoSize = True
        Me.CsLabel15.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CsLabel15.Location = New System.Drawing.Point(16, 69)
        Me.CsLabel15.Name = "CsLabel15"
        Me.CsLabel15.Size = New System.Drawing.Size(203, 13)
        Me.CsLabel15.TabIndex = 2
        Me.CsLabel15.Text = """新規作成""を選択して下さい。"
        '
        'pnlMsgDisp
        '
        Me.pnlMsgDisp.Controls.Add(Me.rdoImageNaiyoMsgLeft)
        Me.pnlMsgDisp.Controls.Add(Me.rdoImageNaiyoMsgRight)
        Me.pnlMsgDisp.Controls.Add(Me.cboImageNaiyoMsgZoomKbn)
        Me.pnlMsgDisp.Controls.Add(Me.txtImageNaiyoMsgPath)
        Me.pnlMsgDisp.Controls.Add(Me.CsLabel17)
        Me.pnlMsgDisp.Controls.Add(Me.cmdImageNaiyoMsg)
        Me.pnlMsgDisp.Controls.Add(Me.txtBottomMsg)
        Me.pnlMsgDisp.Controls.Add(Me.CsLabel16)
        Me.pnlMsgDisp.Controls.Add(Me.txtTenkenTitle)
        Me.pnlMsgDisp.Controls.Add(Me.CsLabel14)
        Me.pnlMsgDisp.Controls.Add(Me.txtMsgNaiyo)
        Me.pnlMsgDisp.Controls.Add(Me.txtMsgTitle)
        Me.pnlMsgDisp.Controls.Add(Me.txtMsgNm)
        Me.pnlMsgDisp.Controls.Add(Me.CsLabel13)
        Me.pnlMsgDisp.Controls.Add(Me.CsLabel12)
        Me.pnlMsgDisp.Controls.Add(Me.CsLabel11)
        Me.pnlMsgDisp.Controls.Add(Me.cmdMsgDelete)
        Me.pnlMsgDisp.Controls.Add(Me.cmdMsgCopyEntry)
        Me.pnlMsgDisp.Controls.Add(Me.cmdMsgEntry)
        Me.pnlMsgDisp.Location = New System.Drawing.Point(309, 10)
        Me.pnlMsgDisp.Name = "pnlMsgDisp"
        Me.pnlMsgDisp.Size = New System.Drawing.Size(596, 367)
        Me.pnlMsgDisp.TabIndex = 4
        '
        'rdoImageNaiyoMsgLeft
        '
        Me.rdoImageNaiyoMsgLeft.AutoSize = True
        Me.rdoImageNaiyoMsgLeft.IsEnterToNextControl = True
        Me.rdoImageNaiyoMsgLeft.Location = New System.Drawing.Point(159, 279)
        Me.rdoImageNaiyoMsgLeft.Name = "rdoImageNaiyoMsgLeft"
        Me.rdoImageNaiyoMsgLeft.Size = New System.Drawing.Size(169, 19)
        Me.rdoImageNaiyoMsgLeft.TabIndex = 17
        Me.rdoImageNaiyoMsgLeft.TabStop = True
        Me.rdoImageNaiyoMsgLeft.Text = "画像を左に配置する"
        Me.rdoImageNaiyoMsgLeft.UseVisualStyleBackColor = True
        '
        'rdoImageNaiyoMsgRight
        '
        Me.rdoImageNaiyoMsgRight.AutoSize = True
        Me.rdoImageNaiyoMsgRight.IsEnterToNextControl = True
        Me.rdoImageNaiyoMsgRight.Location = New System.Drawing.Point(346, 279)
        Me.rdoImageNaiyoMsgRight.Name = "rdoImageNaiyoMsgRight"
        Me.rdoImageNaiyoMsgRight.Size = New System.Drawing.Size(169, 19)
        Me.rdoImageNaiyoMsgRight.TabIndex = 18
        Me.rdoImageNaiyoMsgRight.TabStop = True
        Me.rdoImageNaiyoMsgRight.Text = "画像を右に配置する"
        Me.rdoImageNaiyoMsgRight.UseVisualStyleBackColor = True
        '
        'cboImageNaiyoMsgZoomKbn
        '
        Me.cboImageNaiyoMsgZoomKbn.FormattingEnabled = True
        Me.cboImageNaiyoMsgZoomKbn.IsEnterToNextControl = True
        Me.cboImageNaiyoMsgZoomKbn.Location = New System.Drawing.Point(159, 332)
        Me.cboImageNaiyoMsgZoomKbn.Name = "cboImageNaiyoMsgZoomKbn"
        Me.cboImageNaiyoMsgZoomKbn.Size = New System.Drawing.Size(254, 23)
        Me.cboImageNaiyoMsgZoomKbn.TabIndex = 16
        '
        'txtImageNaiyoMsgPath
        '
        Me.txtImageNaiyoMsgPath.IsEnterToNextControl = True
        Me.txtImageNaiyoMsgPath.Location = New System.Drawing.Point(187, 304)
        Me.txtImageNaiyoMsgPath.Name = "txtImageNaiyoMsgPath"
        Me.txtImageNaiyoMsgPath.Size = New System.Drawing.Size(395, 22)
        Me.txtImageNaiyoMsgPath.TabIndex = 15
        '
        'CsLabel17
        '
        Me.CsLabel17.AutoSize = True
        Me.CsLabel17.Location = New System.Drawing.Point(8, 279)
        Me.CsLabel17.Name = "CsLabel17"
        Me.CsLabel17.Size = New System.Drawing.Size(103, 15)
        Me.CsLabel17.TabIndex = 13
        Me.CsLabel17.Text = "内容面画像："
        '
        'cmdImageNaiyoMsg
        '
        Me.cmdImageNaiyoMsg.BackgroundImage = Global.ShakenHagakiMaker.My.Resources.Resources.btn_white
        Me.cmdImageNaiyoMsg.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.cmdImageNaiyoMsg.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.cmdImageNaiyoMsg.Image = CType(resources.GetObject("cmdImageNaiyoMsg.Image"), System.Drawing.Image)
        Me.cmdImageNaiyoMsg.Location = New System.Drawing.Point(159, 303)
        Me.cmdImageNaiyoMsg.Name = "cmdImageNaiyoMsg"
        Me.cmdImageNaiyoMsg.Size = New System.Drawing.Size(22, 22)
        Me.cmdImageNaiyoMsg.TabIndex = 14
        Me.cmdImageNaiyoMsg.UseVisualStyleBackColor = True
        '
        'txtBottomMsg
        '
        Me.txtBottomMsg.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtBottomMsg.Location = New System.Drawing.Point(159, 222)
        Me.txtBottomMsg.Multiline = True
        Me.txtBottomMsg.Name = "txtBottomMsg"
        Me.txtBottomMsg.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtBottomMsg.Size = New System.Drawing.Size(423, 51)
        Me.txtBottomMsg.TabIndex = 11
        Me.txtBottomMsg.Text = "共通メッセージ８９０１２３４５６７８９０１２３４５６７"
        '
        'CsLabel16
        '
        Me.CsLabel16.AutoSize = True
        Me.CsLabel16.Location = New System.Drawing.Point(8, 222)
        Me.CsLabel16.Name = "CsLabel16"
        Me.CsLabel16.Size = New System.Drawing.Size(135, 15)
        Me.CsLabel16.TabIndex = 12
        Me.CsLabel16.Text = "下部メッセージ："
        '
        'txtTenkenTitle
        '
        Me.txtTenkenTitle.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtTenkenTitle.IsEnterToNextControl = True
        Me.txtTenkenTitle.Location = New System.Drawing.Point(159, 194)
        Me.txtTenkenTitle.Name = "txtTenkenTitle"
        Me.txtTenkenTitle.Size = New System.Drawing.Size(198, 22)
        Me.txtTenkenTitle.TabIndex = 10
        '
        'CsLabel14
        '
        Me.CsLabel14.AutoSize = True
        Me.CsLabel14.Location = New System.Drawing.Point(8, 197)
        Me.CsLabel14.Name = "CsLabel14"
        Me.CsLabel14.Size = New System.Drawing.Size(119, 15)
        Me.CsLabel14.TabIndex = 9
        Me.CsLabel14.Text = "案内タイトル："
        '
        'txtMsgNaiyo
        '
        Me.txtMsgNaiyo.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtMsgNaiyo.Location = New System.Drawing.Point(159, 92)
        Me.txtMsgNaiyo.Multiline = True
        Me.txtMsgNaiyo.Name = "txtMsgNaiyo"
        Me.txtMsgNaiyo.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtMsgNaiyo.Size = New System.Drawing.Size(423, 96)
        Me.txtMsgNaiyo.TabIndex = 8
        Me.txtMsgNaiyo.Text = "切替メッセージ８９０１２３４５６７８９０１２３４５６７８９"
        '
        'txtMsgTitle
        '
        Me.txtMsgTitle.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtMsgTitle.IsEnterToNextControl = True
        Me.txtMsgTitle.Location = New System.Drawing.Point(159, 64)
        Me.txtMsgTitle.Name = "txtMsgTitle"
        Me.txtMsgTitle.Size = New System.Drawing.Size(374, 22)
        Me.txtMsgTitle.TabIndex = 6
        Me.txtMsgTitle.Text = "１２３４５６７８９０１２３４５６７８９０１２あ"
        '
        'txtMsgNm
        '
        Me.txtMsgNm.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtMsgNm.IsEnterToNextControl = True
        Me.txtMsgNm.Location = New System.Drawing.Point(159, 37)
        Me.txtMsgNm.MaxByteLength = 30
        Me.txtMsgNm.Name = "txtMsgNm"
        Me.txtMsgNm.Size = New System.Drawing.Size(262, 22)
        Me.txtMsgNm.TabIndex = 4
        '
        'CsLabel13
        '
        Me.CsLabel13.AutoSize = True
        Me.CsLabel13.Location = New System.Drawing.Point(8, 95)
        Me.CsLabel13.Name = "CsLabel13"
        Me.CsLabel13.Size = New System.Drawing.Size(151, 15)
        Me.CsLabel13.TabIndex = 7
        Me.CsLabel13.Text = "メインメッセージ："
        '
        'CsLabel12
        '
        Me.CsLabel12.AutoSize = True
        Me.CsLabel12.Location = New System.Drawing.Point(8, 67)
        Me.CsLabel12.Name = "CsLabel12"
        Me.CsLabel12.Size = New System.Drawing.Size(87, 15)
        Me.CsLabel12.TabIndex = 5
        Me.CsLabel12.Text = "タイトル："
        '
        'CsLabel11
        '
        Me.CsLabel11.AutoSize = True
        Me.CsLabel11.Location = New System.Drawing.Point(8, 40)
        Me.CsLabel11.Name = "CsLabel11"
        Me.CsLabel11.Size = New System.Drawing.Size(119, 15)
        Me.CsLabel11.TabIndex = 3
        Me.CsLabel11.Text = "メッセージ名："
        '
        'cmdMsgDelete
        '
        Me.cmdMsgDelete.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmdMsgDelete.Location = New System.Drawing.Point(336, 8)
        Me.cmdMsgDelete.Name = "cmdMsgDelete"
        Me.cmdMsgDelete.Size = New System.Drawing.Size(75, 23)
        Me.cmdMsgDelete.TabIndex = 2
        Me.cmdMsgDelete.TabStop = False
        Me.cmdMsgDelete.Text = "削除"
        Me.cmdMsgDelete.UseVisualStyleBackColor = True
        '
        'cmdMsgCopyEntry
        '
        Me.cmdMsgCopyEntry.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmdMsgCopyEntry.Location = New System.Drawing.Point(240, 8)
        Me.cmdMsgCopyEntry.Name = "cmdMsgCopyEntry"
        Me.cmdMsgCopyEntry.Size = New System.Drawing.Size(90, 23)
        Me.cmdMsgCopyEntry.TabIndex = 1
        Me.cmdMsgCopyEntry.TabStop = False
        Me.cmdMsgCopyEntry.Text = "複製保存"
        Me.cmdMsgCopyEntry.UseVisualStyleBackColor = True
        '
        'cmdMsgEntry
        '
        Me.cmdMsgEntry.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmdMsgEntry.Location = New System.Drawing.Point(159, 8)
        Me.cmdMsgEntry.Name = "cmdMsgEntry"
        Me.cmdMsgEntry.Size = New System.Drawing.Size(75, 23)
        Me.cmdMsgEntry.TabIndex = 0
        Me.cmdMsgEntry.TabStop = False
        Me.cmdMsgEntry.Text = "保存"
        Me.cmdMsgEntry.UseVisualStyleBackColor = True
        '
        'lstMsgNm
        '
        Me.lstMsgNm.FormattingEnabled = True
        Me.lstMsgNm.ItemHeight = 15
        Me.lstMsgNm.Location = New System.Drawing.Point(20, 89)
        Me.lstMsgNm.Name = "lstMsgNm"
        Me.lstMsgNm.Size = New System.Drawing.Size(265, 199)
        Me.lstMsgNm.TabIndex = 3
        '
        'CsLabel9
        '
        Me.CsLabel9.AutoSize = True
        Me.CsLabel9.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CsLabel9.Location = New System.Drawing.Point(16, 52)
        Me.CsLabel9.Name = "CsLabel9"
        Me.CsLabel9.Size = New System.Drawing.Size(245, 13)
        Me.CsLabel9.TabIndex = 1
        Me.CsLabel9.Text = "新しいメッセージを作成する場合は、"
        '
        'CsLabel8
        '
        Me.CsLabel8.AutoSize = True
        Me.CsLabel8.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CsLabel8.Location = New System.Drawing.Point(16, 27)
        Me.CsLabel8.Name = "CsLabel8"
        Me.CsLabel8.Size = New System.Drawing.Size(273, 13)
        Me.CsLabel8.TabIndex = 0
        Me.CsLabel8.Text = "表示したいメッセージを選択して下さい。"
        '
        'cmdCustom
        '
        Me.cmdCustom.BackColor = System.Drawing.SystemColors.Control
        Me.cmdCustom.BackgroundImage = Global.ShakenHagakiMaker.My.Resources.Resources.btn_green
        Me.cmdCustom.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.cmdCustom.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.cmdCustom.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmdCustom.ForeColor = System.Drawing.Color.White
        Me.cmdCustom.Location = New System.Drawing.Point(649, 5)
        Me.cmdCustom.Name = "cmdCustom"
        Me.cmdCustom.Size = New System.Drawing.Size(122, 30)
        Me.cmdCustom.TabIndex = 1
        Me.cmdCustom.TabStop = False
        Me.cmdCustom.Text = "カスタマイズ"
        Me.cmdCustom.UseVisualStyleBackColor = False
        '
        'Panel2
        '
        Me.Panel2.BackgroundImage = Global.ShakenHagakiMaker.My.Resources.Resources.blocktitle
        Me.Panel2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel2.Controls.Add(Me.cmdNext)
        Me.Panel2.Controls.Add(Me.cmdTestPrint)
        Me.Panel2.Controls.Add(Me.Label34)
        Me.Panel2.Controls.Add(Me.cmdCustom)
        Me.Panel2.Location = New System.Drawing.Point(9, 6)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(971, 46)
        Me.Panel2.TabIndex = 99
        '
        'cmdNext
        '
        Me.cmdNext.BackColor = System.Drawing.SystemColors.Control
        Me.cmdNext.BackgroundImage = Global.ShakenHagakiMaker.My.Resources.Resources.btn_orange
        Me.cmdNext.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.cmdNext.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.cmdNext.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmdNext.ForeColor = System.Drawing.Color.White
        Me.cmdNext.Image = Global.ShakenHagakiMaker.My.Resources.Resources.tonext
        Me.cmdNext.Location = New System.Drawing.Point(889, 5)
        Me.cmdNext.Name = "cmdNext"
        Me.cmdNext.Size = New System.Drawing.Size(70, 30)
        Me.cmdNext.TabIndex = 3
        Me.cmdNext.TabStop = False
        Me.cmdNext.Text = "次へ"
        Me.cmdNext.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.cmdNext.UseVisualStyleBackColor = False
        '
        'cmdTestPrint
        '
        Me.cmdTestPrint.BackColor = System.Drawing.SystemColors.Control
        Me.cmdTestPrint.BackgroundImage = Global.ShakenHagakiMaker.My.Resources.Resources.btn_green
        Me.cmdTestPrint.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.cmdTestPrint.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.cmdTestPrint.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmdTestPrint.ForeColor = System.Drawing.Color.White
        Me.cmdTestPrint.Location = New System.Drawing.Point(777, 5)
        Me.cmdTestPrint.Name = "cmdTestPrint"
        Me.cmdTestPrint.Size = New System.Drawing.Size(106, 30)
        Me.cmdTestPrint.TabIndex = 2
        Me.cmdTestPrint.TabStop = False
        Me.cmdTestPrint.Text = "テスト印刷"
        Me.cmdTestPrint.UseVisualStyleBackColor = False
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.BackColor = System.Drawing.Color.Transparent
        Me.Label34.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label34.ForeColor = System.Drawing.Color.DimGray
        Me.Label34.Location = New System.Drawing.Point(23, 12)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(76, 16)
        Me.Label34.TabIndex = 0
        Me.Label34.Text = "各種設定"
        '
        'ilNaiyoTemplate
        '
        Me.ilNaiyoTemplate.ColorDepth = System.Windows.Forms.ColorDepth.Depth8Bit
        Me.ilNaiyoTemplate.ImageSize = New System.Drawing.Size(16, 16)
        Me.ilNaiyoTemplate.TransparentColor = System.Drawing.Color.Transparent
        '
        'FlowLayoutPanel1
        '
        Me.FlowLayoutPanel1.Controls.Add(Me.GroupBox5)
        Me.FlowLayoutPanel1.Controls.Add(Me.GroupBox8)
        Me.FlowLayoutPanel1.Location = New System.Drawing.Point(16, 85)
        Me.FlowLayoutPanel1.Name = "FlowLayoutPanel1"
        Me.FlowLayoutPanel1.Size = New System.Drawing.Size(914, 163)
        Me.FlowLayoutPanel1.TabIndex = 3
        '
        'FrmNaviSetting
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.BackColor = System.Drawing.Color.Cornsilk
        Me.ClientSize = New System.Drawing.Size(996, 602)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.Panel2)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "FrmNaviSetting"
        CType(Me.TabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tpBasic.ResumeLayout(False)
        Me.FlowLayoutPanel3.ResumeLayout(False)
        Me.Panel5.ResumeLayout(False)
        Me.Panel5.PerformLayout()
        Me.tpPrint1.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.pnlJishaImage.ResumeLayout(False)
        Me.pnlJishaImage.PerformLayout()
        Me.pnlJishaText.ResumeLayout(False)
        Me.pnlJishaText.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.tpPrint2.ResumeLayout(False)
        Me.GroupBox8.ResumeLayout(False)
        Me.GroupBox8.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.tpPrint3.ResumeLayout(False)
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox7.PerformLayout()
        CType(Me.picNaiyoTemplate, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        Me.pnlMsgDisp.ResumeLayout(False)
        Me.pnlMsgDisp.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.FlowLayoutPanel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
