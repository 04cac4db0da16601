' Stand-in written for ShakenHagakiMaker: the report class of the ActiveReports engine, with only
' the members the reports use. Run raises the report events and keeps one page a record.
Option Strict On

Imports System.ComponentModel

Namespace DataDynamics.ActiveReports

    ''' <summary>
    ''' A report. Run raises ReportStart, DataInitialize, then FetchData until a handler or the data
    ''' (IsEndOfData) leaves EOF True; each record binds Fields to the text boxes and adds a page.
    ''' </summary>
    Public Class ActiveReport
        Inherits Component
        Implements ISupportInitialize

        Public Event ReportStart(ByVal sender As Object, ByVal e As EventArgs)
        Public Event DataInitialize(ByVal sender As Object, ByVal e As EventArgs)
        Public Event FetchData(ByVal sender As Object, ByVal eArgs As FetchEventArgs)

        Public Class FetchEventArgs
            Inherits EventArgs
            ''' <summary>True when there is no record to print.</summary>
            Public Property EOF As Boolean
        End Class

        Public ReadOnly Property Fields As New FieldCollection
        Public ReadOnly Property PageSettings As New PageSettings
        Public ReadOnly Property Sections As New List(Of Section)
        Public ReadOnly Property StyleSheet As New List(Of DDCssLib.StyleSheetRule)
        Public Property MasterReport As Boolean
        Public Property PrintWidth As Single
        ''' <summary>The pages of the last Run.</summary>
        Public ReadOnly Property Document As New Document.Document

        Public Sub Run()
            _Document = New Document.Document
            RaiseEvent ReportStart(Me, EventArgs.Empty)
            RaiseEvent DataInitialize(Me, EventArgs.Empty)

            Dim index As Integer = 0
            Do
                Dim eArgs As New FetchEventArgs With {.EOF = Me.IsEndOfData(index)}
                RaiseEvent FetchData(Me, eArgs)
                If eArgs.EOF Then Exit Do

                Dim page As New Document.Page
                For Each section As Section In Me.Sections
                    For Each control As ARControl In section.Controls
                        Dim box As TextBox = TryCast(control, TextBox)
                        If box IsNot Nothing AndAlso Me.Fields.Contains(box.DataField) Then
                            Dim value As Object = Me.Fields(box.DataField).Value
                            box.Text = If(value Is Nothing OrElse TypeOf value Is DBNull, String.Empty, value.ToString)
                        End If
                        If control.Visible Then page.Items.Add(New Document.PageItem(control))
                    Next
                Next
                Me.Document.Pages.Add(page)
                index += 1
            Loop
        End Sub

        ''' <summary>
        ''' Whether record recordIndex (0-based) is past the data. With no data source there is none.
        ''' </summary>
        Protected Overridable Function IsEndOfData(ByVal recordIndex As Integer) As Boolean
            Return True
        End Function

        Private Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Private Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class Field
        Public Property Value As Object
    End Class

    Public Class FieldCollection
        Private ReadOnly _items As New Dictionary(Of String, Field)

        Public Sub Add(ByVal name As String)
            If Not _items.ContainsKey(name) Then _items.Add(name, New Field)
        End Sub

        Default Public ReadOnly Property Item(ByVal name As String) As Field
            Get
                Return _items(name)
            End Get
        End Property

        Friend Function Contains(ByVal name As String) As Boolean
            Return name IsNot Nothing AndAlso _items.ContainsKey(name)
        End Function
    End Class

    Public Class PageSettings
        Public Property DefaultPaperSize As Boolean
        Public ReadOnly Property Margins As New Margins
        Public Property Orientation As Document.PageOrientation
        Public Property PaperHeight As Single
        Public Property PaperWidth As Single
        Public Property PaperKind As System.Drawing.Printing.PaperKind
    End Class

    Public Class Margins
        Public Property Top As Single
        Public Property Bottom As Single
        Public Property Left As Single
        Public Property Right As Single
    End Class

    Public MustInherit Class Section
        Public Property Name As String
        Public Property Height As Single
        Public ReadOnly Property Controls As New List(Of ARControl)
    End Class

    Public Class PageHeader
        Inherits Section
    End Class

    Public Class PageFooter
        Inherits Section
    End Class

    Public Class Detail
        Inherits Section
        Public Property CanGrow As Boolean
        Public Property ColumnSpacing As Single
        Public Property KeepTogether As Boolean
    End Class

End Namespace
