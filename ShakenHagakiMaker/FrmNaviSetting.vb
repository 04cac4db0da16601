Imports LibCommon
Imports LibCommon.Enums
Imports LibCommon.TemplateDesign
Imports LibControl

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FrmNaviSetting
    Inherits LibControl.CsForm

#Region "変数定義"
    ''' <summary>項目変更チェック部品</summary>
    Private _ModifiedCtrls As LibControl.ModifiedCheckControls

    ''' <summary>メッセージ名称ＩＤを一時格納(タブのスクロールで位置が変わるための対応)</summary>
    Private _lstMsgNmSelectedIndex As Integer

    ''' <summary>テンプレート一覧</summary>
    Private _TemplateList As TemplateDesign.TemplateList

    ''' <summary>原稿設定エリアのサイズ</summary>
    Private Shared TEMPLATE_IMAGE_SIZE As System.Drawing.Size

#End Region

    ''' <summary>
    ''' InitializeComponent has to run first, since picNaiyoTemplate only exists after it.
    ''' TEMPLATE_IMAGE_SIZE is Shared, so each new form overwrites the value for every instance with
    ''' its own picture box size.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        InitializeComponent()
        ' The thumbnails are shown at the size of their picture box.
        TEMPLATE_IMAGE_SIZE = picNaiyoTemplate.Size
    End Sub

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally makes the base class dispose even when disposing the designer components
        ' throws.
        Try
            ' Components are released only on an explicit Dispose (disposing True); on the
            ' finalizer path other managed objects may already be gone, so they are left alone.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets the form's Handles clauses attach to these controls; assigning a different
    ''' control to one of these fields moves its handlers to the new control.
    ''' </summary>
    Friend WithEvents cmdMsgDelete As LibControl.CsButton
    Friend WithEvents cmdMsgCopyEntry As LibControl.CsButton
    Friend WithEvents cmdMsgEntry As LibControl.CsButton
    Friend WithEvents CsLabel14 As LibControl.CsLabel
    Friend WithEvents txtTenkenTitle As LibControl.CsTextBox
    Friend WithEvents CsLabel15 As LibControl.CsLabel
    Friend WithEvents CsLabel16 As LibControl.CsLabel
    Friend WithEvents txtBottomMsg As LibControl.CsTextBox
    Friend WithEvents rdoImageNaiyoMsgLeft As LibControl.CsRadioButton
    Friend WithEvents rdoImageNaiyoMsgRight As LibControl.CsRadioButton
    Friend WithEvents cboImageNaiyoMsgZoomKbn As LibControl.CsComboBox
    Friend WithEvents txtImageNaiyoMsgPath As LibControl.CsTextBox
    Friend WithEvents CsLabel17 As LibControl.CsLabel
    Friend WithEvents cmdImageNaiyoMsg As LibControl.CsButton
    Friend WithEvents GroupBox7 As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' InitializeComponent must have given this box its final Size before the constructor reads it
    ''' into TEMPLATE_IMAGE_SIZE.
    ''' </summary>
    Friend WithEvents picNaiyoTemplate As System.Windows.Forms.PictureBox
    Friend WithEvents btnNaiyoTemplate As LibControl.CsButton
    Friend WithEvents CsLabel20 As LibControl.CsLabel
    Friend WithEvents txtNaiyoTemplateName As LibControl.CsTextBox
    Friend WithEvents ilNaiyoTemplate As System.Windows.Forms.ImageList
    Friend WithEvents GroupBox8 As System.Windows.Forms.GroupBox
    Friend WithEvents rdoDateDispWareki As LibControl.CsRadioButton
    Friend WithEvents rdoDateDispSeireki As LibControl.CsRadioButton
    Friend WithEvents FlowLayoutPanel1 As System.Windows.Forms.FlowLayoutPanel

End Class
