<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmNaviSelectData
    Inherits LibControl.CsForm

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.grpFile = New System.Windows.Forms.GroupBox()
        Me.lblTokFilePath = New LibControl.CsLabel()
        Me.txtTokFilePath = New LibControl.CsTextBox()
        Me.cmdTokFilePath = New LibControl.CsButton()
        Me.lblReadSystemKbn = New LibControl.CsLabel()
        Me.cboReadSystemKbn = New LibControl.CsComboBox()
        Me.lblReadFileKbn = New LibControl.CsLabel()
        Me.cboReadFileKbn = New LibControl.CsComboBox()
        Me.lblTextSeparator = New LibControl.CsLabel()
        Me.txtTextSeparator = New LibControl.CsTextBox()
        Me.chkIsFirstTitleTok = New LibControl.CsCheckBox()
        Me.grpRelation = New System.Windows.Forms.GroupBox()
        Me.dgvRelation = New System.Windows.Forms.DataGridView()
        Me.colDispName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colSelectField = New System.Windows.Forms.DataGridViewComboBoxColumn()
        Me.cmdClear = New LibControl.CsButton()
        Me.cmdRead = New LibControl.CsButton()
        Me.prgRead = New System.Windows.Forms.ProgressBar()
        Me.dgvTok = New System.Windows.Forms.DataGridView()
        Me.colIsPrint = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.colErrorContent = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colShimei = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colKaisha = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colYubinNo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colAddr1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colMaker = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colShashu = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colTypeName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colSharyoNo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colShataiNo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colShonendoTorokuDate = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colShakenKigen = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colJibaisekiKigen = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cmdPrint = New LibControl.CsButton()
        Me.grpFile.SuspendLayout()
        Me.grpRelation.SuspendLayout()
        CType(Me.dgvRelation, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgvTok, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'grpFile
        '
        Me.grpFile.BackColor = System.Drawing.Color.Transparent
        Me.grpFile.Controls.Add(Me.lblTokFilePath)
        Me.grpFile.Controls.Add(Me.txtTokFilePath)
        Me.grpFile.Controls.Add(Me.cmdTokFilePath)
        Me.grpFile.Controls.Add(Me.lblReadSystemKbn)
        Me.grpFile.Controls.Add(Me.cboReadSystemKbn)
        Me.grpFile.Controls.Add(Me.lblReadFileKbn)
        Me.grpFile.Controls.Add(Me.cboReadFileKbn)
        Me.grpFile.Controls.Add(Me.lblTextSeparator)
        Me.grpFile.Controls.Add(Me.txtTextSeparator)
        Me.grpFile.Controls.Add(Me.chkIsFirstTitleTok)
        Me.grpFile.Location = New System.Drawing.Point(20, 15)
        Me.grpFile.Name = "grpFile"
        Me.grpFile.Size = New System.Drawing.Size(560, 160)
        Me.grpFile.TabIndex = 0
        Me.grpFile.TabStop = False
        Me.grpFile.Text = "■読込ファイル"
        '
        'lblTokFilePath
        '
        Me.lblTokFilePath.AutoSize = True
        Me.lblTokFilePath.Location = New System.Drawing.Point(15, 30)
        Me.lblTokFilePath.Name = "lblTokFilePath"
        Me.lblTokFilePath.Text = "得意先ファイル"
        '
        'txtTokFilePath
        '
        Me.txtTokFilePath.IsEnterToNextControl = True
        Me.txtTokFilePath.Location = New System.Drawing.Point(120, 27)
        Me.txtTokFilePath.Name = "txtTokFilePath"
        Me.txtTokFilePath.Size = New System.Drawing.Size(340, 22)
        Me.txtTokFilePath.TabIndex = 0
        '
        'cmdTokFilePath
        '
        Me.cmdTokFilePath.BackgroundImage = My.Resources.Resources.btn_white
        Me.cmdTokFilePath.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.cmdTokFilePath.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.cmdTokFilePath.Location = New System.Drawing.Point(470, 24)
        Me.cmdTokFilePath.Name = "cmdTokFilePath"
        Me.cmdTokFilePath.Size = New System.Drawing.Size(70, 28)
        Me.cmdTokFilePath.TabIndex = 1
        Me.cmdTokFilePath.Text = "参照"
        Me.cmdTokFilePath.UseVisualStyleBackColor = False
        '
        'lblReadSystemKbn
        '
        Me.lblReadSystemKbn.AutoSize = True
        Me.lblReadSystemKbn.Location = New System.Drawing.Point(15, 65)
        Me.lblReadSystemKbn.Name = "lblReadSystemKbn"
        Me.lblReadSystemKbn.Text = "連携システム"
        '
        'cboReadSystemKbn
        '
        Me.cboReadSystemKbn.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboReadSystemKbn.IsEnterToNextControl = True
        Me.cboReadSystemKbn.Location = New System.Drawing.Point(120, 62)
        Me.cboReadSystemKbn.Name = "cboReadSystemKbn"
        Me.cboReadSystemKbn.Size = New System.Drawing.Size(160, 23)
        Me.cboReadSystemKbn.TabIndex = 2
        '
        'lblReadFileKbn
        '
        Me.lblReadFileKbn.AutoSize = True
        Me.lblReadFileKbn.Location = New System.Drawing.Point(15, 100)
        Me.lblReadFileKbn.Name = "lblReadFileKbn"
        Me.lblReadFileKbn.Text = "ファイル種別"
        '
        'cboReadFileKbn
        '
        Me.cboReadFileKbn.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboReadFileKbn.IsEnterToNextControl = True
        Me.cboReadFileKbn.Location = New System.Drawing.Point(120, 97)
        Me.cboReadFileKbn.Name = "cboReadFileKbn"
        Me.cboReadFileKbn.Size = New System.Drawing.Size(160, 23)
        Me.cboReadFileKbn.TabIndex = 3
        '
        'lblTextSeparator
        '
        Me.lblTextSeparator.AutoSize = True
        Me.lblTextSeparator.Location = New System.Drawing.Point(300, 100)
        Me.lblTextSeparator.Name = "lblTextSeparator"
        Me.lblTextSeparator.Text = "区切り文字"
        '
        'txtTextSeparator
        '
        Me.txtTextSeparator.IsEnterToNextControl = True
        Me.txtTextSeparator.Location = New System.Drawing.Point(385, 97)
        Me.txtTextSeparator.MaxLength = 1
        Me.txtTextSeparator.Name = "txtTextSeparator"
        Me.txtTextSeparator.Size = New System.Drawing.Size(30, 22)
        Me.txtTextSeparator.TabIndex = 4
        '
        'chkIsFirstTitleTok
        '
        Me.chkIsFirstTitleTok.AutoSize = True
        Me.chkIsFirstTitleTok.IsEnterToNextControl = True
        Me.chkIsFirstTitleTok.Location = New System.Drawing.Point(120, 130)
        Me.chkIsFirstTitleTok.Name = "chkIsFirstTitleTok"
        Me.chkIsFirstTitleTok.TabIndex = 5
        Me.chkIsFirstTitleTok.Text = "1行目はタイトル行"
        Me.chkIsFirstTitleTok.UseVisualStyleBackColor = False
        '
        'grpRelation
        '
        Me.grpRelation.BackColor = System.Drawing.Color.Transparent
        Me.grpRelation.Controls.Add(Me.dgvRelation)
        Me.grpRelation.Controls.Add(Me.cmdClear)
        Me.grpRelation.Location = New System.Drawing.Point(600, 15)
        Me.grpRelation.Name = "grpRelation"
        Me.grpRelation.Size = New System.Drawing.Size(376, 300)
        Me.grpRelation.TabIndex = 1
        Me.grpRelation.TabStop = False
        Me.grpRelation.Text = "■項目の割付"
        '
        'dgvRelation
        '
        Me.dgvRelation.AllowUserToAddRows = False
        Me.dgvRelation.AllowUserToDeleteRows = False
        Me.dgvRelation.AllowUserToResizeRows = False
        Me.dgvRelation.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.colDispName, Me.colSelectField})
        Me.dgvRelation.Location = New System.Drawing.Point(15, 25)
        Me.dgvRelation.Name = "dgvRelation"
        Me.dgvRelation.RowHeadersVisible = False
        Me.dgvRelation.Size = New System.Drawing.Size(346, 230)
        Me.dgvRelation.TabIndex = 0
        '
        'colDispName
        '
        Me.colDispName.HeaderText = "項目"
        Me.colDispName.Name = "colDispName"
        Me.colDispName.ReadOnly = True
        Me.colDispName.Width = 170
        '
        'colSelectField
        '
        Me.colSelectField.HeaderText = "読込列"
        Me.colSelectField.Name = "colSelectField"
        Me.colSelectField.Width = 150
        '
        'cmdClear
        '
        Me.cmdClear.BackgroundImage = My.Resources.Resources.btn_white
        Me.cmdClear.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.cmdClear.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.cmdClear.Location = New System.Drawing.Point(291, 262)
        Me.cmdClear.Name = "cmdClear"
        Me.cmdClear.Size = New System.Drawing.Size(70, 28)
        Me.cmdClear.TabIndex = 1
        Me.cmdClear.Text = "クリア"
        Me.cmdClear.UseVisualStyleBackColor = False
        '
        'cmdRead
        '
        Me.cmdRead.BackgroundImage = My.Resources.Resources.btn_orange
        Me.cmdRead.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.cmdRead.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.cmdRead.ForeColor = System.Drawing.Color.White
        Me.cmdRead.Location = New System.Drawing.Point(510, 185)
        Me.cmdRead.Name = "cmdRead"
        Me.cmdRead.Size = New System.Drawing.Size(70, 30)
        Me.cmdRead.TabIndex = 2
        Me.cmdRead.Text = "読込"
        Me.cmdRead.UseVisualStyleBackColor = False
        '
        'prgRead
        '
        Me.prgRead.Location = New System.Drawing.Point(20, 190)
        Me.prgRead.Name = "prgRead"
        Me.prgRead.Size = New System.Drawing.Size(470, 20)
        Me.prgRead.TabIndex = 3
        '
        'dgvTok
        '
        Me.dgvTok.AllowUserToAddRows = False
        Me.dgvTok.AllowUserToDeleteRows = False
        Me.dgvTok.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.colIsPrint, Me.colErrorContent, Me.colShimei, Me.colKaisha, Me.colYubinNo, Me.colAddr1, Me.colMaker, Me.colShashu, Me.colTypeName, Me.colSharyoNo, Me.colShataiNo, Me.colShonendoTorokuDate, Me.colShakenKigen, Me.colJibaisekiKigen})
        Me.dgvTok.Location = New System.Drawing.Point(20, 325)
        Me.dgvTok.Name = "dgvTok"
        Me.dgvTok.Size = New System.Drawing.Size(956, 225)
        Me.dgvTok.TabIndex = 4
        '
        'colIsPrint
        '
        Me.colIsPrint.DataPropertyName = "IsPrint"
        Me.colIsPrint.HeaderText = "印刷"
        Me.colIsPrint.Name = "colIsPrint"
        Me.colIsPrint.Width = 45
        '
        'colErrorContent
        '
        Me.colErrorContent.DataPropertyName = "ErrorContent"
        Me.colErrorContent.HeaderText = "エラー内容"
        Me.colErrorContent.Name = "colErrorContent"
        Me.colErrorContent.ReadOnly = True
        Me.colErrorContent.Width = 200
        '
        'colShimei
        '
        Me.colShimei.DataPropertyName = "Shimei"
        Me.colShimei.HeaderText = "氏名"
        Me.colShimei.Name = "colShimei"
        Me.colShimei.ReadOnly = True
        '
        'colKaisha
        '
        Me.colKaisha.DataPropertyName = "Kaisha"
        Me.colKaisha.HeaderText = "会社名"
        Me.colKaisha.Name = "colKaisha"
        Me.colKaisha.ReadOnly = True
        '
        'colYubinNo
        '
        Me.colYubinNo.DataPropertyName = "YubinNo"
        Me.colYubinNo.HeaderText = "郵便番号"
        Me.colYubinNo.Name = "colYubinNo"
        Me.colYubinNo.ReadOnly = True
        Me.colYubinNo.Width = 80
        '
        'colAddr1
        '
        Me.colAddr1.DataPropertyName = "Addr1"
        Me.colAddr1.HeaderText = "住所１"
        Me.colAddr1.Name = "colAddr1"
        Me.colAddr1.ReadOnly = True
        Me.colAddr1.Width = 150
        '
        'colMaker
        '
        Me.colMaker.DataPropertyName = "Maker"
        Me.colMaker.HeaderText = "メーカー"
        Me.colMaker.Name = "colMaker"
        Me.colMaker.ReadOnly = True
        '
        'colShashu
        '
        Me.colShashu.DataPropertyName = "Shashu"
        Me.colShashu.HeaderText = "車種"
        Me.colShashu.Name = "colShashu"
        Me.colShashu.ReadOnly = True
        '
        'colTypeName
        '
        Me.colTypeName.DataPropertyName = "TypeName"
        Me.colTypeName.HeaderText = "タイプ名"
        Me.colTypeName.Name = "colTypeName"
        Me.colTypeName.ReadOnly = True
        '
        'colSharyoNo
        '
        Me.colSharyoNo.DataPropertyName = "SharyoNo"
        Me.colSharyoNo.HeaderText = "車両番号"
        Me.colSharyoNo.Name = "colSharyoNo"
        Me.colSharyoNo.ReadOnly = True
        '
        'colShataiNo
        '
        Me.colShataiNo.DataPropertyName = "ShataiNo"
        Me.colShataiNo.HeaderText = "車体番号"
        Me.colShataiNo.Name = "colShataiNo"
        Me.colShataiNo.ReadOnly = True
        '
        'colShonendoTorokuDate
        '
        Me.colShonendoTorokuDate.DataPropertyName = "ShonendoTorokuDate"
        Me.colShonendoTorokuDate.HeaderText = "初年度登録年月日"
        Me.colShonendoTorokuDate.Name = "colShonendoTorokuDate"
        Me.colShonendoTorokuDate.ReadOnly = True
        Me.colShonendoTorokuDate.Width = 130
        '
        'colShakenKigen
        '
        Me.colShakenKigen.DataPropertyName = "ShakenKigen"
        Me.colShakenKigen.HeaderText = "車検期限"
        Me.colShakenKigen.Name = "colShakenKigen"
        Me.colShakenKigen.ReadOnly = True
        Me.colShakenKigen.Width = 130
        '
        'colJibaisekiKigen
        '
        Me.colJibaisekiKigen.DataPropertyName = "JibaisekiKigen"
        Me.colJibaisekiKigen.HeaderText = "自賠責期限"
        Me.colJibaisekiKigen.Name = "colJibaisekiKigen"
        Me.colJibaisekiKigen.ReadOnly = True
        Me.colJibaisekiKigen.Width = 130
        '
        'cmdPrint
        '
        Me.cmdPrint.BackgroundImage = My.Resources.Resources.btn_orange
        Me.cmdPrint.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.cmdPrint.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.cmdPrint.ForeColor = System.Drawing.Color.White
        Me.cmdPrint.Location = New System.Drawing.Point(906, 560)
        Me.cmdPrint.Name = "cmdPrint"
        Me.cmdPrint.Size = New System.Drawing.Size(70, 30)
        Me.cmdPrint.TabIndex = 5
        Me.cmdPrint.Text = "印刷"
        Me.cmdPrint.UseVisualStyleBackColor = False
        '
        'FrmNaviSelectData
        '
        Me.ClientSize = New System.Drawing.Size(996, 602)
        Me.Controls.Add(Me.grpFile)
        Me.Controls.Add(Me.grpRelation)
        Me.Controls.Add(Me.cmdRead)
        Me.Controls.Add(Me.prgRead)
        Me.Controls.Add(Me.dgvTok)
        Me.Controls.Add(Me.cmdPrint)
        Me.Name = "FrmNaviSelectData"
        Me.Text = "データ選択"
        Me.grpFile.ResumeLayout(False)
        Me.grpFile.PerformLayout()
        Me.grpRelation.ResumeLayout(False)
        CType(Me.dgvRelation, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgvTok, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents grpFile As System.Windows.Forms.GroupBox
    Friend WithEvents lblTokFilePath As LibControl.CsLabel
    Friend WithEvents txtTokFilePath As LibControl.CsTextBox
    Friend WithEvents cmdTokFilePath As LibControl.CsButton
    Friend WithEvents lblReadSystemKbn As LibControl.CsLabel
    Friend WithEvents cboReadSystemKbn As LibControl.CsComboBox
    Friend WithEvents lblReadFileKbn As LibControl.CsLabel
    Friend WithEvents cboReadFileKbn As LibControl.CsComboBox
    Friend WithEvents lblTextSeparator As LibControl.CsLabel
    Friend WithEvents txtTextSeparator As LibControl.CsTextBox
    Friend WithEvents chkIsFirstTitleTok As LibControl.CsCheckBox
    Friend WithEvents grpRelation As System.Windows.Forms.GroupBox
    Friend WithEvents dgvRelation As System.Windows.Forms.DataGridView
    Friend WithEvents colDispName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colSelectField As System.Windows.Forms.DataGridViewComboBoxColumn
    Friend WithEvents cmdClear As LibControl.CsButton
    Friend WithEvents cmdRead As LibControl.CsButton
    Friend WithEvents prgRead As System.Windows.Forms.ProgressBar
    Friend WithEvents dgvTok As System.Windows.Forms.DataGridView
    Friend WithEvents colIsPrint As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents colErrorContent As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colShimei As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colKaisha As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colYubinNo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colAddr1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colMaker As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colShashu As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colTypeName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colSharyoNo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colShataiNo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colShonendoTorokuDate As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colShakenKigen As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colJibaisekiKigen As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cmdPrint As LibControl.CsButton
End Class
