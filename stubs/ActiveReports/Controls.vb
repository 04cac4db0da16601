' Stand-in written for ShakenHagakiMaker: the report controls of the ActiveReports engine, with only
' the members the reports use. Positions are in inches.
Option Strict On

Imports System.ComponentModel
Imports System.Drawing

Namespace DataDynamics.ActiveReports

    ''' <summary>
    ''' This stub lists only four line styles, while ActiveReports also has Dash and DashDot, so the
    ''' numeric values of Dot and DashDotDot differ from the library's.
    ''' </summary>
    Public Enum LineStyle
        Transparent
        Solid
        Dot
        DashDotDot
    End Enum

    Public Enum SizeModes
        Clip
        Stretch
        Zoom
    End Enum

    Public MustInherit Class ARControl
        Implements ISupportInitialize

        Public Property Name As String
        Public Property Left As Single
        Public Property Top As Single
        Public Property Width As Single
        Public Property Height As Single
        Public Property Visible As Boolean = True

        ''' <summary>Left and Top as one point.</summary>
        Public Property Location As PointF
            Get
                Return New PointF(Me.Left, Me.Top)
            End Get
            Set(ByVal value As PointF)
                Me.Left = value.X
                Me.Top = value.Y
            End Set
        End Property

        Private Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Private Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class Shape
        Inherits ARControl
        Public Property BackColor As Color = Color.Transparent
        Public Property LineColor As Color = Color.Black
        Public Property LineStyle As LineStyle = LineStyle.Solid
        Public Property LineWeight As Single = 1
        Public Property RoundingRadius As Single
    End Class

    Public Class Line
        Inherits ARControl
        Public Property LineColor As Color = Color.Black
        Public Property LineStyle As LineStyle = LineStyle.Solid
        Public Property LineWeight As Single = 1
        Public Property X1 As Single
        Public Property X2 As Single
        Public Property Y1 As Single
        Public Property Y2 As Single
    End Class

    Public Class TextBox
        Inherits ARControl
        Public Property CanGrow As Boolean = True
        Public Property DataField As String
        Public Property LineSpacing As Single
        Public Property Style As String
        Public Property Text As String
        Public Property ForeColor As Color
    End Class

    Public Class Label
        Inherits ARControl
        Public Property HyperLink As String
        Public Property Style As String
        Public Property Text As String
    End Class

    Public Class Picture
        Inherits ARControl
        Public Property ImageData As IO.Stream
        Public Property Image As Image
        Public Property SizeMode As SizeModes
    End Class

End Namespace
