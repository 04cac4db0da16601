' Defines a fixed set of eight report paper layouts, each pairing a code and display name with a
' paper kind, an orientation and a grid for placing several faces on one sheet. Each instance is
' created as a shared field and adds itself to Items from its constructor, so Items lists them in
' declaration order. Find looks them up by code. Equality compares codes only.
Imports System.Collections.Generic
Imports System.Drawing
Imports System.Drawing.Printing

Namespace Report
Public NotInheritable Class ReportPaperType

    ''' <summary>
    ''' Must stay declared above the instances: shared fields initialize in textual order, and each
    ''' constructor adds to Items, which would still be Nothing if this line came later.
    ''' </summary>
    Public Shared ReadOnly Items As New List(Of ReportPaperType)

    Public Shared ReadOnly A5Yoko As New ReportPaperType( _
                                                1, "A5 横", PaperKind.A5, Nothing, True, 1, 1, 1)

    Public Shared ReadOnly A5Tate As New ReportPaperType( _
                                                2, "A5 縦", PaperKind.A5, Nothing, False, 1, 1, 1)

    Public Shared ReadOnly A4Yoko As New ReportPaperType( _
                                                3, "A4 横", PaperKind.A4, Nothing, True, 1, 1, 1)

    Public Shared ReadOnly A4Tate As New ReportPaperType( _
                                                4, "A4 縦", PaperKind.A4, Nothing, False, 1, 1, 1)

    ''' <summary>
    ''' In every instance MergeCount equals MergeColCnt times MergeRowCnt. Landscape two-face splits
    ''' into 2 columns by 1 row, while portrait two-face (A4Tate2) uses 1 column by 2 rows.
    ''' </summary>
    Public Shared ReadOnly A4Yoko2 As New ReportPaperType( _
                                                5, "A4 横 （2面）", PaperKind.A4, Nothing, True, 2, 2, 1)

    Public Shared ReadOnly A4Tate2 As New ReportPaperType( _
                                                6, "A4 縦 （2面）", PaperKind.A4, Nothing, False, 2, 1, 2)

    Public Shared ReadOnly A4Yoko4 As New ReportPaperType( _
                                                7, "A4 横 （4面）", PaperKind.A4, Nothing, True, 4, 2, 2)

    Public Shared ReadOnly A4Tate4 As New ReportPaperType( _
                                                8, "A4 縦 （4面）", PaperKind.A4, Nothing, False, 4, 2, 2)


    ''' <summary>
    ''' Private, so the eight shared fields are the only instances. The paperSize passed is always
    ''' Nothing, which for the Size structure is its default of zero width and height.
    ''' </summary>
    Private Sub New(cd As Integer, name As String, paperKind As PaperKind, paperSize As Size, landscape As [Boolean], mergeCount As Integer, mergeColCnt As Integer, mergeRowCnt As Integer)
        Me._cd = cd
        Me._name = name
        Me._paperKind = paperKind
        Me._paperSize = paperSize
        Me._landscape = landscape
        Me._mergeCount = mergeCount
        Me._mergeColCnt = mergeColCnt
        Me._mergeRowCnt = mergeRowCnt
        Items.Add(Me)
    End Sub

#Region "プロパティ"

    Private _cd As Integer
    Private _name As [String]
    Private _paperKind As PaperKind
    Private _paperSize As Size
    Private _landscape As [Boolean]
    Private _mergeCount As Integer
    Private _mergeColCnt As Integer
    Private _mergeRowCnt As Integer

    Public ReadOnly Property Cd() As Integer
        Get
            Return _cd
        End Get
    End Property

    Public ReadOnly Property name() As [String]
        Get
            Return _name
        End Get
    End Property

    Public ReadOnly Property PaperKind() As PaperKind
        Get
            Return _paperKind
        End Get
    End Property

    Public ReadOnly Property PaperSize() As Size
        Get
            Return _paperSize
        End Get
    End Property

    Public ReadOnly Property Landscape() As [Boolean]
        Get
            Return _landscape
        End Get
    End Property

    Public ReadOnly Property MergeCount() As Integer
        Get
            Return _mergeCount
        End Get
    End Property

    Public ReadOnly Property MergeColCnt() As Integer
        Get
            Return _mergeColCnt
        End Get
    End Property

    Public ReadOnly Property MergeRowCnt() As Integer
        Get
            Return _mergeRowCnt
        End Get
    End Property

#End Region

    ''' <summary>
    ''' Linear search over Items that returns the first code match; an unknown code such as 9
    ''' returns Nothing, so callers must check the result.
    ''' </summary>
    Public Shared Function Find(cd As Integer) As ReportPaperType
        For i As Integer = 0 To Items.Count - 1
            If Items(i).Cd = cd Then
                Return Items(i)
            End If
        Next
        Return Nothing
    End Function


    ''' <summary>
    ''' Both Nothing gives True and exactly one Nothing gives False; otherwise two instances are
    ''' equal when their codes match, e.g. Find(3) = A4Yoko is True.
    ''' </summary>
    Public Shared Operator =(left As ReportPaperType, right As ReportPaperType) As Boolean
        If left Is Nothing OrElse right Is Nothing Then
            Return left Is Nothing And right Is Nothing
        End If
        Return (left.Cd = right.Cd)
    End Operator

    ''' <summary>
    ''' Exact negation of =, with the same handling of Nothing.
    ''' </summary>
    Public Shared Operator <>(left As ReportPaperType, right As ReportPaperType) As Boolean
        If left Is Nothing OrElse right Is Nothing Then
            Return Not (left Is Nothing And right Is Nothing)
        End If
        Return Not (left.Cd = right.Cd)
    End Operator

End Class
End Namespace
