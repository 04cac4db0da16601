Imports System.Drawing

Public Class FrmNaiyoTemplateDispDialog

    '変数定義
    Private _ImageFilePath As String        'イメージパス

    '処理概要：コンストラクタ処理
    Public Sub New(ByVal sImageFilePath As String)

        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()

        _ImageFilePath = sImageFilePath

        ' InitializeComponent() 呼び出しの後で初期化を追加します。

    End Sub

    '処理概要：Load処理
    '引数　　：sender 	- この処理を呼び出したオブジェクト
    '　　　　　e		- イベントの内容
    Private Sub Form_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        ' A missing or non-image path throws during Load.
        Me.PictureBox1.Image = Image.FromFile(Me._ImageFilePath)
    End Sub

    '処理概要：閉じるボタン押下処理
    '引数　　：sender 	- この処理を呼び出したオブジェクト
    '　　　　　e		- イベントの内容
    Private Sub cmdClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClose.Click
        ' Close hides this modal dialog; the caller's Using block disposes it.
        Me.Close()
    End Sub

End Class
