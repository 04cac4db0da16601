' Stand-in written for ShakenHagakiMaker: the document (printed pages) of the ActiveReports engine.
' A page is a record of the visible controls; printing writes them as plain text to standard
' output and draws nothing.
Option Strict On

Imports System.Drawing
Imports System.Globalization

Namespace DataDynamics.ActiveReports.Document

    Public Enum PageOrientation
        [Default]
        Portrait
        Landscape
    End Enum

    Public Class Document
        Public ReadOnly Property Pages As New List(Of Page)

        ''' <summary>
        ''' Writes every page to standard output: a header line, then one line a control. There is no
        ''' printer and no dialog, so the arguments change nothing. Returns True.
        ''' </summary>
        Public Function Print(ByVal showPrintDialog As Boolean, ByVal showStatusDialog As Boolean) As Boolean
            For i As Integer = 0 To Me.Pages.Count - 1
                Console.WriteLine("=== page {0} of {1} ===", i + 1, Me.Pages.Count)
                Console.WriteLine(Me.Pages(i).ToString)
            Next
            Return True
        End Function
    End Class

    Public Class Page
        ''' <summary>The visible controls, in the order they were laid out.</summary>
        Public ReadOnly Property Items As New List(Of PageItem)

        ''' <summary>The first item of that control name, or Nothing when it was hidden or absent.</summary>
        Default Public ReadOnly Property Item(ByVal name As String) As PageItem
            Get
                Return Me.Items.Find(Function(i) i.Name = name)
            End Get
        End Property

        ''' <summary>Adds another page's items on top of this one, so both print as one face.</summary>
        Public Sub Overlay(ByVal other As Page)
            Me.Items.AddRange(other.Items)
        End Sub

        ''' <summary>The page as printed: one line an item.</summary>
        Public Overrides Function ToString() As String
            Return String.Join(Environment.NewLine, Me.Items)
        End Function
    End Class

    ''' <summary>One control as it stood when the page was laid out.</summary>
    Public Class PageItem
        Public ReadOnly Property Kind As String
        Public ReadOnly Property Name As String
        Public ReadOnly Property Left As Single
        Public ReadOnly Property Top As Single
        Public ReadOnly Property Width As Single
        Public ReadOnly Property Height As Single
        ''' <summary>Text of a TextBox or Label, else Nothing.</summary>
        Public ReadOnly Property Text As String
        ''' <summary>Fill of a Shape.</summary>
        Public ReadOnly Property BackColor As Color
        ''' <summary>Line colour of a Shape or Line.</summary>
        Public ReadOnly Property LineColor As Color
        ''' <summary>Whether a Picture has an image.</summary>
        Public ReadOnly Property HasImage As Boolean

        Friend Sub New(ByVal control As ARControl)
            Me.Kind = control.GetType.Name
            Me.Name = control.Name
            Me.Left = control.Left
            Me.Top = control.Top
            Me.Width = control.Width
            Me.Height = control.Height
            If TypeOf control Is TextBox Then Me.Text = DirectCast(control, TextBox).Text
            If TypeOf control Is Label Then Me.Text = DirectCast(control, Label).Text
            If TypeOf control Is Shape Then
                Me.BackColor = DirectCast(control, Shape).BackColor
                Me.LineColor = DirectCast(control, Shape).LineColor
            End If
            If TypeOf control Is Line Then Me.LineColor = DirectCast(control, Line).LineColor
            If TypeOf control Is Picture Then Me.HasImage = DirectCast(control, Picture).Image IsNot Nothing
        End Sub

        ''' <summary>Name, position in inches, then text, colours or image.</summary>
        Public Overrides Function ToString() As String
            Dim content As String
            Select Case Me.Kind
                Case "Shape"
                    content = "BackColor=" & ColorText(Me.BackColor) & " LineColor=" & ColorText(Me.LineColor)
                Case "Line"
                    content = "LineColor=" & ColorText(Me.LineColor)
                Case "Picture"
                    content = If(Me.HasImage, "[image]", "[no image]")
                Case Else
                    content = """" & If(Me.Text, String.Empty).Replace(vbCrLf, "\n").Replace(vbLf, "\n") & """"
            End Select
            Return String.Format(CultureInfo.InvariantCulture, "{0} ({1:0.###}, {2:0.###}, {3:0.###} x {4:0.###}) {5}",
                                 Me.Name, Me.Left, Me.Top, Me.Width, Me.Height, content)
        End Function

        Private Shared Function ColorText(ByVal c As Color) As String
            If c.IsEmpty Then Return "Empty"
            If c.IsNamedColor Then Return c.Name
            Return "#" & c.ToArgb.ToString("X8", CultureInfo.InvariantCulture)
        End Function
    End Class

End Namespace
