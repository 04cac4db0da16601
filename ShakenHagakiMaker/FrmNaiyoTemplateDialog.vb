' Shows the templates as thumbnails so the user can pick one, and hands the pick back through
' SelectedItem. Initialize fills the image list and list view, keying each entry by the template's
' Cd as text. The click handlers turn that key back into a template with
' GetTemplateItem(CInt(ImageKey)). Double-click opens a larger preview. Select stores the chosen
' template and returns OK. The caller must pass a starting template whose Cd has a shown entry,
' since Initialize looks it up by that key.
Imports System.IO
Imports System.Drawing

Imports LibCommon

Public Class FrmNaiyoTemplateDialog

	'定数定義
	Private Shared IMAGE_SIZE As Size = New Size(100, 120)

    '変数定義
    Private _TemplateList As TemplateDesign.TemplateList
    Private _SelectedItem As TemplateDesign.TemplateItem

	'プロパティ宣言

	Public Property SelectedItem() As TemplateDesign.TemplateItem
		Get
			Return _SelectedItem
		End Get
		Set(ByVal Value As TemplateDesign.TemplateItem)
			_SelectedItem = Value
		End Set
	End Property

    '処理概要：コンストラクタ処理
    '引数：templateList - テンプレート一覧
    '　　　selectedItem - 選択中のテンプレート
    '戻値：なし
    Public Sub New(ByVal templateList As TemplateDesign.TemplateList, ByVal selectedItem As TemplateDesign.TemplateItem)

        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()

        _TemplateList = templateList
        _SelectedItem = selectedItem

        ' InitializeComponent() 呼び出しの後で初期化を追加します。

    End Sub

    '処理概要：Load処理
    '引数　　：sender 	- この処理を呼び出したオブジェクト
    '　　　　　e		- イベントの内容
    '戻値　　：なし
    Private Sub Form_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load

        '初期化
        Initialize()

    End Sub
    
    ''' <summary>
    ''' イメージをダブルクリックされた時
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub lvTemplate_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lvTemplate.DoubleClick
        Dim dItem As System.Windows.Forms.ListViewItem = Me.lvTemplate.SelectedItems(0)
        ' ImageKey holds the template Cd as a string, so CInt recovers the code that
        ' GetTemplateItem expects.
        Dim tItem As TemplateDesign.TemplateItem = Me._TemplateList.GetTemplateItem(CInt(dItem.ImageKey))
        Dim templatePath As String = Path.Combine(Constant.TemplateDesign.DIR, tItem.Thumbnail)

        ' The preview is modal; Using disposes it once it is closed.
        Using f As New FrmNaiyoTemplateDispDialog(templatePath)
            f.ShowDialog()
        End Using
    End Sub
    
    ''' <summary>
    ''' 選択された時
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub btnSelect_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSelect.Click
        ' With MultiSelect off there is at most one selection, and here there may be none.
        If Me.lvTemplate.SelectedItems.Count = 0 Then
            LibCommon.MsgBox.ShowExclamation(MsgText.Default.ErrSelect, "テンプレート")
            Me.lvTemplate.Focus()
            Exit Sub
        End If

        Dim dItem As System.Windows.Forms.ListViewItem = Me.lvTemplate.SelectedItems(0)
        _SelectedItem = Me._TemplateList.GetTemplateItem(CInt(dItem.ImageKey))
        ' Setting DialogResult closes the modal form; the caller then reads SelectedItem.
        Me.DialogResult = System.Windows.Forms.DialogResult.OK

    End Sub

    Private Sub cmdClose_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdClose.Click
        ' Cancel leaves _SelectedItem at whatever the constructor received.
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
	End Sub
	

	'************************************************************************************************
	'名称：Initialize
	'機能：初期処理
	'    　この関数は主に初期処理に使用する
	'
	'引数：なし
	'戻値：なし
	'************************************************************************************************
	Private Sub Initialize()
        ' Thumbnails are scaled to this size as they are added, so it is set before the loop fills
        ' the list.
        ilTemplate.ImageSize = IMAGE_SIZE    ' 大きさ100x120

        '各プロパティ設定
        With lvTemplate
            .View = View.LargeIcon   '大きいアイコン表示
            .LargeImageList = ilTemplate
            .MultiSelect = False
            .ShowItemToolTips = True
            .HideSelection = False
        End With

        'テンプレート情報を取得
        For i As Integer = 0 To _TemplateList.Count - 1
            Dim tItem As TemplateDesign.TemplateItem = _TemplateList.Item(i)
            ' Templates without a thumbnail get no list entry and cannot be chosen here.
            If Not String.IsNullOrEmpty(tItem.Thumbnail) Then
                Dim templatePath As String = Path.Combine(Constant.TemplateDesign.DIR, tItem.Thumbnail)
                Dim img As Image = Image.FromFile(templatePath)
                ilTemplate.Images.Add(tItem.Cd.ToString, img)

                Dim dItem As New System.Windows.Forms.ListViewItem
                ' Name, ImageKey and the image-list key are all the same Cd string, for example
                ' "5", so Items.Item("5") finds the entry below.
                dItem.Name = tItem.Cd.ToString
                dItem.Text = tItem.Name
                dItem.ImageKey = tItem.Cd.ToString
                lvTemplate.Items.Add(dItem)
            End If
        Next

        lvTemplate.Items.Item(_SelectedItem.Cd.ToString()).Selected = True
        lvTemplate.Items.Item(_SelectedItem.Cd.ToString()).Focused = True
        ' This scrolls to the last item first and then back to the selected one, so the selection
        ' is brought into view.
        lvTemplate.EnsureVisible(lvTemplate.Items.Count - 1)
        lvTemplate.EnsureVisible(lvTemplate.Items.Item(_SelectedItem.Cd.ToString).Index)
	End Sub

End Class
