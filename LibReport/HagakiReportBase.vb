''' <summary>
''' The base of the content-face reports. A run prints one face: the Tok row of ReportData whose
''' SeqNo this report holds, which the reports read themselves in FetchData.
''' </summary>
Public Class HagakiReportBase
    Inherits DataDynamics.ActiveReports.ActiveReport

    Public Property ReportSetting As LibCommon.ReportSetting
    Public Property LayoutAtena As LibCommon.HagakiDesign.LayoutItem
    Public Property ReportData As LibCommon.Report.DsReport
    Public Property SeqNo As Integer

    ''' <summary>
    ''' The class name of the report printed under this one as its image layer, or Nothing when
    ''' there is none.
    ''' </summary>
    Public Overridable ReadOnly Property ImageReportName() As String
        Get
            Return Nothing
        End Get
    End Property

    Public Sub New()
        MyBase.New()
    End Sub

    ''' <summary>One record a run: the first fetch has data, the next is past the end.</summary>
    Protected Overrides Function IsEndOfData(ByVal recordIndex As Integer) As Boolean
        Return recordIndex > 0
    End Function

End Class
