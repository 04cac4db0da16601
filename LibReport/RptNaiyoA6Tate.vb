Imports System.IO

''' <summary>
''' The image layer of the template reports: the template's A6 portrait art on the left half of the
''' face, up to the fold at 3.94 inches, under the text the template report prints there.
''' </summary>
Public Class RptNaiyoA6Tate

    ''' <summary>
    ''' Picture stays hidden unless the template's print image exists in the template folder.
    ''' </summary>
    Private Sub Report_ReportStart(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.ReportStart

        '非表示
        Me.Picture.Visible = False

        If ReportSetting.TemplateDesign Is Nothing OrElse String.IsNullOrEmpty(ReportSetting.TemplateDesign.PrintImage) Then
            Exit Sub
        End If

        Dim path As String = IO.Path.Combine(LibCommon.Constant.TemplateDesign.DIR, ReportSetting.TemplateDesign.PrintImage)

        'ファイルが存在する場合
        If File.Exists(path) Then

            '画像を設定
            Me.Picture.Image = Drawing.Image.FromFile(path)

            '表示
            Me.Picture.Visible = True

        End If

    End Sub

End Class
