Imports LibCommon.Constant

''' <summary>
''' Helpers shared by the reports.
''' </summary>
Public Class ReportTool

    ''' <summary>
    ''' The picture size mode for a zoom kind: Kotei keeps the aspect (Zoom), Stretch fills,
    ''' None leaves the image unscaled (Clip). An unset kind keeps the aspect.
    ''' </summary>
    Public Shared Function ConvertZoom(ByVal zoomKbn As ImageZoomType) As DataDynamics.ActiveReports.SizeModes
        If zoomKbn = ImageZoomType.Stretch Then
            Return DataDynamics.ActiveReports.SizeModes.Stretch
        ElseIf zoomKbn = ImageZoomType.None Then
            Return DataDynamics.ActiveReports.SizeModes.Clip
        End If
        Return DataDynamics.ActiveReports.SizeModes.Zoom
    End Function

End Class
