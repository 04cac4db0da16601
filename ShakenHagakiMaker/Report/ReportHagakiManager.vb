Imports System.IO
Imports LibReport

Namespace Report
''' <summary>
''' 内容面の印刷制御: one printed page a face, the template's report with its image layer.
''' </summary>
Public Class ReportHagakiManager

    Public Property CustomLibraryNm As String
    Public Property ReportSetting As LibCommon.ReportSetting
    Public Property HikaePrint As Boolean
    Public Property TestPrint As Boolean
    Public Property Customer As WebService.Customer
    Public Property PrintData As LibCommon.Report.DsReport
    ''' <summary>The first face to print, 1-based.</summary>
    Public Property CurrentPrintDataIndex As Integer

    ''' <summary>
    ''' Prints each face from CurrentPrintDataIndex on: the report named by the template, with the
    ''' report its ImageReportName names laid over it.
    ''' </summary>
    Public Function Print(ByVal layout As LibCommon.HagakiDesign.LayoutItem, ByVal isShowPrintDialog As Boolean) As Boolean
        ' Select() leaves out the rows CopyPrintData deleted.
        Dim rows() As DataRow = Me.PrintData.Tok.Select()
        Dim document As New DataDynamics.ActiveReports.Document.Document

        For index As Integer = Me.CurrentPrintDataIndex To rows.Length
            Dim seqNo As Integer = CType(rows(index - 1), LibCommon.Report.DsReport.TokRow).SeqNo
            Using rpt As HagakiReportBase = Me.CreateReport(Me.ReportSetting.TemplateDesign.RptNmNaiyo, layout, seqNo)
                rpt.Run()
                Dim page As DataDynamics.ActiveReports.Document.Page = rpt.Document.Pages(0)
                If Not String.IsNullOrEmpty(rpt.ImageReportName) Then
                    Using rptImage As HagakiReportBase = Me.CreateReport(rpt.ImageReportName, layout, seqNo)
                        rptImage.Run()
                        page.Overlay(rptImage.Document.Pages(0))
                    End Using
                End If
                document.Pages.Add(page)
            End Using
        Next

        Return document.Print(isShowPrintDialog, False)
    End Function

    ''' <summary>
    ''' The report by its class name: from the custom library when it holds it, else LibReport.
    ''' </summary>
    Private Function CreateReport(ByVal name As String, ByVal layout As LibCommon.HagakiDesign.LayoutItem, ByVal seqNo As Integer) As HagakiReportBase
        Dim t As Type = Nothing
        If Not String.IsNullOrEmpty(Me.CustomLibraryNm) Then
            Dim asm As Reflection.Assembly = Reflection.Assembly.LoadFrom(Path.Combine(Application.StartupPath, Me.CustomLibraryNm))
            t = asm.GetType(asm.GetName.Name & "." & name)
        End If
        If t Is Nothing Then
            t = GetType(HagakiReportBase).Assembly.GetType(GetType(HagakiReportBase).Namespace & "." & name, True)
        End If

        Dim rpt As HagakiReportBase = CType(Activator.CreateInstance(t), HagakiReportBase)
        rpt.ReportSetting = Me.ReportSetting
        rpt.LayoutAtena = layout
        rpt.ReportData = Me.PrintData
        rpt.SeqNo = seqNo
        Return rpt
    End Function

End Class
End Namespace
