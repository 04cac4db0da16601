' Shows the configured message image on this report when it starts, sized by the configured zoom
' setting, or leaves the picture hidden.
Imports System.IO

Public Class RptNaiyoImageAnnaiLeft

    ''' <summary>
    ''' Hiding the picture first means it stays invisible unless the file exists and the image
    ''' loads, so a missing file leaves no picture.
    ''' </summary>
    Private Sub Report_ReportStart(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.ReportStart

        '非表示
        Me.Picture.Visible = False

        'ファイルが存在する場合
        If File.Exists(ReportSetting.ImageNaiyoMsgPath) Then

            'サイズモードを設定
            Me.Picture.SizeMode = ReportTool.ConvertZoom(ReportSetting.ImageNaiyoMsgZoomKbn)

            '画像を設定
            Me.Picture.Image = Drawing.Image.FromFile(ReportSetting.ImageNaiyoMsgPath)

            '表示
            Me.Picture.Visible = True

        End If

    End Sub

End Class
