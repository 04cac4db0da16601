<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class RptNaiyoImageAnnaiRight
    Inherits LibReport.HagakiReportBase

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        '基底クラスのDisposeを呼び出す
        MyBase.Dispose(disposing)
    End Sub

    Private WithEvents PageHeader As DataDynamics.ActiveReports.PageHeader
    Private WithEvents Detail As DataDynamics.ActiveReports.Detail
    'NOTE: The following procedure is required by the ActiveReports Designer
    'It can be modified using the ActiveReports Designer.
    'Do not modify it using the code editor.
    Private WithEvents PageFooter As DataDynamics.ActiveReports.PageFooter
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(RptNaiyoImageAnnaiRight))
        Me.PageHeader = New DataDynamics.ActiveReports.PageHeader
        Me.Detail = New DataDynamics.ActiveReports.Detail
        Me.Line1 = New DataDynamics.ActiveReports.Line
        Me.Picture = New DataDynamics.ActiveReports.Picture
        Me.PageFooter = New DataDynamics.ActiveReports.PageFooter
        CType(Me.Picture, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'PageHeader
        '
        Me.PageHeader.Height = 0.0!
        Me.PageHeader.Name = "PageHeader"
        '
        'Detail
        '
        Me.Detail.CanGrow = False
        Me.Detail.ColumnSpacing = 0.0!
        Me.Detail.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.Picture, Me.Line1})
        Me.Detail.Height = 5.433071!
        Me.Detail.KeepTogether = True
        Me.Detail.Name = "Detail"
        '
        'Line1
        '
        Me.Line1.Height = 5.433072!
        Me.Line1.Left = 3.937008!
        Me.Line1.LineStyle = DataDynamics.ActiveReports.LineStyle.DashDotDot
        Me.Line1.LineWeight = 1.0!
        Me.Line1.Name = "Line1"
        Me.Line1.Top = 0.0!
        Me.Line1.Visible = False
        Me.Line1.Width = 0!
        Me.Line1.X1 = 3.937008!
        Me.Line1.X2 = 3.937008!
        Me.Line1.Y1 = 0.0!
        Me.Line1.Y2 = 5.433072!
        '
        'Picture
        '
        Me.Picture.Height = 5.433071!
        Me.Picture.ImageData = Nothing
        Me.Picture.Left = 4.055118!
        Me.Picture.Name = "Picture"
        Me.Picture.SizeMode = DataDynamics.ActiveReports.SizeModes.Zoom
        Me.Picture.Top = 0.0!
        Me.Picture.Visible = False
        Me.Picture.Width = 3.818898!
        '
        'PageFooter
        '
        Me.PageFooter.Height = 0.0!
        Me.PageFooter.Name = "PageFooter"
        '
        'RptNaiyoImageAnnaiRight
        '
        Me.MasterReport = False
        Me.PageSettings.DefaultPaperSize = False
        Me.PageSettings.Margins.Bottom = 0.1968504!
        Me.PageSettings.Margins.Left = 0.1968504!
        Me.PageSettings.Margins.Right = 0.1968504!
        Me.PageSettings.Margins.Top = 0.1968504!
        Me.PageSettings.Orientation = DataDynamics.ActiveReports.Document.PageOrientation.Landscape
        Me.PageSettings.PaperHeight = 8.267716!
        Me.PageSettings.PaperKind = System.Drawing.Printing.PaperKind.A5
        Me.PageSettings.PaperWidth = 5.826772!
        Me.PrintWidth = 7.874016!
        Me.Sections.Add(Me.PageHeader)
        Me.Sections.Add(Me.Detail)
        Me.Sections.Add(Me.PageFooter)
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-style: normal; text-decoration: none; font-weight: normal; font-size" & _
                    ": 10pt; color: Black; font-family: MS UI Gothic; ddo-char-set: 128", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-size: 16pt; font-weight: bold", "Heading1", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-size: 14pt; font-weight: bold", "Heading2", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-size: 13pt; font-weight: bold", "Heading3", "Normal"))
        CType(Me.Picture, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub
    Private WithEvents Line1 As DataDynamics.ActiveReports.Line
    Private WithEvents Picture As DataDynamics.ActiveReports.Picture

End Class
